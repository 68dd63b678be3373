''' <summary>
''' Collects the SMS text: the second menu item puts the box's contents into msgtext and opens a new
''' Form4 to send it. The form does not close itself; the tests see it disposed once sending ends.
''' </summary>
Public Class Form8

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initsprache()
    End Sub

    Sub initsprache()
        If Sprache = 0 Then Exit Sub
        Me.Text = "Message"
        MenuItem1.Text = "Back"
        MenuItem2.Text = "Next"
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        msgtext = Me.TextBox1.Text
        Dim frm4 As New Form4
        frm4.Show()
    End Sub

End Class
