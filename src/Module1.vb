Module Module1
    Public Const frmedge As Int32 = 4
    Public nMouseMoves As Long
    Public Declare Auto Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfo" (ByVal uAction As Int32, ByVal uParam As Int32, ByRef pvParam As Int32, ByVal fuWinIni As Int32) As Boolean

    Private sStartType As String
    ''' <summary>
    ''' Screensaver switches: /c opens settings, /s runs, /a and /p do nothing; with no arguments
    ''' settings open.
    ''' </summary>
    Public Sub Main(ByVal args As String())
        Dim ret As Boolean = False
        If args.Length > 0 Then
            ' Only the first two characters count, lower-cased, so "/S" and "/C:1234" both match.
            sStartType = args(0).ToLower.Trim.Substring(0, 2)
            Select Case sStartType
                Case "/c"
                    Dim l As New frmCnfg
                    l.ShowDialog()
                    Exit Sub
                Case "/s"
                    ret = PrevInstance()
                    If ret = True Then

                    Else
                        Dim m As New frmScr
                        m.ShowDialog()
                    End If
                Case "/a"
                    MsgBox("パスワードには対応していません")
                    Exit Sub
                Case "/p"
                    Exit Sub
            End Select
        Else
                Dim defget As New frmCnfg
                defget.ShowDialog()
                Exit Sub
        End If

    End Sub
    Public Function PrevInstance() As Boolean
        Dim localname As String
        Dim procs() As Process
        localname = Process.GetCurrentProcess.ProcessName
        ' The list includes this process, so more than one means another copy runs and no second
        ' screen is shown.
        procs = Process.GetProcessesByName(localname)
        If procs.Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Function GetScaleWidth(ByVal frm As Form) As Int32

        Dim nScaleWidth, nCorrect As Int32, ctl As Control

        nScaleWidth = frm.ClientSize.Width
        For Each ctl In frm.Controls
            With ctl
                If .GetContainerControl Is frm Then
                    If .Dock = DockStyle.Left Or .Dock = DockStyle.Right Then
                        nScaleWidth -= .Size.Width
                    End If
                End If
            End With
        Next
        ' Client width 800 with a 100-wide control docked left gives 800 - 100 - 4 = 696.
        nCorrect = nScaleWidth - frmedge
        Return nCorrect

    End Function

End Module
