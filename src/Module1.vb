''' <summary>
''' Starts the program from its command line and offers two helpers. Main lowercases the first
''' argument and switches on its first two characters: "/c" or no argument opens the settings
''' dialog, "/s" shows the screen form modally unless another process with the same name is running,
''' "/a" shows a message, and "/p" exits at once. GetScaleWidth works out how much client width a
''' form has left over for drawing.
''' </summary>
Module Module1
    ''' <summary>
    ''' Margin in pixels that GetScaleWidth always subtracts from its result.
    ''' </summary>
    Public Const frmedge As Int32 = 4
    Public nMouseMoves As Long
    Public Declare Auto Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfo" (ByVal uAction As Int32, ByVal uParam As Int32, ByRef pvParam As Int32, ByVal fuWinIni As Int32) As Boolean

    Private sStartType As String
    Public Sub Main(ByVal args As String())
        If args.Length > 0 Then
            sStartType = args(0).ToLower.Trim.Substring(0, 2)
            Select Case sStartType
                Case "/c"
                    Dim cnfg As New frmCnfg
                    cnfg.ShowDialog()
                    Exit Sub
                Case "/s"
                    If Not PrevInstance() Then
                        Dim scr As New frmScr
                        scr.ShowDialog()
                    End If
                Case "/a"
                    MsgBox("パスワードには対応していません")
                    Exit Sub
                Case "/p"
                    Exit Sub
            End Select
        Else
                Dim cnfg As New frmCnfg
                cnfg.ShowDialog()
                Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' The current process is counted in the list it finds, so a count above one means another copy
    ''' is already running.
    ''' </summary>
    Public Function PrevInstance() As Boolean
        Dim localname As String
        Dim procs() As Process
        localname = Process.GetCurrentProcess.ProcessName
        procs = Process.GetProcessesByName(localname)
        If procs.Length > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only controls docked left or right whose container is the form itself reduce the width. For
    ''' example, a client width of 800 with one 150-pixel left-docked panel gives 800 - 150 - 4 =
    ''' 646.
    ''' </summary>
    Function GetScaleWidth(ByVal frm As Form) As Int32

        Dim nScaleWidth As Int32, ctl As Control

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
        Return nScaleWidth - frmedge

    End Function

End Module
