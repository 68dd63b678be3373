' Serves as the start screen: main opens it modally, and its Load handler fills the shared
' settings in Module1 (language, button colours, screen orientation) before any other form opens.
' Load then runs the trial check in the shareware module, which relies on the language already
' being read. The buttons and menu items open the other forms as modal dialogs, keeping references
' to some of them in Module1 fields. The exit item puts the saved orientation back before closing.
Imports InTheHand.WindowsMobile.PocketOutlook
Imports System
Imports Microsoft.WindowsCE.Forms

Public Class Form9

	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		MyBase.New()

		'Dieser Aufruf ist für Windows Form-Designer erforderlich.
		InitializeComponent()

		'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

	End Sub
   
    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With errors resumed, a step that fails is skipped and the rest still run, so a missing
        ' settings file does not stop the form from opening.
        On Error Resume Next
        cerun501.app = "Touch SMS"
        cerun501.exe = "touch sms.exe"
        cerun501.ver = "1.4.1"
        Share = True
        cerun501.lesen()
        ' Language is read here, before ShareReg, because ShareReg picks its message text by
        ' Sprache.
        initsprache()
        ' Colours are loaded before buttons() so color1 and color2 hold the saved values when they
        ' are applied.
        lesencolor()
        buttons()
        ' The orientation in use is saved before any rotation so MenuItem1_Click can restore it on
        ' exit.
        oldscreen = SystemSettings.ScreenOrientation

        If rx1 Then SystemSettings.ScreenOrientation = Microsoft.WindowsCE.Forms.ScreenOrientation.Angle270
        ' If rx1 and rx2 are both set, this second assignment wins and the screen ends at 90
        ' degrees.
        If rx2 Then SystemSettings.ScreenOrientation = Microsoft.WindowsCE.Forms.ScreenOrientation.Angle90
        ShareReg()
    End Sub
   
    Sub initsprache()
        readSprache()
        ' Sprache 0 keeps the German texts set by the designer; any other value swaps in the
        ' English labels below.
        If Sprache = 0 Then Exit Sub
        Button1.Text = "Read Inbox"
        Button2.Text = "Write SMS"
        MenuItem1.Text = "Exit"
        Me.Text = "Touch SMS - Startpage"
        MenuItem5.Text = "Color..."
        MenuItem6.Text = "Settings..."
        MenuItem10.Text = "Help"
        MenuItem14.Text = "Help"
    End Sub
    Sub buttons()
        Dim i
        For i = 0 To Me.Controls.Count - 1
            ' InStr returns the match position, nonzero when the name contains "Button", which
            ' counts as True; only controls placed directly on the form are visited, not ones
            ' inside containers.
            If InStr(Me.Controls(i).Name, "Button") Then
                Me.Controls(i).BackColor = color1
                Me.Controls(i).ForeColor = color2
            End If
        Next
    End Sub
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        SystemSettings.ScreenOrientation = oldscreen
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim frm1 As New Form1
        ' The global reference lets other code reach the open compose form while ShowDialog blocks
        ' here.
        f1 = frm1
        frm1.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim frm10 As New Form10
        f10 = frm10
        frm10.ShowDialog()
    End Sub

    Private Sub MenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem14.Click
        helpmsg()
    End Sub

    Private Sub MenuItem11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        Programminfo()
    End Sub

    Private Sub MenuItem12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        mailTorvirel()
    End Sub

    Private Sub MenuItem13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        wwwTorvirel()
    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        Dim Form As New Form7
        Form.ShowDialog()
    End Sub

    
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        Dim frm6 As New Form6
        frm6.ShowDialog()
        ' Runs after the colour dialog closes, so colours chosen there show on this form's buttons
        ' at once.
        farbe()
    End Sub
    Sub farbe()

        Dim i
        For i = 0 To Me.Controls.Count - 1
            If InStr(Me.Controls(i).Name, "Button") Then
                Me.Controls(i).BackColor = color1
                Me.Controls(i).ForeColor = color2
            End If
        Next

    End Sub
End Class

''' <summary>
''' Shared state for all forms: form references, language code, colours, saved orientation and
''' helpers that read the settings files beside the program.
''' </summary>
Module Module1
    Public msgtext As String
    Public nummerx As String
    Public iIndex As Integer
    Public f1 As Form
    Public f2 As Form
    Public f3 As Form
    Public f8 As Form
    Public f10 As Form
    Public ant As Boolean
    Public Sprache As Integer
    Public color1, color2 As Color
    Public oldscreen As Microsoft.WindowsCE.Forms.ScreenOrientation
    Public Pfad As String
    ''' <summary>
    ''' Entry point: shows the start form modally, so the program ends when it closes.
    ''' </summary>
    Sub main()

        Dim Form As New Form9
        Form.ShowDialog()
    End Sub
    ''' <summary>
    ''' The program's folder, ending in a separator; the saved settings and messages are kept there.
    ''' </summary>
    Function apath() As String
        Return IO.Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location) & IO.Path.DirectorySeparatorChar
    End Function
    ''' <summary>
    ''' sprache.txt holds 0 for German, any other value for English; no file means German.
    ''' </summary>
    Sub readSprache()
        On Error Resume Next
        Sprache = 0
        ' If the file is missing or its first line is not a number, the error is skipped and
        ' Sprache keeps the 0 set above.
        Sprache = IO.File.ReadAllLines(apath() & "sprache.txt")(0)
    End Sub
    ''' <summary>
    ''' color.txt holds the button colour and the text colour by name; no file means the default colours.
    ''' </summary>
    Sub lesencolor()
        On Error Resume Next
        ' These default names stay in z when reading color.txt fails, giving the system button
        ' colours.
        Dim z() As String = {"Control", "ControlText"}
        z = IO.File.ReadAllLines(apath() & "color.txt")
        ' A file with a single line makes z(1) fail, so color2 keeps its earlier value while
        ' color1 is still set.
        color1 = Color.FromName(z(0))
        color2 = Color.FromName(z(1))
    End Sub
    ''' <summary>
    ''' 11 shows the wait cursor, 0 the normal one.
    ''' </summary>
    Sub mouse(ByVal x As Integer)
        If x = 11 Then Cursor.Current = Cursors.WaitCursor Else Cursor.Current = Cursors.Default
    End Sub
    Sub helpmsg()
        Dim ueber As Object
        Dim ueberx As Object

        If Sprache = 0 Then
            ueberx = "Wenn die SMS nicht gesendet wird, dann geben Sie die Zielnummer mit der Ländervorwahl ein, "
            ueberx = ueberx + "z.B: 0049 160 1234567890"
            ueber = "Hilfe"
        Else
            ueberx = "If the SMS will not be sent, then enter the desired number with the country code, "
            ueberx = ueberx + "e.g: 0049 160 1234567890"
            ueber = "Help"
        End If

        MsgBox(ueberx, MsgBoxStyle.MsgBoxHelp, ueber)
    End Sub
End Module
