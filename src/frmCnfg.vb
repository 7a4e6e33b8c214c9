Imports Microsoft.Win32

''' <summary>
''' Shows the stored speed, 0 the slowest to 4 the fastest, and writes the chosen one on OK.
''' </summary>
Public Class frmCnfg

    Private Sub frmCnfg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim obj As RegistryKey
        Dim nSpeed As Integer = 2

        Try
            obj = Registry.CurrentUser
            obj = obj.OpenSubKey("Software\\CattySaver")
            nSpeed = CInt(obj.GetValue("Speed", 2))

            obj.Close()
        Catch ex As Exception
            ' Reached when the subkey is missing or Speed is not numeric; 2 is shown.
        End Try

        ' Out-of-range values show 2, frmScr's own fallback.
        If (nSpeed < 0 Or nSpeed > 4) Then
            nSpeed = 2
        End If
        TrackBar1.Value = nSpeed
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' cmdOK's DialogResult closes the dialog; cmdCancel closes it without storing anything.
        Dim obj As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\\CattySaver")
        obj.SetValue("Speed", TrackBar1.Value, RegistryValueKind.DWord)
        obj.Close()
    End Sub
End Class
