''' <summary>
''' Offers nine colour names for the buttons and their text, preselecting the current color1 and
''' color2. The second menu item turns both names back into colours, saves them and closes. The
''' first closes with nothing changed, so the shared colours keep their values.
''' </summary>
Public Class Form6

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Farben() As String = {"Control", "ControlText", "White", "Black", "Yellow", "Orange", "Red", "Green", "Blue"}
        initsprache()
        Me.ComboBox1.Items.AddRange(Farben)
        Me.ComboBox2.Items.AddRange(Farben)
        Me.ComboBox1.SelectedItem = color1.Name
        Me.ComboBox2.SelectedItem = color2.Name
    End Sub

    Sub initsprache()
        If Sprache = 0 Then Exit Sub
        Me.Text = "Color"
        MenuItem1.Text = "Back"
        Label1.Text = "Button color:"
        Label2.Text = "Text color:"
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps the chosen colours for Form9.farbe and saves them by name for lesencolor.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        On Error Resume Next
        color1 = Color.FromName(Me.ComboBox1.Text)
        color2 = Color.FromName(Me.ComboBox2.Text)
        ' One name a line, button colour first; names are written rather than colour values, so
        ' choosing yellow and blue stores "Yellow" and "Blue".
        IO.File.WriteAllLines(apath() & "color.txt", {color1.Name, color2.Name})
        Me.Close()
    End Sub

End Class
