Imports InTheHand.WindowsMobile.PocketOutlook
Public Class Form10
    Private Posteingang As New OutlookSession()

    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initsprache()
        nachrichten()
    End Sub

    Sub initsprache()
        If Sprache = 0 Then Exit Sub
        Me.Text = "Inbox"
        MenuItem1.Text = "Back"
        MenuItem2.Text = "Reply"
    End Sub

    ''' <summary>
    ''' Lists sender and text of each received SMS in the inbox's order, so a list position is the
    ''' message's index.
    ''' </summary>
    Sub nachrichten()
        On Error Resume Next
        Dim Nachricht As Object
        For Each Nachricht In Posteingang.SmsAccount.Inbox
            Me.ListBox1.Items.Add(Nachricht.From.Address & ": " & Nachricht.Body)
        Next
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        On Error Resume Next
        Me.Label1.Text = Posteingang.SmsAccount.Inbox(Me.ListBox1.SelectedIndex).Body
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        On Error Resume Next
        ' As in Form3, with nothing selected Form8 stays closed, so no earlier number is used.
        If Me.ListBox1.SelectedIndex < 0 Then Exit Sub
        nummerx = Posteingang.SmsAccount.Inbox(Me.ListBox1.SelectedIndex).From.Address
        ant = True
        f8 = New Form8
        f8.Show()
    End Sub

End Class
