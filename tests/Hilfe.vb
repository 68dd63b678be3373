Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Microsoft.WindowsCE.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' What the tests share: a new phone and program folder, the trial's two stored start dates, and a
' timer that closes each message box that opens while a job runs.
Module Hilfe
    Public ReadOnly Meldungen As New List(Of String)
    Public ReadOnly Telefon As String = Path.Combine(Path.GetTempPath(), "touchsms-phone")

    ' No form left open by an earlier test, and a phone with these contacts and inbox; no saved
    ' settings or messages, upright, German, and the trial before its first start.
    Sub Neu(Optional ByVal kontakte As String = "", Optional ByVal posteingang As String = "")
        For Each offen In Application.OpenForms.Cast(Of Form)().ToList()
            offen.Dispose()
        Next
        If Directory.Exists(Telefon) Then Directory.Delete(Telefon, True)
        Directory.CreateDirectory(Telefon)
        File.WriteAllText(Path.Combine(Telefon, "contacts.txt"), kontakte)
        File.WriteAllText(Path.Combine(Telefon, "inbox.txt"), posteingang)
        Environment.SetEnvironmentVariable("PHONE_DIR", Telefon)
        For Each datei In {"sprache.txt", "color.txt", "settings.txt"}.Concat(Directory.GetFiles(apath(), "message*.txt"))
            File.Delete(Path.Combine(apath(), datei))
        Next
        SystemSettings.ScreenOrientation = ScreenOrientation.Angle0
        Sprache = 0
        For Each k In Schluessel()
            k.DeleteValue("10", False)
        Next
    End Sub

    ' Where src/shareware.vb keeps its two copies of the start date.
    Function Schluessel() As RegistryKey()
        Return {Registry.LocalMachine.CreateSubKey("Software\Telvotra"),
                Registry.ClassesRoot.CreateSubKey("CLSID\{2ACAB547-4DB5-4d04-846C-486955B4C149}")}
    End Function

    ' A start date as the trial stores it, some days from today.
    Function Datum(ByVal tage As Integer) As String
        Return CodePW(FormatDateTime(Today.AddDays(tage), DateFormat.ShortDate))
    End Function

    Function Gesendet() As String()
        Return File.ReadAllLines(Path.Combine(Telefon, "sent.txt"))
    End Function

    Sub Ablauf(ByVal job As Action)
        Meldungen.Clear()
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                   Meldungen.Add(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                   box.Close()
                               Next
                           End Sub
        t.Start()
        Try
            job()
        Finally
            t.Dispose()
        End Try
    End Sub

    ' Lets the forms' timers run until the condition holds, ten seconds at the most.
    Sub Warten(ByVal bedingung As Func(Of Boolean))
        Dim ende = Now.AddSeconds(10)
        Do Until bedingung() OrElse Now > ende
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.True(bedingung())
    End Sub
End Module
