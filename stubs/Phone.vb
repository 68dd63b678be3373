' Stand-in for the phone: the Windows Mobile libraries that the program calls, with only the members
' it calls. The phone's data are plain text files in the folder that PHONE_DIR names (the current
' folder where it is unset): contacts.txt, inbox.txt, and sent.txt for every SMS sent.
Imports System
Imports System.Collections.Generic
Imports System.IO

Friend Module Telefon
    Function Datei(ByVal name As String) As String
        Return Path.Combine(If(Environment.GetEnvironmentVariable("PHONE_DIR"), ""), name)
    End Function

    ' Each line of a file as count fields, split at the first count - 1 semicolons, missing fields
    ' Nothing; no file gives no lines.
    Function Zeilen(ByVal name As String, ByVal count As Integer) As List(Of String())
        Dim liste As New List(Of String())
        If Not File.Exists(Datei(name)) Then Return liste
        For Each zeile As String In File.ReadAllLines(Datei(name))
            If zeile = "" Then Continue For
            Dim felder As String() = zeile.Split(New Char() {";"c}, count)
            Array.Resize(felder, count)
            liste.Add(felder)
        Next
        Return liste
    End Function

    ' One line a recipient: number;normal or flash;delivery report asked;text
    Sub Senden(ByVal nummer As String, ByVal flash As Boolean, ByVal bericht As Boolean, ByVal text As String)
        File.AppendAllText(Datei("sent.txt"), String.Join(";", nummer, If(flash, "flash", "normal"), bericht, text) & Environment.NewLine)
    End Sub
End Module

Namespace Microsoft.WindowsMobile.PocketOutlook
    Public Class OutlookSession
        Implements IDisposable
        Public ReadOnly Contacts As New ContactFolder

        ' The phone's session holds native handles; the text files leave nothing to release.
        Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ContactFolder
        Public ReadOnly Items As New List(Of Contact)

        Sub New()
            For Each f As String() In Zeilen("contacts.txt", 10)
                Items.Add(New Contact With {.FileAs = f(0), .AssistantTelephoneNumber = f(1), .Business2TelephoneNumber = f(2),
                    .BusinessTelephoneNumber = f(3), .CompanyTelephoneNumber = f(4), .Home2TelephoneNumber = f(5),
                    .HomeTelephoneNumber = f(6), .MobileTelephoneNumber = f(7), .PagerNumber = f(8), .RadioTelephoneNumber = f(9)})
            Next
        End Sub
    End Class

    Public Class Contact
        Public FileAs, AssistantTelephoneNumber, Business2TelephoneNumber, BusinessTelephoneNumber, CompanyTelephoneNumber,
            Home2TelephoneNumber, HomeTelephoneNumber, MobileTelephoneNumber, PagerNumber, RadioTelephoneNumber As String
    End Class

    Public Class Recipient
        Public ReadOnly Address As String

        Sub New(ByVal name As String, ByVal address As String)
            Me.Address = address
        End Sub
    End Class

    Public Class SmsMessage
        Public Body As String
        Public RequestDeliveryReport As Boolean
        Public From As Recipient
        Public ReadOnly [To] As New List(Of Recipient)

        Sub Send()
            For Each r As Recipient In [To]
                Senden(r.Address, False, RequestDeliveryReport, Body)
            Next
        End Sub
    End Class
End Namespace

Namespace InTheHand.WindowsMobile.PocketOutlook
    Public Class OutlookSession
        Public ReadOnly SmsAccount As New SmsAccount
    End Class

    ' The received SMS of inbox.txt, a line each: sender;text
    Public Class SmsAccount
        Public ReadOnly Inbox As New List(Of Global.Microsoft.WindowsMobile.PocketOutlook.SmsMessage)

        Sub New()
            For Each f As String() In Zeilen("inbox.txt", 2)
                Inbox.Add(New Global.Microsoft.WindowsMobile.PocketOutlook.SmsMessage With {
                    .From = New Global.Microsoft.WindowsMobile.PocketOutlook.Recipient(f(0), f(0)), .Body = f(1)})
            Next
        End Sub
    End Class
End Namespace

Namespace OpenNETCF.Phone.Sms
    Public Enum MessageClass
        Flash
        InBox
    End Enum

    Public Enum MessageOptions
        None
        StatusReport
    End Enum

    Public Class SmsAddress
        Public Address As String
    End Class

    Public Class NotificationProviderSpecificData
        Public MessageClass As MessageClass
        Public MessageOptions As MessageOptions
    End Class

    Public Class Sms
        Sub SendMessage(ByVal address As SmsAddress, ByVal text As String, ByVal data As NotificationProviderSpecificData)
            Senden(address.Address, data.MessageClass = MessageClass.Flash, data.MessageOptions = MessageOptions.StatusReport, text)
        End Sub
    End Class
End Namespace

Namespace Microsoft.WindowsCE.Forms
    Public Enum ScreenOrientation
        Angle0
        Angle90
        Angle180
        Angle270
    End Enum

    Public Class SystemSettings
        Public Shared ScreenOrientation As ScreenOrientation
    End Class
End Namespace
