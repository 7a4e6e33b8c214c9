' Draws a randomly chosen embedded picture at a random spot straight onto a black form, with its
' black pixels made transparent, and closes on any key, click, wheel or real mouse movement. Load
' reads a speed level from the current user's registry, maps it to a tick count in CntBasic and
' starts Timer1. Each tick advances CntDraw and redraws once the count is passed. Picture1 only
' holds the image and its auto-sized dimensions. The cursor is hidden on load and shown again on
' closing.
Imports Microsoft.Win32

Public Class frmScr
    ''' <summary>
    ''' Ticks since the last draw, reset to 0 each time a picture is drawn.
    ''' </summary>
    Private CntDraw As Integer = 0
    Private CntBasic As Integer = 0
    ''' <summary>
    ''' Recomputed on every draw as form size minus picture size, giving the upper bound for a
    ''' random position that keeps the picture inside the form.
    ''' </summary>
    Private HeightMoveLimit As Integer
    Private WidthMoveLimit As Integer
    ''' <summary>
    ''' Must equal the number of cases in DispPicture's Select, since Next(MaxPicCNT) yields 0 to
    ''' 19.
    ''' </summary>
    Private Const MaxPicCNT As Integer = 20

    Private Sub DispPicture()

        Dim rnd As New System.Random
        Dim i As Integer
        i = rnd.Next(MaxPicCNT)

        With Picture1
            ' The previous image is disposed before it is replaced, so every draw releases the
            ' last one.
            If .Image IsNot Nothing Then .Image.Dispose()
            .Image = Nothing
            ' AutoSize makes Picture1.Size follow the new image, which the move limits below
            ' depend on.
            .SizeMode = PictureBoxSizeMode.AutoSize
        End With

        Select Case i
            Case 0
                Picture1.Image = My.Resources.pic001
            Case 1
                Picture1.Image = My.Resources.pic002
            Case 2
                Picture1.Image = My.Resources.pic003
            Case 3
                Picture1.Image = My.Resources.pic004
            Case 4
                Picture1.Image = My.Resources.pic005
            Case 5
                Picture1.Image = My.Resources.pic006
            Case 6
                Picture1.Image = My.Resources.pic007
            Case 7
                Picture1.Image = My.Resources.pic008
            Case 8
                Picture1.Image = My.Resources.pic009
            Case 9
                Picture1.Image = My.Resources.pic010
            Case 10
                Picture1.Image = My.Resources.pic011
            Case 11
                Picture1.Image = My.Resources.pic012
            Case 12
                Picture1.Image = My.Resources.pic013
            Case 13
                Picture1.Image = My.Resources.pic014
            Case 14
                Picture1.Image = My.Resources.pic015
            Case 15
                Picture1.Image = My.Resources.pic016
            Case 16
                Picture1.Image = My.Resources.pic017
            Case 17
                Picture1.Image = My.Resources.pic018
            Case 18
                Picture1.Image = My.Resources.pic019
            Case 19
                Picture1.Image = My.Resources.pic020
        End Select

        ' For example, a form 1024 wide and an image 200 wide give a left edge chosen from 0 to
        ' 823. A picture larger than the form makes the limit negative, and Next then throws.
        WidthMoveLimit = Me.Size.Width - Picture1.Size.Width
        HeightMoveLimit = Me.Size.Height - Picture1.Size.Height

        Dim w As Integer = rnd.Next(WidthMoveLimit)
        Dim h As Integer = rnd.Next(HeightMoveLimit)

        Dim g As Graphics = CreateGraphics()

        ' Transparency is applied to a copy, so the resource image stays unchanged. The drawing is
        ' not persisted, so earlier pictures remain until the form repaints.
        Dim bmp As New Bitmap(Picture1.Image)
        bmp.MakeTransparent(Color.Black)
        g.DrawImage(bmp, w, h)
        g.Dispose()
        bmp.Dispose()
        
    End Sub
    Private Sub frmscr_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.BackColor = Color.Black
        Me.CreateGraphics.Clear(Me.BackColor)
        Cursor.Hide()
        DispPicture()

        Dim obj As RegistryKey
        Dim objSpeed As Object

        Try
            obj = Registry.CurrentUser
            obj = obj.OpenSubKey("Software\\CattySaver")
            ' A missing value comes back as Nothing, which CInt turns into 0, the slowest level. A
            ' missing key leaves obj Nothing and lands in the Catch.
            objSpeed = obj.GetValue("Speed")

            obj.Close()

            ' Out-of-range levels fall back to 2.
            If (CInt(objSpeed) < 0 Or CInt(objSpeed) > 4) Then
                objSpeed = 2
            End If

            ' Higher levels mean fewer ticks between draws. Because the test in Timer1_Tick is
            ' ">", level 2 redraws on every 61st tick.
            Select Case CInt(objSpeed)
                Case 0
                    CntBasic = 600
                Case 1
                    CntBasic = 300
                Case 2
                    CntBasic = 60
                Case 3
                    CntBasic = 10
                Case 4
                    CntBasic = 1
            End Select

        Catch ex As Exception
            ' Any failure while reading the setting gives a fixed count of 100.
            CntBasic = 100
        End Try

        Timer1.Enabled = True
    End Sub

    Private Sub frmscr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Me.Close()
    End Sub

    Private Sub frmscr_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown, MyBase.MouseWheel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores the cursor that was hidden in Load.
    ''' </summary>
    Private Sub frmscr_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Cursor.Show()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        CntDraw = CntDraw + 1
        If CntDraw > CntBasic Then
            CntDraw = 0
            DispPicture()
        End If
    End Sub
    ''' <summary>
    ''' The last mouse position. It stays 0 until the first move, which makes that first event only
    ''' record the position.
    ''' </summary>
    Private x As Integer
    Private y As Integer

    Private Sub frmscr_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' MouseMoveが起きたときにマウスを動かしたかどうかを調べる
        ' 2回目以降チェックする
        If x > 0 And y > 0 And (Math.Abs(e.X - x) > 3 Or Math.Abs(e.Y - y) > 3) Then
            Me.Close()
        End If
        ' 座標記録
        x = e.X
        y = e.Y
    End Sub
End Class
