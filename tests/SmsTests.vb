Imports System.IO

Public Class SmsTests
    <Fact>
    Sub WriteSmsSendsEachPartOnceToTheDigitsAndSavesIt()
        ' Anna, the second contact, has only her business number in the fourth field and her
        ' mobile in the eighth; the empty fields are left out of Form3's list.
        Neu("Clara;;;;;;;;;" & vbLf & "Anna;;;+49 (30) 123-45;;;;0170 1;;")
        ' 163 characters: 160 fill the first SMS and bcd makes a second, hence 2 SMS.
        Dim text = New String("a"c, 160) & "bcd"
        Dim kontakt As New Form1
        f1 = kontakt
        kontakt.Show()
        kontakt.ListBox1.SelectedIndex = 1
        kontakt.MenuItem2.PerformClick()
        Dim nummer As Form3 = f3
        Assert.Equal({"+49 (30) 123-45", "0170 1"}, nummer.ListBox1.Items.Cast(Of String)())
        ' Nothing is chosen yet, so no Form8 may open.
        nummer.MenuItem2.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of Form8)())
        nummer.ListBox1.SelectedIndex = 0
        nummer.MenuItem2.PerformClick()
        Dim nachricht As Form8 = f8
        nachricht.TextBox1.Text = text
        nachricht.MenuItem2.PerformClick()
        Dim senden = Application.OpenForms.OfType(Of Form4)().Single()
        Assert.Equal("2 SMS.", senden.Label1.Text)
        senden.MenuItem2.PerformClick()
        ' Each part goes once; the spaces, brackets and dash are dropped and the leading + becomes
        ' 00.
        Assert.Equal({"00493012345;normal;False;" & New String("a"c, 160), "00493012345;normal;False;bcd"}, Gesendet())
        ' The saved message file holds the number and then the whole unsplit text.
        Assert.Equal({"00493012345", text}, File.ReadAllLines(Directory.GetFiles(apath(), "message*.txt").Single()))
        ' Form4 closes by its timer, which Warten lets run; the contact, number and text forms go
        ' with it.
        Warten(Function() senden.IsDisposed)
        Assert.True(kontakt.IsDisposed And nummer.IsDisposed And nachricht.IsDisposed)
    End Sub

    <Fact>
    Sub FlashSmsAsksForStatusReport()
        Neu()
        nummerx = "0171 5550200"
        msgtext = "Hallo"
        Dim senden As New Form4
        senden.Show()
        ' Flash also asks for a status report, and the spaces leave the number.
        senden.RadioButton2.Checked = True
        senden.MenuItem2.PerformClick()
        Assert.Equal({"01715550200;flash;True;Hallo"}, Gesendet())
        Warten(Function() senden.IsDisposed)
    End Sub

    <Fact>
    Sub EmptyTextSendsNothing()
        Neu()
        nummerx = "0171"
        msgtext = ""
        Dim senden As New Form4
        senden.Show()
        ' An empty text counts no parts, and sending writes no sent.txt at all.
        Assert.Equal("0 SMS.", senden.Label1.Text)
        senden.MenuItem2.PerformClick()
        Assert.Equal("Es wurden 0 SMS versendet.", senden.Label1.Text)
        Assert.False(File.Exists(Path.Combine(Telefon, "sent.txt")))
        Warten(Function() senden.IsDisposed)
    End Sub

    <Fact>
    Sub FailedSendShowsTheErrorThenHelpAndStays()
        Neu()
        ' A phone folder that does not exist makes appending to sent.txt fail.
        Environment.SetEnvironmentVariable("PHONE_DIR", Path.Combine(Telefon, "fehlt"))
        nummerx = "0171"
        msgtext = "Hallo"
        Dim senden As New Form4
        senden.Show()
        Ablauf(AddressOf senden.MenuItem2.PerformClick)
        ' First the error, then the help about the country code; the closing timer stays off so
        ' the form remains.
        Assert.Equal(2, Meldungen.Count)
        Assert.Contains("Ländervorwahl", Meldungen(1))
        Assert.False(senden.Timer1.Enabled)
        senden.Close()
    End Sub

    <Fact>
    Sub ReplyFromInboxGoesToTheChosenSender()
        ' Two received messages; the second sender has a + and spaces in the number.
        Neu(, "0170 111;Erste" & vbLf & "+49 171 222;Zweite")
        Dim eingang As New Form10
        f10 = eingang
        eingang.Show()
        eingang.MenuItem2.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of Form8)())
        eingang.ListBox1.SelectedIndex = 1
        Assert.Equal("Zweite", eingang.Label1.Text)
        eingang.MenuItem2.PerformClick()
        Assert.True(ant)
        Dim nachricht As Form8 = f8
        nachricht.TextBox1.Text = "Ja"
        nachricht.MenuItem2.PerformClick()
        Dim senden = Application.OpenForms.OfType(Of Form4)().Single()
        senden.MenuItem2.PerformClick()
        ' +49 171 222 becomes 0049171222.
        Assert.Equal({"0049171222;normal;False;Ja"}, Gesendet())
        Warten(Function() senden.IsDisposed)
        Assert.True(eingang.IsDisposed And nachricht.IsDisposed)
        ' The reply flag is cleared once the reply has gone.
        Assert.False(ant)
    End Sub
End Class
