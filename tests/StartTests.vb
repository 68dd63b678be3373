Imports Microsoft.WindowsCE.Forms

Public Class StartTests
    <Fact>
    Sub StartShowsGermanAndExitRestoresOrientation()
        Neu()
        ' The orientation before start is 180 degrees; exit must bring that back, not the 90 set
        ' while running.
        SystemSettings.ScreenOrientation = ScreenOrientation.Angle180
        Dim start As New Form9
        Ablauf(AddressOf start.Show)
        Assert.Equal({"Touch SMS - Startseite", "Posteingang", "SMS schreiben"}, {start.Text, start.Button1.Text, start.Button2.Text})
        SystemSettings.ScreenOrientation = ScreenOrientation.Angle90
        start.MenuItem1.PerformClick()
        Assert.Equal(ScreenOrientation.Angle180, SystemSettings.ScreenOrientation)
        Assert.True(start.IsDisposed)
    End Sub

    <Fact>
    Sub TrialFirstDayStoresStartDateAndShowsDaysLeft()
        Neu()
        ' Share switches the trial on; with no stored date ShareReg stores today's in both places.
        Share = True
        Ablauf(AddressOf ShareReg)
        ' Either seven or eight days left is accepted.
        Assert.Matches("Demoversion.*noch [78] Tage", Meldungen.Single())
        For Each k In Schluessel()
            ' Both copies hold today in the encoded form Datum makes.
            Assert.Equal(Datum(0), k.GetValue("10"))
        Next
    End Sub

    ''' <summary>
    ''' Start dates, in days from today, for the two copies: both eight days back means expired, and
    ''' a day apart means the copies differ.
    ''' </summary>
    <Theory>
    <InlineData(-8, -8)>
    <InlineData(0, -1)>
    Sub TrialExpiredOrCopiesDifferEndsProgram(ByVal tage1 As Integer, ByVal tage2 As Integer)
        Neu()
        Dim k = Schluessel()
        k(0).SetValue("10", Datum(tage1))
        k(1).SetValue("10", Datum(tage2))
        ' Its own thread, as Application.Exit leaves the thread it ends unable to show forms again.
        Dim programm As New Threading.Thread(Sub() Ablauf(Sub()
                                                               Try
                                                                   main()
                                                               Catch ex As Exception
                                                               End Try
                                                           End Sub))
        programm.IsBackground = True
        programm.Start()
        ' main has to return within ten seconds, ended by the program's own exit.
        Assert.True(programm.Join(10000))
        Assert.Contains("Demo ist abgelaufen", Meldungen.Single())
        ' No form stays open after the program ends.
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
