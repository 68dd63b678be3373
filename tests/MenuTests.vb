Imports Microsoft.WindowsCE.Forms

Public Class MenuTests
    <Fact>
    Sub ColoursSavedByForm6ShowOnANewStartPage()
        Neu()
        Dim farbe As New Form6
        farbe.Show()
        farbe.ComboBox1.SelectedItem = "Yellow"
        farbe.ComboBox2.SelectedItem = "Blue"
        ' Saves color.txt before Form9 is made, so its load finds the yellow and blue choice.
        farbe.MenuItem2.PerformClick()
        Dim start As New Form9
        ' Ablauf closes any message box the start page opens, so Show returns.
        Ablauf(AddressOf start.Show)
        Assert.Equal({Color.Yellow.ToArgb(), Color.Blue.ToArgb()}, {start.Button1.BackColor.ToArgb(), start.Button2.ForeColor.ToArgb()})
        start.Close()
    End Sub

    <Fact>
    Sub LanguageAndRotationSavedByForm7ApplyAtTheNextStart()
        Neu()
        Dim einstellungen As New Form7
        einstellungen.Show()
        einstellungen.ComboBox1.SelectedIndex = 1
        einstellungen.CheckBox1.Checked = True
        einstellungen.MenuItem2.PerformClick()
        ' Resetting the shared values leaves only the files Form7 wrote to bring English and the
        ' rotation back.
        Sprache = 0
        rx1 = False
        Dim start As New Form9
        Ablauf(AddressOf start.Show)
        Assert.Equal({"Read Inbox", "Write SMS"}, {start.Button1.Text, start.Button2.Text})
        Assert.Contains("demo version", Meldungen.Single())
        ' CheckBox1 is rx1, which turns the screen by 270 degrees.
        Assert.Equal(ScreenOrientation.Angle270, SystemSettings.ScreenOrientation)
        start.Close()
    End Sub

    <Fact>
    Sub InfoShowsTheNameAndVersionSetAtStart()
        Neu()
        Dim start As New Form9
        Ablauf(AddressOf start.Show)
        Ablauf(AddressOf start.MenuItem11.PerformClick)
        ' Neu left Sprache at 0, hence the German wording.
        Assert.Equal("Touch SMS Version 1.4.1" & vbCrLf & "von Torvirel", Meldungen.Single())
        start.Close()
    End Sub
End Class
