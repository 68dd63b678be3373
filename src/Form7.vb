''' <summary>
''' Shows and changes the language and the two rotation flags. On load the list shows entry 0 for
''' Sprache 0 and entry 1 for any other value, and the boxes follow rx1 and rx2. The second menu
''' item copies the choices into those shared values and writes them to two files; the first closes
''' without saving.
''' </summary>
Public Class Form7

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initsprache()
        Me.ComboBox1.SelectedIndex = If(Sprache = 0, 0, 1)
        Me.CheckBox1.Checked = rx1
        Me.CheckBox2.Checked = rx2
    End Sub

    Sub initsprache()
        If Sprache = 0 Then Exit Sub
        Me.Text = "Settings"
        MenuItem1.Text = "Back"
        Label1.Text = "Language:"
        CheckBox1.Text = "Rotate 270°"
        CheckBox2.Text = "Rotate 90°"
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the language for readSprache and the rotations for cerun501.lesen; Form9 applies them
    ''' at the next start.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        On Error Resume Next
        Sprache = Me.ComboBox1.SelectedIndex
        rx1 = Me.CheckBox1.Checked
        rx2 = Me.CheckBox2.Checked
        IO.File.WriteAllLines(apath() & "sprache.txt", {CStr(Sprache)})
        ' CStr writes True or False, text that lesen's assignment to the Boolean rx1 and rx2 turns
        ' back.
        IO.File.WriteAllLines(apath() & "settings.txt", {CStr(rx1), CStr(rx2)})
        Me.Close()
    End Sub

End Class
