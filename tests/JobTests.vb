Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' One class, so that the tests run one at a time: they share the stored speed and the screen.
''' The stored speed is put back as it was after each test.
''' </summary>
Public Class JobTests
    Implements IDisposable

    ' Written as frmScr and frmCnfg write it: under Mono another spelling of the same key is cached apart.
    Private Const SubKey As String = "Software\\CattySaver"
    ''' <summary>
    ''' Read when the test instance is built; xUnit builds one instance per test, so each test puts
    ''' back the speed that was stored before it ran.
    ''' </summary>
    Private ReadOnly savedSpeed As Object = Speed()
    ''' <summary>
    ''' A Windows Forms timer, so its Tick runs on the message loop that Module1.Main starts; OnOpen
    ''' polls with it every 100 ms.
    ''' </summary>
    Private ReadOnly pending As New Timer With {.Interval = 100}

    Public Sub Dispose() Implements IDisposable.Dispose
        pending.Dispose()
        ' Puts back the saved speed, or deletes the key if there was none, after the timer is
        ' disposed so no pending act runs later.
        SetSpeed(savedSpeed)
    End Sub

    ' Nothing removes the key, as on a machine where the settings were never saved.
    Private Shared Sub SetSpeed(ByVal value As Object)
        If value Is Nothing Then
            ' False makes the delete quiet when the key is already absent.
            Registry.CurrentUser.DeleteSubKey(SubKey, False)
        Else
            Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(SubKey)
                ' An Integer is stored as a DWord, the kind frmCnfg writes.
                key.SetValue("Speed", value)
            End Using
        End If
    End Sub

    Private Shared Function Speed() As Object
        Dim key As RegistryKey = Registry.CurrentUser.OpenSubKey(SubKey)
        ' Nothing stands both for no key and for no Speed value, and SetSpeed turns it back into
        ' no key.
        Return If(key Is Nothing, Nothing, key.GetValue("Speed"))
    End Function

    ' Acts on the first shown form of type T from within its message loop, as a user would act on it.
    Private Sub OnOpen(Of T As Form)(ByVal act As Action(Of T))
        AddHandler pending.Tick, Sub(sender, e)
                                     For Each f As Form In Application.OpenForms
                                         ' Hidden forms are skipped, so act waits until the form
                                         ' has been shown.
                                         If TypeOf f Is T AndAlso f.Visible Then
                                             ' Stopped before act so that act runs only once, even
                                             ' if it opens or closes forms.
                                             pending.Stop()
                                             act(DirectCast(f, T))
                                             Exit For
                                         End If
                                     Next
                                 End Sub
        pending.Start()
    End Sub

    Private Shared Sub Raise(ByVal f As Form, ByVal method As String, ByVal e As EventArgs)
        ' Calls Control's protected OnX method, which raises the event and runs the form's
        ' handlers without real input.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {e})
    End Sub

    Private Shared Function Wait(ByVal f As frmScr) As Integer
        ' CntBasic is frmScr's private field; the theory below pairs each stored speed with the
        ' value expected there.
        Return CInt(GetType(frmScr).GetField("CntBasic", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
    End Function

    Private Shared Function ShownScr() As frmScr
        Dim f As New frmScr
        f.Show()
        Return f
    End Function

    Private Shared Sub Move(ByVal f As Form, ByVal x As Integer, ByVal y As Integer)
        ' MouseButtons.None, so only the pointer moves.
        Raise(f, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, x, y, 0))
    End Sub

    <Fact>
    Public Sub SlashS_DrawsAPictureAtTheStoredSpeedAndClosesOnAKey()
        SetSpeed(3)
        Dim image As Image = Nothing, ticks As Integer
        OnOpen(Of frmScr)(Sub(f)
                              image = f.Picture1.Image
                              ticks = Wait(f)
                              Raise(f, "OnKeyDown", New KeyEventArgs(Keys.A))
                          End Sub)
        ' Main returns only after the form is gone, so the values are read inside act while frmScr
        ' is still open.
        Module1.Main(New String() {"/S"})
        Assert.NotNull(image)
        ' Stored speed 3 is expected to give 10.
        Assert.Equal(10, ticks)
        Assert.Equal(0, Application.OpenForms.Count)
    End Sub

    ''' <summary>
    ''' 7 is out of range and expects the same 60 as speed 2; a missing value expects 100 instead.
    ''' </summary>
    <Theory>
    <InlineData(0, 600)>
    <InlineData(1, 300)>
    <InlineData(2, 60)>
    <InlineData(4, 1)>
    <InlineData(7, 60)>
    <InlineData(Nothing, 100)>
    Public Sub FrmScr_WaitFollowsTheStoredSpeed(ByVal speed As Object, ByVal ticks As Integer)
        SetSpeed(speed)
        Using f As frmScr = ShownScr()
            Assert.Equal(ticks, Wait(f))
        End Using
    End Sub

    <Fact>
    Public Sub FrmScr_ClosesOnAClickAndOnAMoveOfMoreThanThreePixels()
        Dim f As frmScr = ShownScr()
        Move(f, 100, 100)
        ' Three pixels on each axis from 100,100 keeps the form open.
        Move(f, 103, 97)
        Assert.False(f.IsDisposed)
        ' Seven pixels along x from 100,100 closes and disposes it.
        Move(f, 107, 97)
        Assert.True(f.IsDisposed)

        f = ShownScr()
        ' A single left click closes it too.
        Raise(f, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub SlashC_SavesTheChosenSpeedThatFrmScrThenUses()
        ' With no key, frmCnfg shows its default of 2.
        SetSpeed(Nothing)
        Dim shown As Integer = -1
        OnOpen(Of frmCnfg)(Sub(f)
                               shown = f.TrackBar1.Value
                               f.TrackBar1.Value = 4
                               ' OK writes 4 as a DWord; the frmScr shown next reads it and, as in
                               ' the theory for speed 4, expects 1.
                               f.cmdOK.PerformClick()
                           End Sub)
        Module1.Main(New String() {"/c:1234"})
        Assert.Equal(2, shown)
        Using f As frmScr = ShownScr()
            Assert.Equal(1, Wait(f))
        End Using
    End Sub

    <Fact>
    Public Sub NoArgument_OpensTheSettingsAndCancelKeepsTheOldSpeed()
        ' 9 is out of range, so frmCnfg shows 2, yet Cancel must leave 9 stored.
        SetSpeed(9)
        Dim shown As Integer = -1
        OnOpen(Of frmCnfg)(Sub(f)
                               shown = f.TrackBar1.Value
                               f.TrackBar1.Value = 0
                               f.cmdCancel.PerformClick()
                           End Sub)
        Module1.Main(New String() {})
        Assert.Equal(2, shown)
        Assert.Equal(9, Speed())
    End Sub

    <Fact>
    Public Sub SlashA_ShowsTheMessageAndReturnsOnceItIsClosed()
        Dim message As Form = Nothing
        ' Form matches any visible form, so the message shown for /a is caught and closed.
        OnOpen(Of Form)(Sub(f)
                            message = f
                            f.Close()
                        End Sub)
        Module1.Main(New String() {"/a"})
        Assert.NotNull(message)
    End Sub

    <Fact>
    Public Sub SlashP_ReturnsWithoutOpeningAForm()
        Dim opened As Boolean = False
        ' For /p act should never run; the unused timer is disposed in Dispose.
        OnOpen(Of Form)(Sub(f)
                            opened = True
                            f.Close()
                        End Sub)
        Module1.Main(New String() {"/p"})
        Assert.False(opened)
    End Sub

    <Fact>
    Public Sub GetScaleWidth_SubtractsADockedControlAndTheEdge()
        Using f As New Form
            f.ClientSize = New Size(800, 600)
            f.Controls.Add(New Panel With {.Width = 100, .Dock = DockStyle.Left})
            ' 800 minus the 100-pixel docked panel leaves 700, and 4 more for the edge gives 696.
            Assert.Equal(696, Module1.GetScaleWidth(f))
        End Using
    End Sub
End Class
