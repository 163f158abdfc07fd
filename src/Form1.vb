' Plays one video file at a time inside a panel on the form, using the DirectX AudioVideoPlayback
' Video class. Opening a file creates currentVideo, starts it and enables the timer, whose ticks
' drive the progress bar, the seek bar and the remaining-time label. Reaching the end of the
' video, or choosing Close Video, goes through ProperlyDispose, which releases the video and
' resets every control. Each playback and view command is handled once for both its main menu item
' and its context menu item, and the handler sets the checked and enabled states of both copies so
' they match. The menu, volume and balance handlers return early while currentVideo is Nothing.
Imports System.IO
Imports Microsoft.DirectX.AudioVideoPlayback

Public Class Form1
    ''' <summary>
    ''' The open video. It is Nothing before a file is chosen and after ProperlyDispose, and most
    ''' handlers test it before acting.
    ''' </summary>
    Dim currentVideo As Video
    ''' <summary>
    ''' Reassigned from currentVideo.Audio on every volume or balance scroll rather than kept from
    ''' the open step.
    ''' </summary>
    Dim myAudio As Audio
    Dim myVideo As Video
    Dim videoPlaying As Boolean = False
    ''' <summary>
    ''' Path of the last opened file. ProperlyDispose leaves it set, and mnuFileInfo_Click compares
    ''' it to txtPlaying to tell whether the video is playing.
    ''' </summary>
    Dim fName As String = Nothing


    ''' <summary>
    ''' Shows the file dialog and, on OK, loads the chosen file into the panel, fills the time and
    ''' size labels and starts playback. On Cancel it returns before the menu states are touched.
    ''' </summary>
    Private Sub OpenAviFile()
        Dim vidTime As String = Nothing
        Dim pnlVideoHeight As Integer
        Dim pnlVideoWidth As Integer
        lblTime.Text = "00:00:00"
        With ofd
            .InitialDirectory = "F:\movz\"
            .RestoreDirectory = True
        End With
        If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The panel's size is captured before the video is attached and reapplied after Owner
            ' is set, so the panel keeps the size it had before the video was attached.
            pnlVideoHeight = pnlVideo.Height
            pnlVideoWidth = pnlVideo.Width
            currentVideo = New Video(ofd.FileName)
            ' Duration can only be read once currentVideo exists; the string comes back unpadded,
            ' such as "1:2:5".
            vidTime = GetVideoTime(vidTime)
            txtPlaying.Visible = True
            txtPlaying.Text = ""
            txtPlaying.Text = ofd.FileName
            lblTime.Text = vidTime
            fName = ofd.FileName
            ' Reads fName, so fName has to be assigned just before this call.
            GetFileLength()
            currentVideo.Owner = pnlVideo
            pnlVideo.Height = pnlVideoHeight
            pnlVideo.Width = pnlVideoWidth
            videoProgress.Value = 0
            currentVideo.Play()
            currentVideo.ShowCursor()
            ' Starts the ticks that move the progress bars and count down the remaining time.
            lblTimer.Enabled = True
            videoPlaying = True
        Else
            Exit Sub
        End If

        'make buttons enabled and unchecked
        mnuPlay.Checked = True
        ' Play is left checked and disabled while Pause and Stop become available, the same states
        ' mnuPlay_Click sets.
        cmPlay.Checked = True
        mnuPlay.Enabled = False
        cmPlay.Enabled = False
        mnuPause.Enabled = True
        mnuPause.Checked = False
        cmPause.Enabled = True
        cmPause.Checked = False
        mnuStop.Enabled = True
        mnuStop.Checked = False
        cmStop.Enabled = True
        cmStop.Checked = False

    End Sub
    ''' <summary>
    ''' Shared by the menu and context menu items, whose states are always set together. Does
    ''' nothing until a file is opened.
    ''' </summary>
    Private Sub mnuPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlay.Click, cmPlay.Click
        If currentVideo Is Nothing Then Return
        mnuPlay.Checked = True
        cmPlay.Checked = True
        currentVideo.Play()
        lblTimer.Enabled = True
        videoPlaying = True
        currentVideo.ShowCursor()
        videoProgress.Value = videoProgress.Value
        tb.Value = tb.Value
        lblDuration.Text = lblDuration.Text 'can't seem to freeze duration while video paused. it keeps on running

        ' txtPlaying holds the file path only while playing; mnuFileInfo_Click relies on this
        ' match.
        txtPlaying.Text = ""
        txtPlaying.Text = fName
        mnuPlay.Enabled = False
        cmPlay.Enabled = False
        mnuPause.Enabled = True
        mnuPause.Checked = False
        cmPause.Enabled = True
        cmPause.Checked = False
        mnuStop.Enabled = True
        mnuStop.Checked = False
        cmStop.Enabled = True
        cmStop.Checked = False
        ' The seek bar is re-enabled here because Stop disables it.
        tb.Enabled = True
    End Sub

    Private Sub mnuPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPause.Click, cmPause.Click
        If currentVideo Is Nothing Then Return
        mnuPause.Checked = True
        cmPause.Checked = True
        ' Pausing stops the timer, so the progress bars and labels keep their last values until
        ' Play restarts it.
        currentVideo.Pause()
        lblTimer.Enabled = False
        videoPlaying = False

        'freeze values
        lblTime.Text = lblTime.Text
        videoProgress.Value = videoProgress.Value
        tb.Value = tb.Value
        lblDuration.Text = lblDuration.Text 'can't seem to freeze duration though? it keeps on running

        txtPlaying.Text = ""
        ' Replacing the path with this banner is what makes mnuFileInfo_Click refuse while paused.
        txtPlaying.Text = "<<<--- YOUR VIDEO HAS JUST BEEN PAUSED --->>>"
        mnuPlay.Enabled = True
        mnuPlay.Checked = False
        cmPlay.Enabled = True
        cmPlay.Checked = False
        mnuPause.Enabled = False
        cmPause.Enabled = False
        mnuStop.Enabled = True
        mnuStop.Checked = False
        cmStop.Enabled = True
        cmStop.Checked = False

    End Sub

    Private Sub mnuStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStop.Click, cmStop.Click
        If currentVideo Is Nothing Then Return
        mnuStop.Checked = True
        cmStop.Checked = True
        ' The video stays loaded after Stop, so Play can start it again; only ProperlyDispose
        ' releases it.
        currentVideo.Stop()
        lblTimer.Enabled = False
        videoPlaying = False

        txtPlaying.Text = ""
        lblTime.Text = "00:00:00"
        lblDuration.Text = "00:00:00"
        videoProgress.Value = 0
        tb.Value = 0
        lblLength.Text = "000 MB"
        txtPlaying.Text = "<<<--- YOUR VIDEO HAS BEEN STOPPED --->>>"

        mnuPlay.Enabled = True
        mnuPlay.Checked = False
        cmPlay.Enabled = True
        cmPlay.Checked = False
        mnuPause.Enabled = True
        mnuPause.Checked = False
        cmPause.Enabled = True
        cmPause.Checked = False
        mnuStop.Enabled = False
        cmStop.Enabled = False
        ' Seeking stays off until Play re-enables it.
        tb.Enabled = False
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        mnuOpen.Checked = True
        OpenAviFile()
        ' A cancelled dialog leaves currentVideo Nothing, so Open stays available and the seek bar off.
        tb.Enabled = currentVideo IsNot Nothing
        ' Once a video is loaded, Open is disabled until ProperlyDispose re-enables it, so only
        ' one video is open at a time.
        mnuOpen.Checked = tb.Enabled
        mnuOpen.Enabled = Not tb.Enabled
    End Sub
    ''' <summary>
    ''' Sets the start state: normal view selected, counters zeroed and the seek bar disabled until
    ''' a file is opened.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set sreen display to normal
        mnuNormal.Checked = True
        cmNormal.Checked = True
        txtPlaying.Visible = True
        lblTime.Text = "00:00:00"
        lblLength.Text = "000 MB"
        videoProgress.Value = 0
        tb.Value = 0
        lblDuration.Text = "00:00:00"
        txtPlaying.Text = "<<<--- WELCOME TO DAD'S AVI PLAYER --->>>"

        mnuFullscreen.Checked = False
        cmFullscreen.Checked = False

        mnuFullscreen.Enabled = True
        cmFullscreen.Enabled = True
        mnuNormal.Enabled = False
        cmNormal.Enabled = False

        tb.Enabled = False

    End Sub

    Private Sub mnuNormal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNormal.Click, cmNormal.Click
        ' With no video loaded, only the menu states change.
        If currentVideo IsNot Nothing Then currentVideo.Fullscreen = False
        mnuNormal.Checked = True
        cmNormal.Checked = True

        mnuFullscreen.Checked = False
        cmFullscreen.Checked = False

        mnuFullscreen.Enabled = True
        cmFullscreen.Enabled = True
        mnuNormal.Enabled = False
        cmNormal.Enabled = False
        ' File info is unavailable in fullscreen and comes back here.
        mnuFileInfo.Enabled = True
        cmFileInfo.Enabled = True
    End Sub

    Private Sub mnuFullscreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFullscreen.Click, cmFullscreen.Click
        If currentVideo Is Nothing Then Return
        mnuFullscreen.Checked = True
        cmFullscreen.Checked = True

        mnuNormal.Checked = False
        cmNormal.Checked = False

        ' Fullscreen follows the checked state set just above, so it is True here.
        currentVideo.Fullscreen = mnuFullscreen.Checked
        mnuFullscreen.Enabled = False
        cmFullscreen.Enabled = False
        mnuNormal.Enabled = True
        cmNormal.Enabled = True
        cmFileInfo.Enabled = False
        mnuFileInfo.Enabled = False

    End Sub

    Private Sub mnuCloseVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloseVideo.Click, cmCloseVideo.Click
        ' Also resets the menus, the counters and the timer, not only the video.
        ProperlyDispose()
    End Sub
    Private Sub mnuOpen_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.MouseEnter
        mnuOpen.Image = My.Resources.door_open
    End Sub
    Private Sub mnuOpen_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpen.MouseLeave
        mnuOpen.Image = My.Resources.door
    End Sub

    ''' <summary>
    ''' The exit icon swaps images the other way round from Open: the open door shows when the
    ''' pointer leaves.
    ''' </summary>
    Private Sub mnuExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.MouseEnter
        mnuExit.Image = My.Resources.door
    End Sub
    Private Sub mnuExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.MouseLeave
        mnuExit.Image = My.Resources.door_open
    End Sub
    ''' <summary>
    ''' Splits currentVideo.Duration in seconds into hours, minutes and seconds, each truncated by
    ''' Int. 3725 s gives h = 1, m = Int(125 / 60) = 2 and s = 3725 - 62 * 60 = 5, returned as
    ''' "1:2:5" with no zero padding.
    ''' </summary>
    Private Function GetVideoTime(ByVal vidTime As String) As String
        Dim h As Integer = 0
        Dim m As Integer = 0
        Dim s As Integer = 0


        h = Int(currentVideo.Duration / 3600)
        m = Int((currentVideo.Duration - Int((currentVideo.Duration / 3600)) * 3600) / 60)
        s = Int((currentVideo.Duration) - Int((currentVideo.Duration / 60)) * 60)
        vidTime = h.ToString & ":" & m.ToString & ":" & s.ToString
        Return vidTime
    End Function

    ''' <summary>
    ''' Runs only while lblTimer is enabled, which OpenAviFile and mnuPlay_Click do; Pause, Stop,
    ''' the seek bar and ProperlyDispose turn it off.
    ''' </summary>
    Private Sub lblTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTimer.Tick
        Dim currTime As Integer
        Dim total As Integer


        ' Position and length are scaled to whole milliseconds and the bars get a percentage: at
        ' 30 s of a 120 s video, 30000 * 100 / 120000 = 25.
        currTime = Convert.ToInt32((currentVideo.CurrentPosition * 1000))
        total = Convert.ToInt32((currentVideo.Duration * 1000))
        ' A zero duration skips the bar update, avoiding a division by zero.
        If total > 0 Then
            tb.Value = Convert.ToInt32(((currTime * 100) / total))
            videoProgress.Value = Convert.ToInt32(((currTime * 100) / total))
        End If

        ' Remaining time as hh:mm:ss, each part truncated: 125.6 s left gives Int(125.6 / 60) = 2
        ' and Int(5.6) = 5, so "00:02:05".
        lblDuration.Text = Format(Int((currentVideo.Duration - currentVideo.CurrentPosition) / 3600), "00") & ":" & _
                           Format(Int((currentVideo.Duration - currentVideo.CurrentPosition) / 60) Mod 60, "00") & ":" & _
                           Format(Int((currentVideo.Duration - currentVideo.CurrentPosition) Mod 60), "00")
        ' At the end the video is stopped and then released, and ProperlyDispose also disables
        ' this timer, so no later tick reads the disposed video.
        If currentVideo.CurrentPosition >= currentVideo.Duration Then 'video playback will stop, set to 0 or on the blink position
            currentVideo.Stop() 'had to put this in or wouldn't seem to work
            ProperlyDispose()
        End If

    End Sub

    ''' <summary>
    ''' Passes the slider value straight to the video's audio volume; does nothing with no video
    ''' loaded.
    ''' </summary>
    Private Sub tbvolume_scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbVolume.Scroll
        If currentVideo Is Nothing Then Return
        myAudio = currentVideo.Audio
        myAudio.Volume = tbVolume.Value
    End Sub

    ''' <summary>
    ''' Passes the slider value straight to the audio balance, in the same way as the volume slider.
    ''' </summary>
    Private Sub tbbalance_scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbBalance.Scroll
        If currentVideo Is Nothing Then Return
        myAudio = currentVideo.Audio
        myAudio.Balance = tbBalance.Value
    End Sub
    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        ' A new About window opens on each click.
        Dim aboutForm As New About
        aboutForm.Show()
    End Sub

    ''' <summary>
    ''' Reads the size on disk of the file named by fName for the size label, so fName must already
    ''' be set.
    ''' </summary>
    Private Sub GetFileLength()
        Dim file As FileInfo = New FileInfo(fName)
        Dim fileSize As Long

        fileSize = file.Length
        ' Int truncates and "000" pads to at least three digits: 10,485,760 bytes gives "010 MB",
        ' 734,003,200 bytes gives "700 MB".
        lblLength.Text = Format(Int(fileSize / 1048576), "000") & " MB" 'returns the size in MB with at least 3 digits

    End Sub

    ''' <summary>
    ''' Releases the video and returns every control to the no-file state: counters zeroed, Open and
    ''' the playback commands enabled, and the seek bar and timer off. Called from Close Video and
    ''' from the timer when playback reaches the end.
    ''' </summary>
    Private Sub ProperlyDispose()
        If currentVideo IsNot Nothing Then currentVideo.Dispose()
        currentVideo = Nothing
        videoPlaying = False
        videoProgress.Value = 0
        tb.Value = 0

        lblTime.Text = "00:00:00"
        lblDuration.Text = "00:00:00"
        lblLength.Text = "000 MB"


        txtPlaying.Text = ""
        txtPlaying.Text = "<<<--- SELECT ANOTHER FILE TO PLAY? --->>>"
        mnuOpen.Checked = False
        mnuOpen.Enabled = True
        mnuPlay.Checked = False
        mnuPlay.Enabled = True
        cmPlay.Checked = False
        cmPlay.Enabled = True
        mnuPause.Checked = False
        mnuPause.Enabled = True
        cmPause.Checked = False
        cmPause.Enabled = True
        mnuStop.Checked = False
        mnuStop.Enabled = True
        cmStop.Checked = False
        cmStop.Enabled = True
        tb.Enabled = False
        lblTimer.Enabled = False
    End Sub

    ''' <summary>
    ''' Fills a new frmFileInfo from the file on disk and from the current labels, so it reports the
    ''' size and length that were captured when the file was opened.
    ''' </summary>
    Private Sub mnuFileInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFileInfo.Click, cmFileInfo.Click
        Dim fileInfoForm As New frmFileInfo

        ' txtPlaying equals fName only while playing, since Pause, Stop and ProperlyDispose
        ' replace it with a banner; any other text makes this return.
        If Trim(txtPlaying.Text) <> Trim(fName) Then 'added trim to be sure remove all unwanted spaces
            MessageBox.Show("Video is either 'Stopped of Paused'. Press Play")
            Exit Sub
        End If
        Dim file As FileInfo = New FileInfo(fName)
        fileInfoForm.Text = fileInfoForm.Text & file.Name

        fileInfoForm.txtName.Text = fName
        fileInfoForm.txtExtension.Text = System.IO.Path.GetExtension(fName)

        fileInfoForm.txtCreated.Text = file.CreationTime
        fileInfoForm.txtModified.Text = file.LastWriteTime

        fileInfoForm.txtFileSize.Text = lblLength.Text
        fileInfoForm.txtLength.Text = lblTime.Text
        ' Reading currentVideo here depends on the check above, because the text matches fName
        ' only while a video is loaded.
        fileInfoForm.txtFrameWidth.Text = currentVideo.DefaultSize.Width

        fileInfoForm.Show()

    End Sub

    ''' <summary>
    ''' Steps the opacity from 0.9 down to 0.1 in nine steps 50 ms apart, about 450 ms in all,
    ''' refreshing each step so the change shows, then disposes the form.
    ''' </summary>
    Private Sub FadeOut()
        For i As Int32 = 90 To 10 Step -10 '<- means decrement
            Me.Opacity = i / 100
            Refresh()
            System.Threading.Thread.Sleep(50)
        Next
        Dispose()
    End Sub

    ''' <summary>
    ''' Runs both for the Exit item and when the form is closing. The answer "No" opens the
    ''' ScreenSaverTest form; any other answer fades the form out.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click, Me.FormClosing

        Dim result As String = InputBox("Did you reactivate the screen saver ? Type Yes or No", _
                                             "Is ScreenSaver Active?", "No")
        If result = "No" Then
            Dim screenSaverForm As New ScreenSaverTest
            screenSaverForm.Show()
        Else
            FadeOut()
        End If


    End Sub

    ''' <summary>
    ''' Seeks to the slider's percentage of the duration. At 40 with a 120 s video, per = 0.4, tot =
    ''' 120000 and frame = 48, so playback moves to 48 s. The video stays paused from tb_MouseDown
    ''' until Play is chosen.
    ''' </summary>
    Private Sub tb_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb.MouseUp
        ' Nothing is sought while the position is still 0.
        If currentVideo.CurrentPosition <= 0 Then
            Return
        End If
        Dim per As Double
        Dim tot As Integer
        Dim frame As Integer
        per = tb.Value / 100
        tot = Convert.ToInt32((currentVideo.Duration * 1000))
        ' Assigning to an Integer rounds the seconds, so seeks land on whole seconds.
        frame = ((tot * per) / 1000)

        currentVideo.CurrentPosition = frame

    End Sub

    ''' <summary>
    ''' Pauses in the same way as mnuPause_Click, stopping the timer so it cannot move the slider
    ''' while the slider is being dragged. The seek bar is enabled only while a video is loaded.
    ''' </summary>
    Private Sub tb_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tb.MouseDown

        currentVideo.Pause()

        mnuPause.Checked = True
        cmPause.Checked = True
        lblTimer.Enabled = False
        videoPlaying = False

        'freeze values
        lblTime.Text = lblTime.Text
        videoProgress.Value = videoProgress.Value
        tb.Value = tb.Value
        lblDuration.Text = lblDuration.Text ' can't seem to freeze duration though, just shows time passed  on clock

        txtPlaying.Text = ""
        txtPlaying.Text = "<<<--- YOUR VIDEO HAS JUST BEEN PAUSED --->>>"
        mnuPlay.Enabled = True
        mnuPlay.Checked = False
        cmPlay.Enabled = True
        cmPlay.Checked = False
        mnuPause.Enabled = False
        cmPause.Enabled = False
        mnuStop.Enabled = True
        mnuStop.Checked = False
        cmStop.Enabled = True
        cmStop.Checked = False
    End Sub

    ''' <summary>
    ''' Switches the item's label between the two texts and opens a new ScreenSaverTest form on
    ''' every click.
    ''' </summary>
    Private Sub mnuDeActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeActivate.Click
        If Trim(mnuDeActivate.Text) = Trim("DeActivate ScreenSaver") Then
            mnuDeActivate.Text = "ReActivate ScreenSaver"
        Else
            mnuDeActivate.Text = "DeActivate ScreenSaver"
        End If
        Dim screenSaverForm As New ScreenSaverTest
        screenSaverForm.Show()


    End Sub
End Class
