Module cerun501
    Public app As String
    Public exe As String
    Public ver As String
    Public rx1 As Boolean
    Public rx2 As Boolean
    ''' <summary>
    ''' settings.txt holds rx1 (turn by 270 degrees) and rx2 (turn by 90 degrees), a line each; no
    ''' file means no rotation.
    ''' </summary>
    Sub lesen()
        On Error Resume Next
        rx1 = False
        rx2 = False
        Dim z() As String = IO.File.ReadAllLines(apath() & "settings.txt")
        rx1 = z(0)
        rx2 = z(1)
    End Sub
    Sub Programminfo()
        If Sprache = 0 Then
            MsgBox(app & " Version " & ver & vbCrLf & "von Torvirel", MsgBoxStyle.Information, "Info")
        Else
            MsgBox(app & " version " & ver & vbCrLf & "by Torvirel", MsgBoxStyle.Information, "Info")
        End If
    End Sub
    Sub mailTorvirel()
        On Error Resume Next
        Process.Start("mailto:info@torvirel.example")
    End Sub
    Sub wwwTorvirel()
        On Error Resume Next
        Process.Start("http://www.torvirel.example")
    End Sub
End Module
