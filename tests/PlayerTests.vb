<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each job through the main window, as the program shows it.
''' </summary>
Public Class PlayerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for every test, so each test gets its own window; the assembly
    ''' attribute runs tests one at a time because they share Application.OpenForms and one temp
    ''' file.
    ''' </summary>
    Private ReadOnly Player As New Form1

    ''' <summary>
    ''' Showing the form raises its Load event, which the first test needs to have pushed the
    ''' designer values into the player.
    ''' </summary>
    Public Sub New()
        Player.Show()
    End Sub

    ''' <summary>
    ''' Disposing the window after each test stops its timers, so they can't open dialogs during a
    ''' later test.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Player.Dispose()
    End Sub

    ''' <summary>
    ''' Writes 154 silent MPEG-1 Layer III frames (128 kbit/s, 44.1 kHz): a track of 4.02 seconds.
    ''' </summary>
    Private Shared Function WriteTrack() As String
        ' The path is the same on every call, so each Open overwrites the file, and the track name
        ' the tests expect is just this file name.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "silence.mp3")
        ' An upper bound of 416 gives 417 bytes per frame, so the file holds 154 × 417 = 64,218
        ' bytes.
        Dim frame(416) As Byte
        frame(0) = &HFF
        frame(1) = &HFB
        frame(2) = &H90
        Using file As IO.FileStream = IO.File.Create(path)
            ' 154 frames of 1152 samples at 44,100 Hz give 177,408 / 44,100 ≈ 4.023 seconds.
            For i As Integer = 1 To 154
                file.Write(frame, 0, frame.Length)
            Next
        End Using
        Return path
    End Function

    ''' <summary>
    ''' Runs the action and answers the modal dialog that it opens with its accept or cancel button.
    ''' </summary>
    Private Shared Function Answer(ByVal accept As Boolean, ByVal action As Action) As Form
        Dim dialog As Form = Nothing
        ' A Windows Forms timer ticks on the UI thread, and a modal dialog's message loop keeps
        ' pumping it, so the tick fires while action is blocked inside ShowDialog.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    ' The Modal flag picks out the dialog and skips the main window.
                    dialog = Application.OpenForms.Cast(Of Form).ToArray().FirstOrDefault(Function(open) open.Modal)
                    If dialog Is Nothing Then Return
                    ' The timer stops before the click so each call answers one dialog only.
                    timer.Stop()
                    ' The dialog must have the chosen button set; calling PerformClick on Nothing
                    ' would throw.
                    Dim button As IButtonControl = If(accept, dialog.AcceptButton, dialog.CancelButton)
                    button.PerformClick()
                End Sub
            timer.Start()
            ' If action never opens a modal form, the timer is disposed when the Using block ends
            ' and the result is Nothing.
            action()
        End Using
        Return dialog
    End Function

    Private Sub Open()
        ' FileName is set before the dialog opens, so accepting the dialog picks the freshly
        ' written track.
        Player.OFD.FileName = WriteTrack()
        Answer(True, AddressOf Player.OpenBtn.PerformClick)
    End Sub

    ''' <summary>
    ''' Messages are pumped while waiting so the window's timers can tick and show dialogs;
    ''' Thread.Sleep alone would block them.
    ''' </summary>
    Private Shared Sub Wait(ByVal milliseconds As Integer)
        Dim clock As Diagnostics.Stopwatch = Diagnostics.Stopwatch.StartNew()
        While clock.ElapsedMilliseconds < milliseconds
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' Raises a control's event as a user would, through its protected On... method.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal args As EventArgs)
        ' NonPublic with Instance also finds the protected On methods that the control inherits
        ' from its base classes.
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {args})
    End Sub

    <Fact>
    Public Sub StartPushesTheDesignerValuesIntoThePlayer()
        Assert.Equal(100, Player.CorePlayer.settings.volume)
        Assert.Equal(0, Player.CorePlayer.settings.balance)
        Assert.NotNull(Player.PictureBox1.Image)
        Assert.NotNull(Player.Icon)
    End Sub

    <Fact>
    Public Sub OpenPlaysTheChosenTrackAndCancelStopsIt()
        Open()
        Assert.Equal("silence.mp3", Player.TrackNameCore.Text)
        Assert.True(Player.PlayBar.Enabled)
        Assert.True(Player.FForwBtn.Enabled)
        Assert.True(Player.DurationTimer.Enabled)
        ' The precision of 2 rounds 4.023 to 4.02.
        Assert.Equal(4.02, Player.CorePlayer.currentMedia.duration, 2)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Player.CorePlayer.playState)

        ' Cancelling the file dialog while a track plays must stop it.
        Answer(False, AddressOf Player.OpenBtn.PerformClick)
        Assert.Equal(WMPLib.WMPPlayState.wmppsStopped, Player.CorePlayer.playState)
        Assert.False(Player.FForwBtn.Enabled)
    End Sub

    <Fact>
    Public Sub CancelledOpenWithNothingLoadedWarnsAtTheFirstTick()
        ' A non-null result shows that the file dialog appeared.
        Assert.NotNull(Answer(False, AddressOf Player.OpenBtn.PerformClick))
        Assert.True(Player.DurationTimer.Enabled)
        ' The first timer tick inside 500 ms opens a modal message, whose private msgbox_text
        ' field holds the warning.
        Dim warning As Form = Answer(True, Sub() Wait(500))
        Assert.Equal("Please Load MP3 File.", warning.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(warning))
        Assert.False(Player.DurationTimer.Enabled)
    End Sub

    <Fact>
    Public Sub PlayPauseAndStop()
        Open()
        Player.PauseBtn.PerformClick()
        ' With the rate at zero, the position read after 300 ms must equal this one.
        Dim held As Double = Player.CorePlayer.Ctlcontrols.currentPosition
        Wait(300)
        Assert.Equal(held, Player.CorePlayer.Ctlcontrols.currentPosition)
        Player.PlayBtn.PerformClick()
        Wait(500)
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Player.CorePlayer.playState)
        Assert.NotEqual(0, Player.PlayBar.Value)

        Player.StopBtn.PerformClick()
        Assert.Equal("00:00", Player.Duration.Text)
        Assert.Equal(0, Player.PlayBar.Value)
        Assert.False(Player.FForwBtn.Enabled)
    End Sub

    <Fact>
    Public Sub FastForwardRunsOnlyWhileTheButtonIsHeld()
        Open()
        ' A hold is needed here, which PerformClick can't give, so the mouse events are raised
        ' directly.
        Raise(Player.FForwBtn, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(WMPLib.WMPPlayState.wmppsScanForward, Player.CorePlayer.playState)
        Wait(400)
        ' 400 ms at five times speed is about 2 s; the range allows for timer slack and stays
        ' below the 4.02 s end.
        Assert.InRange(Player.CorePlayer.Ctlcontrols.currentPosition, 1.0, 4.0)
        Raise(Player.FForwBtn, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        Assert.Equal(WMPLib.WMPPlayState.wmppsPlaying, Player.CorePlayer.playState)
    End Sub

    <Fact>
    Public Sub ProgressShowsThePositionAndResetsAtTheEnd()
        Open()
        Wait(1300)
        Player.PauseBtn.PerformClick()
        Wait(300)
        Dim position As Double = Player.CorePlayer.Ctlcontrols.currentPosition
        ' The bar shows a percentage: a position of 1.3 s gives 1.3 × 100 / 4.02 = 32.3, so 32 or
        ' 33.
        Assert.InRange(Player.PlayBar.Value, Int(position * 100 / 4.02), Int(position * 100 / 4.02) + 1)
        Assert.Equal("00:01", Player.Duration.Text)

        Player.PlayBtn.PerformClick()
        ' Resuming from about 1.3 s for 3.2 s passes the 4.02 s end, so the track has stopped.
        Wait(3200)
        Assert.Equal("00:00", Player.Duration.Text)
        Assert.Equal(0, Player.PlayBar.Value)
        Assert.False(Player.DurationTimer.Enabled)
    End Sub

    <Fact>
    Public Sub MovingThePlayBarSeeksToThatPercentageInWholeSeconds()
        Open()
        Player.PauseBtn.PerformClick()
        Player.PlayBar.Value = 50
        Raise(Player.PlayBar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 50))
        ' Half of 4.02 s is 2.01 s, and that is cut to whole seconds, giving 2.
        Assert.Equal(2.0, Player.CorePlayer.Ctlcontrols.currentPosition)
    End Sub

    <Fact>
    Public Sub MovingThePlayBarWithNothingLoadedDisablesIt()
        Raise(Player.PlayBar, "OnScroll", New ScrollEventArgs(ScrollEventType.ThumbPosition, 50))
        Assert.False(Player.PlayBar.Enabled)
    End Sub

    <Fact>
    Public Sub VolumeAndBalanceBarsSetThePlayerAndCenterBalanceResetsBoth()
        ' Setting Value in code doesn't raise Scroll, so the event is raised separately.
        Player.VolumeBar.Value = 40
        Raise(Player.VolumeBar, "OnScroll", EventArgs.Empty)
        Player.BalanceBar.Value = -50
        Raise(Player.BalanceBar, "OnScroll", EventArgs.Empty)
        Assert.Equal(40, Player.CorePlayer.settings.volume)
        Assert.Equal(-50, Player.CorePlayer.settings.balance)

        Player.CenterBalance.PerformClick()
        Assert.Equal(0, Player.CorePlayer.settings.balance)
        Assert.Equal(0, Player.BalanceBar.Value)
    End Sub

    <Fact>
    Public Sub MuteLocksTheVolumeBarAndUnmuteFreesIt()
        ' Setting Checked raises CheckedChanged; the button widens from 40 to 50 pixels for the
        ' longer label.
        Player.KryptonCheckButton1.Checked = True
        Assert.True(Player.CorePlayer.settings.mute)
        Assert.Equal("Unmute", Player.KryptonCheckButton1.Values.Text)
        Assert.Equal(New Drawing.Size(50, 23), Player.KryptonCheckButton1.Size)
        Assert.False(Player.VolumeBar.Enabled)

        Player.KryptonCheckButton1.Checked = False
        Assert.False(Player.CorePlayer.settings.mute)
        Assert.Equal("Mute", Player.KryptonCheckButton1.Values.Text)
        Assert.Equal(New Drawing.Size(40, 23), Player.KryptonCheckButton1.Size)
        Assert.True(Player.VolumeBar.Enabled)
    End Sub

    <Fact>
    Public Sub HideAndShowControlsShrinkAndGrowTheWindow()
        ' Hiding the controls takes the height from 338 down to 291.
        Player.SizeBtn.Checked = True
        Assert.Equal(New Drawing.Size(530, 291), Player.Size)
        Assert.Equal("Show Controls", Player.SizeBtn.Text)

        Player.SizeBtn.Checked = False
        Assert.Equal(New Drawing.Size(530, 338), Player.Size)
        Assert.Equal("Hide Controls", Player.SizeBtn.Text)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutBoxAndOkClosesIt()
        ' The about box is shown without blocking, and Single fails unless exactly one is open.
        Player.AbtBtn.PerformClick()
        Dim about As AboutBox1 = Application.OpenForms.OfType(Of AboutBox1)().Single()
        Assert.True(about.Visible)
        about.OKButton.PerformClick()
        ' Closing a form shown with Show also disposes it.
        Assert.True(about.IsDisposed)
    End Sub

End Class
