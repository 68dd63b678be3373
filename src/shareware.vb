''' <summary>
''' Runs a seven-day trial check: on first run it stores today's date, encoded by CodePW, under the
''' value "10" in two registry keys, and on later runs decodes it to count the days left. A count
''' from 0 to 7 shows the days left and returns; anything else, or the two stored copies not
''' matching, shows the expired message and ends the application.
''' </summary>
Module shareware
    Public Share As Boolean
    Sub ShareReg()
        On Error Resume Next
        ' Share False skips the whole check.
        If Share = False Then Exit Sub
        Dim Pw, PwCoded, Pw1 As String
        Dim hklm As Microsoft.Win32.RegistryKey
        Dim hkcr As Microsoft.Win32.RegistryKey
        Dim hklm1 As Microsoft.Win32.RegistryKey
        Dim hkcr1 As Microsoft.Win32.RegistryKey
        Dim tage As Object
        Dim tagetext As Object
        Dim d1 As Date
        Dim d2 As Date
        Dim mtext As Object
        Dim maxtage As Object

        Dim strValue As String
        Dim strValue1 As String
        maxtage = 7
        hklm1 = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        hklm1.CreateSubKey("Telvotra")

        Dim hklmcreate As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Telvotra", True)
        hkcr1 = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CLSID", True)
        hkcr1.CreateSubKey("{2ACAB547-4DB5-4d04-846C-486955B4C149}")

        Dim hkcrcreate As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey _
            ("CLSID\{2ACAB547-4DB5-4d04-846C-486955B4C149}", True)

        ' "0" is the default returned when the value is absent, which marks a first run.
        strValue = hklmcreate.GetValue("10", "0")
        strValue1 = hkcrcreate.GetValue("10", "0")

        If strValue = "0" Then
            hklmcreate.SetValue("10", CodePW((FormatDateTime(Date.Now, DateFormat.ShortDate))))
            strValue = hklmcreate.GetValue("10")
            hkcrcreate.SetValue("10", CodePW((FormatDateTime(Date.Now, DateFormat.ShortDate))))
            strValue1 = hkcrcreate.GetValue("10")

        End If
        ' Copies that differ leave this branch empty and fall through to the expiry message at
        ' label 99.
        If strValue <> strValue1 Then

            'gehe zu 99:
        Else
            d1 = (DecodePW(strValue))
            d2 = DateAdd(DateInterval.Day, maxtage, d1)
            ' Example: a start date on day 10 gives d2 on day 17; running on day 12 gives tage 5,
            ' shown as 6 days; on day 17 tage is 0, shown as today.
            tage = DateDiff(DateInterval.Day, Now, d2, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            ' A negative count means the trial is over; above maxtage means the stored date lies
            ' after today, and both end at the expiry message.
            If tage >= 0 And tage <= maxtage Then


                If (Sprache = 0) Then tagetext = (tage + 1) & (" Tage")
                If (Sprache = 1) Then tagetext = (tage + 1) & (" days")
                If (Sprache = 0) Then If tage = 0 Then tagetext = (" Heute")
                If (Sprache = 1) Then If tage = 0 Then tagetext = (" today")
                If (Sprache = 0) Then mtext = ("Dies ist eine ") & maxtage & ("-Tage-Demoversion, es sind alle Funktionen verfügbar. Sie können das Programm noch ") & tagetext & (" benutzen. Wenn Ihnen das Programm gefällt, dann können Sie es auf www.shop.example kaufen.")
                If (Sprache = 1) Then mtext = ("This is a ") & maxtage & ("-days demo version, all functions available. You still can use the program ") & tagetext & (". If you like the program, then you can buy it at www.shop.example/en.")


                MsgBox(mtext, MsgBoxStyle.Information, ("Demo..."))
                Exit Sub
            End If

        End If
99:

        If (Sprache = 0) Then mtext = ("Die ") & maxtage & ("-Tage Demo ist abgelaufen. Wenn Ihnen das Programm gefällt, dann können Sie es auf www.shop.example kaufen.")
        If (Sprache = 1) Then mtext = ("The ") & maxtage & ("-days demo has expired. If you like the program, then you can buy it at www.shop.example/en.")

        MsgBox(mtext, MsgBoxStyle.Information, ("Demo..."))
        ' Reached only when the trial is not running, so the program closes after the message.
        Application.Exit()


    End Sub
    Function DecodePW(ByVal Pw)
        On Error Resume Next
        Dim i
        Dim strNach As Object = ""
        For i = 1 To Len(Pw)
            strNach = strNach & Chr(Asc(Mid(Pw, i, 1)) - 128)
        Next i
        DecodePW = strNach
    End Function
    ''' <summary>
    ''' Adds 128 to each character code, e.g. "1" (49) becomes character 177; DecodePW subtracts the
    ''' same 128 to get the text back.
    ''' </summary>
    Function CodePW(ByVal Pw)
        On Error Resume Next
        Dim i
        Dim strNach As Object = ""
        For i = 1 To Len(Pw)
            strNach = strNach & Chr(Asc(Mid(Pw, i, 1)) + 128)
        Next i
        CodePW = strNach
    End Function
End Module
