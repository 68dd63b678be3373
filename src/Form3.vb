' Lists the phone numbers of one Pocket Outlook contact so the user can pick one for the message.
' On load the contact at position iIndex is read, and each of its nine number fields that is not
' empty is added to ListBox1. The scroll bar moves the list selection. Next stores the chosen
' number in the shared nummerx and opens Form8.
Imports Microsoft.WindowsMobile.PocketOutlook
Public Class Form3

    Private Sub VScrollBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initsprache()
        nummer()

    End Sub

    Sub initsprache()
        ' Sprache 0 keeps the designer captions, and any other value switches them to English.
        If Sprache = 0 Then Exit Sub
        Me.Text = "Number"
        MenuItem1.Text = "Back"
        MenuItem2.Text = "Next"
    End Sub

    Sub nummer()
        ' Any failing step is skipped and the next line runs, so a contact that can't be read may
        ' leave the list empty instead of raising.
        On Error Resume Next
        Dim Kontakte As New OutlookSession()
        Dim Kontakt As Contact = Kontakte.Contacts.Items(iIndex)
        Dim assistent As Object = Kontakt.AssistantTelephoneNumber
        Dim geschaeft2 As Object = Kontakt.Business2TelephoneNumber
        Dim geschaeft As Object = Kontakt.BusinessTelephoneNumber
        Dim firma As Object = Kontakt.CompanyTelephoneNumber
        Dim privat2 As Object = Kontakt.Home2TelephoneNumber
        Dim privat As Object = Kontakt.HomeTelephoneNumber
        Dim mobil As Object = Kontakt.MobileTelephoneNumber
        Dim pager As Object = Kontakt.PagerNumber
        Dim funk As Object = Kontakt.RadioTelephoneNumber

        ' Numbers are added in this fixed order with empty ones left out, so a list index does not
        ' stand for one field. With only home and mobile set, home is item 0 and mobile is item 1.
        If assistent <> "" Then Me.ListBox1.Items.Add(assistent)
        If geschaeft2 <> "" Then Me.ListBox1.Items.Add(geschaeft2)
        If geschaeft <> "" Then Me.ListBox1.Items.Add(geschaeft)
        If firma <> "" Then Me.ListBox1.Items.Add(firma)
        If privat2 <> "" Then Me.ListBox1.Items.Add(privat2)
        If privat <> "" Then Me.ListBox1.Items.Add(privat)
        If mobil <> "" Then Me.ListBox1.Items.Add(mobil)
        If pager <> "" Then Me.ListBox1.Items.Add(pager)
        If funk <> "" Then Me.ListBox1.Items.Add(funk)
        Kontakte.Dispose()
        ' The scroll range follows the item count because VScrollBar1_ValueChanged_1 uses the
        ' scroll value directly as the list index.
        Me.VScrollBar1.Maximum = Me.ListBox1.Items.Count
        Me.VScrollBar1.Height = Me.ListBox1.Height

    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()

    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        On Error Resume Next
        Dim auswahl As Object = Me.ListBox1.SelectedIndex
        ' With nothing selected the index is -1: Form8 stays closed, so no earlier number is used.
        If auswahl < 0 Then Exit Sub
        ' nummerx is the shared value that Form4 later cleans and sends the SMS to.
        nummerx = Me.ListBox1.Items(auswahl).ToString
        f8 = New Form8
        f8.Show()


    End Sub

    Private Sub VScrollBar1_ValueChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VScrollBar1.ValueChanged
        Me.ListBox1.SelectedIndex = Me.VScrollBar1.Value
    End Sub

End Class
