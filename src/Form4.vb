' Sends the shared msgtext as SMS to nummerx, after cutting the text into parts of at most 160
' characters. A normal SMS goes through Pocket Outlook's SmsMessage, and the other choice goes
' through OpenNETCF's Sms with the Flash message class. After sending, the part count is shown and
' a timer closes the chain of forms. A copy of the number and text is saved as a text file whether
' or not sending succeeded.
Imports Microsoft.WindowsMobile.PocketOutlook
Imports Microsoft.WindowsCE.Forms
Imports OpenNETCF.Phone.Sms
Public Class Form4

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Close()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        On Error Resume Next
        Dim snum As New Sms
        Dim snum1 As New SmsAddress
        Dim outlooksmspower As New NotificationProviderSpecificData

        ' MessageClass is only used on the OpenNETCF path further down.
        If RadioButton1.Checked = True Then
            outlooksmspower.MessageClass = MessageClass.InBox
        Else
            outlooksmspower.MessageClass = MessageClass.Flash
        End If
        outlooksmspower.MessageOptions = MessageOptions.StatusReport
        ' The number is reduced to digits with "+" as "00": "+49 (30) 123-45" becomes
        ' "00493012345".
        nummerx = Replace(nummerx, "+", "00")
        nummerx = Replace(nummerx, "(", "")
        nummerx = Replace(nummerx, ")", "")
        nummerx = Replace(nummerx, "-", "")
        nummerx = Replace(nummerx, " ", "")
        snum1.Address = nummerx.ToString()
        mouse(11)
        ' The part count is rounded up. For 350 characters, 350 \ 160 = 2 with remainder 30, which
        ' gives 3 parts.
        Dim smscount As Object = Len(msgtext) \ 160
        Dim smscount1 As Object = Len(msgtext) Mod 160
        If smscount1 > 0 Then smscount = smscount + 1
        Dim x
        For x = 0 To (smscount - 1)
            ' Mid is 1-based, so part x starts at x*160+1. Part 1 covers characters 161 to 320,
            ' and Trim then drops the spaces at its ends.
            Dim anz As Object = x * 160 + 1
            Dim getx As String = Mid(msgtext, anz, 160)
            getx = getx.Trim
            If RadioButton1.Checked = True Then
                ' A new message for each part, so each part goes to the number once.
                Dim s As New SmsMessage
                s.RequestDeliveryReport = CheckBox1.Checked
                s.Body = getx
                s.To.Add(New Recipient("SMS", nummerx))
                s.Send()
            Else
                snum.SendMessage(snum1, getx, outlooksmspower)
            End If
        Next
        mouse(0)
        ' Errors skipped above leave their number in Err. In that case the timer is not started
        ' and the forms stay open.
        If Err.Number <> 0 Then
            MsgBox(Err.Number & " " & Err.Description)
            helpmsg()
        Else
            If Sprache = 0 Then
                If smscount = 1 Then
                    Label1.Text = "Es wurde 1 SMS versendet."
                Else
                    Label1.Text = "Es wurden " & smscount & " SMS versendet."
                End If
            Else
                If smscount = 1 Then
                    Label1.Text = "It sent 1 SMS."
                Else
                    Label1.Text = "It sent " & smscount & " SMS."
                End If
            End If
            ' The next tick closes the forms and resets ant.
            Timer1.Enabled = True
        End If
        speicherntext()
    End Sub

    Sub speicherntext()
        On Error Resume Next
        Dim datum As String
        ' Slashes and colons in the date are replaced by "-" so they don't break the file name.
        datum = FormatDateTime(Now, DateFormat.GeneralDate)
        datum = Replace(datum, "/", "-")
        datum = Replace(datum, ":", "-")
        Pfad = apath()
        Dim FILE_NAME As Object = Pfad & "message" & datum & ".txt"
        Dim objWriter As System.IO.StreamWriter
        objWriter = System.IO.File.CreateText(FILE_NAME)
        objWriter.WriteLine(nummerx)
        objWriter.WriteLine(msgtext)
        objWriter.Flush()
        objWriter.Close()

    End Sub

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initsprache()
        smscount()
    End Sub

    Sub smscount()
        On Error Resume Next
        ' The count uses the same rounding as sending, so an empty msgtext shows "0 SMS.".
        Dim anzahl As Object = Len(msgtext) \ 160
        Dim anzahl1 As Object = Len(msgtext) Mod 160
        If anzahl1 > 0 Then anzahl = anzahl + 1
        Label1.Text = anzahl & " SMS."
    End Sub
    Sub initsprache()
        If Sprache = 0 Then Exit Sub
        Me.Text = "Finish"
        MenuItem1.Text = "Back"
        MenuItem2.Text = "Send"
        RadioButton1.Text = "normal SMS"
        CheckBox1.Text = "Validation"
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        On Error Resume Next
        ' The timer is turned off first so the closing runs only once.
        Timer1.Enabled = False
        f3.Close()
        f8.Close()
        f2.Close()
        f1.Close()
        f10.Close()
        ant = False
        Me.Close()
    End Sub


End Class
