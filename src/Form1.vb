''' <summary>
''' A compact audio player form that drives the CorePlayer control from buttons and track bars.
''' Opening a file sets the player URL and enables seeking and fast-forward. Play and Open start
''' DurationTimer, whose ticks copy the playback position into PlayBar as a percentage and into the
''' Duration label, and which switches itself off once the player reports stopped. Dragging PlayBar
''' does the reverse, turning the percentage back into seconds. Volume, balance and mute keep the
''' player settings in step with their controls, and Form1_Load seeds volume and balance from the
''' bars' designer values.
''' </summary>
Public Class Form1

    Function FileNameWithoutPath(ByVal FullPath As String) As String
        FileNameWithoutPath = IO.Path.GetFileName(FullPath)
    End Function


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The image and icon are read from resources embedded in the assembly, found by name
        ' relative to Form1's namespace.
        PictureBox1.Image = New Bitmap(GetType(Form1), "Compact MP3 Player.gif")
        ' The bars' starting values are pushed into the player so that its settings match what the
        ' user sees before any scroll.
        CorePlayer.settings.volume = VolumeBar.Value
        CorePlayer.settings.balance = BalanceBar.Value
        Me.Icon = New Icon(GetType(Form1), "Icon_small.ico")
    End Sub

    Private Sub OpenBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenBtn.Click
        Dim result As DialogResult
        result = OFD.ShowDialog

        ' Setting URL loads the file, and PlayBar and FForwBtn are enabled only when a file name
        ' is present.
        If OFD.FileName <> "" Then
            CorePlayer.URL = OFD.FileName
            PlayBar.Enabled = True
            FForwBtn.Enabled = True
            TrackNameCore.Text = FileNameWithoutPath(OFD.FileName)
        End If

        ' On Cancel, playback is stopped and fast-forward is disabled. The timer is started either
        ' way, and its tick handler turns itself off once the player reports stopped.
        Select Case result
            Case DialogResult.Cancel
                CorePlayer.Ctlcontrols.stop()
                FForwBtn.Enabled = False
        End Select
        DurationTimer.Enabled = True
    End Sub
    Private Sub PlayBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayBtn.Click
        CorePlayer.Ctlcontrols.play()
        DurationTimer.Enabled = True
    End Sub

    Private Sub PauseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseBtn.Click
        CorePlayer.Ctlcontrols.pause()
    End Sub

    Private Sub StopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBtn.Click
        CorePlayer.Ctlcontrols.stop()
        DurationTimer.Enabled = False
        Duration.Text = "00:00"
        PlayBar.Value = 0
        ' Fast-forward is disabled only once the player actually reports the stopped state.
        If CorePlayer.playState = WMPLib.WMPPlayState.wmppsStopped Then
            FForwBtn.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Holding the button down fast-forwards, and releasing it in FForwBtn_MouseUp resumes normal
    ''' play.
    ''' </summary>
    Private Sub FForwBtn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FForwBtn.MouseDown
        CorePlayer.Ctlcontrols.fastForward()
    End Sub

    Private Sub FForwBtn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles FForwBtn.MouseUp
        CorePlayer.Ctlcontrols.play()
    End Sub

    Private Sub DurationTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DurationTimer.Tick
        Try
            ' Both player values are in seconds and are scaled to milliseconds. For example, 30 s
            ' into 120 s gives 30000*100/120000 = 25, so PlayBar shows 25. A duration of zero or
            ' less skips the update, which avoids dividing by zero.
            Dim currentPosMilliseconds As Integer = Convert.ToInt32(CorePlayer.Ctlcontrols.currentPosition * 1000)
            Dim totalDurationMilliseconds As Integer = _
                Convert.ToInt32(CorePlayer.currentMedia.duration * 1000)
            If Not (totalDurationMilliseconds <= 0) Then
                PlayBar.Value = Convert.ToInt32(((currentPosMilliseconds * 100) / totalDurationMilliseconds))
            End If
        Catch ex As Exception
            ' Any failure reading the position or duration, such as when no media is loaded, stops
            ' the timer and asks for a file.
            DurationTimer.Enabled = False
            MsgBox("Please Load MP3 File.", MsgBoxStyle.Exclamation)
        End Try
        Duration.Text = CorePlayer.Ctlcontrols.currentPositionString
        ' The display is reset when playback ends on its own.
        If CorePlayer.playState = WMPLib.WMPPlayState.wmppsStopped Then
            Duration.Text = "00:00"
            DurationTimer.Enabled = False
            PlayBar.Value = 0
        End If
    End Sub

    Private Sub VolumeBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles VolumeBar.Scroll
        CorePlayer.settings.volume = VolumeBar.Value
    End Sub

    Private Sub KryptonCheckButton1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles KryptonCheckButton1.CheckedChanged
        ' The two separate checks cover both states. The button widens to fit "Unmute", and volume
        ' changes are locked while muted.
        If KryptonCheckButton1.Checked Then
            CorePlayer.settings.mute = True
            KryptonCheckButton1.Text = "Unmute"
            KryptonCheckButton1.Size = New Size(50, 23)
            VolumeBar.Enabled = False
        End If
        If KryptonCheckButton1.Checked = False Then
            CorePlayer.settings.mute = False
            KryptonCheckButton1.Text = "Mute"
            KryptonCheckButton1.Size = New Size(40, 23)
            VolumeBar.Enabled = True
        End If
    End Sub

    Private Sub PlayBar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles PlayBar.Scroll
        Try
            ' A zero duration means nothing playable is loaded, so the bar snaps back to the
            ' start.
            If (CorePlayer.currentMedia.duration = 0.0) Then
                PlayBar.Value = 0
            Else
                Dim barvalue As Double = (PlayBar.Value / 100)  'value of the trackbar = 50% it will be a precentage in Double number
                Dim length As Integer = Convert.ToInt32(CorePlayer.currentMedia.duration * 1000) 'this will convert the total duration to milliseconds and changing that value in integer simply save the milliseconds value to length.
                ''Next is changing length from milliseconds to seconds because we will use the barvalue(it is in percentage 50 out of a 100).
                ''So 50% of the total duration is: %*totalduration so 50% * 120(seconds for the file) = 60.
                ''We see that 50% of 120 is 60.
                Dim CurrentPos As Integer = (length * barvalue) / 1000
                ' currentPosition takes whole seconds here. For example, bar 33 on a 100.5 s file
                ' gives 100500*0.33/1000 = 33.165, which is stored as 33.
                CorePlayer.Ctlcontrols.currentPosition = CurrentPos
            End If
        Catch
            ' The bar stays disabled until OpenBtn loads a file and enables it again.
            PlayBar.Enabled = False
        End Try
    End Sub

    Private Sub BalanceBar_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles BalanceBar.Scroll
        CorePlayer.settings.balance = BalanceBar.Value
    End Sub

    Private Sub CenterBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenterBalance.Click
        ' The player and the bar are reset together so they stay in step, with 0 meaning centred.
        CorePlayer.settings.balance = 0
        BalanceBar.Value = 0
    End Sub

    Private Sub SizeBtn_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SizeBtn.CheckedChanged
        ' Checking the button shrinks the form height from 338 to 291, which hides the lower
        ' controls, and unchecking it restores the full height.
        If SizeBtn.Checked Then
            Me.Size = New Size(530, 291)
            SizeBtn.Text = "Show Controls"
        End If
        If SizeBtn.Checked = False Then
            Me.Size = New Size(530, 338)
            SizeBtn.Text = "Hide Controls"
        End If
    End Sub

    Private Sub AbtBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbtBtn.Click
        ' Show opens the about box without blocking the player form.
        AboutBox1.Show()
    End Sub

End Class
