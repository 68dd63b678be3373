Imports Microsoft.WindowsMobile.PocketOutlook
''' <summary>
''' Form1 lists the phone's contacts by name, and its second menu item passes the chosen position on
''' to Form3.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initsprache()
        kontakte()
    End Sub

    Sub initsprache()
        ' Sprache 0 keeps the texts the form was designed with; any other value switches them to
        ' English.
        If Sprache = 0 Then Exit Sub
        Me.Text = "Contact"
        MenuItem1.Text = "Back"
        MenuItem2.Text = "Next"
    End Sub

    ''' <summary>
    ''' Lists the contacts' names in the phone's order, so a list position is the contact's index.
    ''' </summary>
    Sub kontakte()
        ' A failed read skips just that statement, so the form still opens, with a shorter or
        ' empty list.
        On Error Resume Next
        Dim Kontakte As New OutlookSession()
        Dim Kontakt As Contact
        For Each Kontakt In Kontakte.Contacts.Items
            Me.ListBox1.Items.Add(Kontakt.FileAs)
        Next
        Kontakte.Dispose()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' SelectedIndex is the contact's position in Contacts.Items, because kontakte adds them in
        ' that order. It is -1 when nothing is chosen, and Form3 still opens then.
        iIndex = Me.ListBox1.SelectedIndex
        f3 = New Form3
        f3.Show()
    End Sub

End Class
