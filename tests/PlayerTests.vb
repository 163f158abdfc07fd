Imports DadsAVIPlayer
Imports Xunit

''' <summary>
''' xUnit builds a new instance for each test, so each test gets its own clip and a freshly shown
''' main window, and Dispose disposes every open form so nothing carries into the next test.
''' </summary>
Public Class PlayerTests
    Implements IDisposable

    ' 93135 frames of 40 ms: 3725.4 seconds, and 10,485,760 bytes on disk.
    Private ReadOnly clip As String = MakeAvi(40000, 93135, 10485760)
    ''' <summary>
    ''' Started in the field initializer, so the window is shown and its messages pumped before any
    ''' test body runs.
    ''' </summary>
    Private ReadOnly player As Form1 = StartPlayer()

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub StartShowsTheWelcomeInNormalView()
        Assert.True(player.Visible)
        Assert.Equal("Dad's AVI Player", player.Text)
        Assert.Equal("<<<--- WELCOME TO DAD'S AVI PLAYER --->>>", player.txtPlaying.Text)
        Assert.Equal("00:00:00", player.lblTime.Text)
        ' With no file open, the time and size labels show zero in the formats they later use for
        ' a real file.
        Assert.Equal("000 MB", player.lblLength.Text)
        Assert.False(player.tb.Enabled)
        Assert.True(player.mnuNormal.Checked)
        Assert.False(player.mnuNormal.Enabled)
        Assert.NotNull(player.mnuOpen.Image)
    End Sub

    <Fact>
    Public Sub OpenPlaysTheFileAndShowsItsLengthAndSize()
        ' OpenVideo types the clip's path into the open dialog and accepts it, so the test
        ' continues only after the dialog has closed.
        OpenVideo(player, clip)

        Assert.Equal(clip, player.txtPlaying.Text)
        ' 3725.4 seconds is 1 hour, 2 minutes and 5.4 seconds, shown unpadded with the fraction
        ' dropped, while 10,485,760 bytes is 10 MB padded to three digits.
        Assert.Equal("1:2:5", player.lblTime.Text)
        Assert.Equal("010 MB", player.lblLength.Text)
        ' Duration is frames times microseconds per frame: 93135 × 40000 = 3,725,400,000
        ' microseconds.
        Assert.Equal(3725.4, VideoOf(player).Duration, 3)
        Assert.True(player.lblTimer.Enabled)
        Assert.False(player.mnuPlay.Enabled)
        Assert.True(player.mnuPause.Enabled)
        Assert.False(player.mnuOpen.Enabled)
    End Sub

    <Fact>
    Public Sub CancelledOpenLeavesOpenAvailableAndNothingToPlay()
        ' Accepting is turned off, so the open dialog is dismissed through its CancelButton.
        Answer(AddressOf player.mnuOpen.PerformClick, accept:=False)

        Assert.True(player.mnuOpen.Enabled)
        Assert.False(player.mnuOpen.Checked)
        Assert.False(player.tb.Enabled)
        Assert.False(player.mnuPlay.Checked)
        ' With nothing open, Pause, Stop and Play must neither throw nor start the playback timer.
        player.mnuPause.PerformClick()
        player.cmStop.PerformClick()
        player.mnuPlay.PerformClick()
        Assert.False(player.lblTimer.Enabled)

        ' A cancelled open does not block a later one.
        OpenVideo(player, clip)
        Assert.Equal(clip, player.txtPlaying.Text)
    End Sub

    <Fact>
    Public Sub PauseHoldsPlayResumesAndStopRewinds()
        OpenVideo(player, clip)
        Dim video = VideoOf(player)

        ' Pausing stops the video's clock, so its position must not move across the 50 ms sleep.
        player.mnuPause.PerformClick()
        Dim held = video.CurrentPosition
        Threading.Thread.Sleep(50)
        Assert.Equal(held, video.CurrentPosition)
        Assert.Equal("<<<--- YOUR VIDEO HAS JUST BEEN PAUSED --->>>", player.txtPlaying.Text)
        Assert.False(player.cmPause.Enabled)
        Assert.True(player.cmPlay.Enabled)

        player.cmPlay.PerformClick()
        ' Play restarts the clock from the held position, and WaitFor pumps messages until the
        ' position grows or ten seconds pass.
        Assert.True(WaitFor(Function() video.CurrentPosition > held))
        Assert.Equal(clip, player.txtPlaying.Text)
        Assert.False(player.mnuPlay.Enabled)

        ' Stop resets both the clock and the start offset, so the position is exactly zero, and
        ' the size label goes back to its empty form.
        player.cmStop.PerformClick()
        Assert.Equal(0, video.CurrentPosition)
        Assert.Equal("<<<--- YOUR VIDEO HAS BEEN STOPPED --->>>", player.txtPlaying.Text)
        Assert.Equal("000 MB", player.lblLength.Text)
        Assert.False(player.mnuStop.Enabled)
        Assert.False(player.tb.Enabled)
    End Sub

    <Fact>
    Public Sub SeekBarPausesThenMovesToItsShareOfTheLength()
        OpenVideo(player, clip)
        ' The sleep lets the clock run, so the position is above zero before the bar is pressed.
        Threading.Thread.Sleep(20)

        ' Mouse events are raised through the track bar's On... methods as a real press would be,
        ' and pressing must pause playback and stop the timer.
        Raise(player.tb, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.False(player.lblTimer.Enabled)
        Assert.Equal("<<<--- YOUR VIDEO HAS JUST BEEN PAUSED --->>>", player.txtPlaying.Text)
        player.tb.Value = 25
        Raise(player.tb, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))

        ' A quarter of 3725.4 s is 931.35, rounded to whole seconds.
        Assert.Equal(931, VideoOf(player).CurrentPosition)
    End Sub

    <Fact>
    Public Sub SeekBarDoesNothingBeforeThePlaybackHasMoved()
        ' After Stop the position is zero, and releasing the bar at 50 must leave it there, unlike
        ' the seek that starts from a moved position.
        OpenVideo(player, clip)
        player.mnuStop.PerformClick()
        player.tb.Value = 50

        Raise(player.tb, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))

        Assert.Equal(0, VideoOf(player).CurrentPosition)
    End Sub

    <Fact>
    Public Sub EachTickMovesTheBarsAndShowsTheTimeLeft()
        OpenVideo(player, clip)
        player.mnuPause.PerformClick()
        ' Paused, so the clock adds nothing and the tick sees exactly 931 seconds.
        VideoOf(player).CurrentPosition = 931

        Raise(player.lblTimer, "OnTick", EventArgs.Empty)

        ' 931 / 3725.4 is 24.99 percent, which both bars show as 25, and the time left is 3725.4 −
        ' 931 = 2794.4 seconds, or 46 minutes 34 seconds.
        Assert.Equal(25, player.tb.Value)
        Assert.Equal(25, player.videoProgress.Value)
        Assert.Equal("00:46:34", player.lblDuration.Text)
    End Sub

    <Fact>
    Public Sub TickAtTheEndClosesTheVideo()
        ' Ten frames of 1 ms last 0.01 seconds, so after the 20 ms sleep CurrentPosition is capped
        ' at Duration and the next tick finds the end.
        OpenVideo(player, MakeAvi(1000, 10))
        Threading.Thread.Sleep(20)

        Raise(player.lblTimer, "OnTick", EventArgs.Empty)

        Assert.Null(VideoOf(player))
        Assert.False(player.lblTimer.Enabled)
        Assert.Equal("<<<--- SELECT ANOTHER FILE TO PLAY? --->>>", player.txtPlaying.Text)
        Assert.True(player.mnuOpen.Enabled)
    End Sub

    <Fact>
    Public Sub VolumeAndBalanceBarsSetTheAudio()
        ' Scrolling the audio bars before any file is open must not throw.
        Raise(player.tbVolume, "OnScroll", EventArgs.Empty)
        Raise(player.tbBalance, "OnScroll", EventArgs.Empty)
        OpenVideo(player, clip)

        player.tbVolume.Value = -2500
        Raise(player.tbVolume, "OnScroll", EventArgs.Empty)
        player.tbBalance.Value = 1200
        Raise(player.tbBalance, "OnScroll", EventArgs.Empty)

        ' The bar values reach the video's Audio unchanged.
        Assert.Equal(-2500, VideoOf(player).Audio.Volume)
        Assert.Equal(1200, VideoOf(player).Audio.Balance)
    End Sub

    <Fact>
    Public Sub FullScreenDisablesFileInfoAndNormalViewBringsItBack()
        ' Full screen with no video open leaves Normal checked.
        player.mnuFullscreen.PerformClick()
        Assert.True(player.mnuNormal.Checked)
        OpenVideo(player, clip)

        ' In full screen, File Info is disabled on both menus and Normal becomes available on the
        ' context menu.
        player.mnuFullscreen.PerformClick()
        Assert.True(VideoOf(player).Fullscreen)
        Assert.False(player.mnuFileInfo.Enabled)
        Assert.False(player.cmFileInfo.Enabled)
        Assert.True(player.cmNormal.Enabled)

        player.cmNormal.PerformClick()
        Assert.False(VideoOf(player).Fullscreen)
        Assert.True(player.mnuFileInfo.Enabled)
        Assert.False(player.mnuNormal.Enabled)

        ' A video closed in full screen leaves Normal to bring the menus back.
        player.mnuFullscreen.PerformClick()
        player.mnuCloseVideo.PerformClick()
        player.mnuNormal.PerformClick()
        Assert.True(player.mnuFileInfo.Enabled)
    End Sub

    <Fact>
    Public Sub CloseVideoResetsTheWindow()
        OpenVideo(player, clip)

        player.mnuCloseVideo.PerformClick()

        Assert.Null(VideoOf(player))
        Assert.Equal("<<<--- SELECT ANOTHER FILE TO PLAY? --->>>", player.txtPlaying.Text)
        Assert.Equal("00:00:00", player.lblTime.Text)
        Assert.True(player.mnuOpen.Enabled)
        Assert.False(player.tb.Enabled)

        ' Playback commands and a second close with no video open must not throw and must not
        ' bring a video back.
        player.mnuPlay.PerformClick()
        player.mnuPause.PerformClick()
        player.mnuStop.PerformClick()
        player.cmCloseVideo.PerformClick()
        Assert.Null(VideoOf(player))
    End Sub

    <Fact>
    Public Sub FileInfoShowsThePlayingFile()
        OpenVideo(player, clip)

        player.mnuFileInfo.PerformClick()
        ' OpenForm pumps messages and returns the newest open frmFileInfo.
        Dim info = OpenForm(Of frmFileInfo)()

        ' The title uses the bare file name and the name box the full path, and 320 is the frame
        ' width MakeAvi writes.
        Assert.Equal("File Info - clip.avi", info.Text)
        Assert.Equal(clip, info.txtName.Text)
        Assert.Equal("AVI FILE", info.txtExtension.Text)
        Assert.Equal("010 MB", info.txtFileSize.Text)
        Assert.Equal("1:2:5", info.txtLength.Text)
        Assert.Equal("320", info.txtFrameWidth.Text)
        ' Button1 closes and disposes the info window.
        info.Button1.PerformClick()
        Assert.True(info.IsDisposed)
    End Sub

    <Fact>
    Public Sub FileInfoWhilePausedAsksForPlay()
        OpenVideo(player, clip)
        player.mnuPause.PerformClick()

        ' Answer returns the modal window the click opened, after accepting it.
        Dim message = Answer(AddressOf player.mnuFileInfo.PerformClick)

        ' The message text is sought among the private string fields of the returned window.
        Assert.Contains("Video is either 'Stopped of Paused'. Press Play", message.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Select(Function(f) TryCast(f.GetValue(message), String)))
        ' No file info window opens while the video is paused.
        Assert.Null(OpenForm(Of frmFileInfo)())
    End Sub

    <Fact>
    Public Sub AboutShowsTheNameAndCloses()
        player.mnuAbout.PerformClick()
        Dim about = OpenForm(Of About)()

        Assert.Equal("Dad's AVI Player", about.labelName.Text)
        ' The Close button disposes the About window.
        about.buttonClose.PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

End Class
