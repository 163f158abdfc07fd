Imports Xunit
Imports DadsAVIPlayer

''' <summary>
''' Each test starts with an X screen saver timeout of 300 seconds set through xset, and Dispose
''' closes every form and puts xset back to its defaults.
''' </summary>
Public Class ScreenSaverTests
    Implements IDisposable

    Private ReadOnly player As Form1 = StartPlayer()

    Public Sub New()
        Xset("s 300")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
        Xset("s default")
    End Sub

    Private Function OpenScreenSaverWindow() As ScreenSaverTest
        ' Clicking DeActivate opens the screen saver window, and OpenForm pumps messages and
        ' returns the newest one.
        player.mnuDeActivate.PerformClick()
        Return OpenForm(Of ScreenSaverTest)()
    End Function

    <Fact>
    Public Sub DeActivateTogglesItsTextAndShowsTheLiveSettings()
        Dim window = OpenScreenSaverWindow()

        Assert.Equal("ReActivate ScreenSaver", player.mnuDeActivate.Text)
        Assert.Equal("True", window.valueScreenSaverActive.Text)
        Assert.Equal("300", window.valueScreensaverTimeout.Text)
        Assert.Equal("Deactivate", window.buttonActivate.Text)

        ' A second click flips the menu text back.
        player.mnuDeActivate.PerformClick()
        Assert.Equal("DeActivate ScreenSaver", player.mnuDeActivate.Text)
    End Sub

    <Fact>
    Public Sub SettingsButtonsWriteRefreshAndRestore()
        Dim window = OpenScreenSaverWindow()

        ' X reports deactivation as a timeout of 0.
        window.buttonActivate.PerformClick()
        Assert.Equal("False", window.valueScreenSaverActive.Text)
        Assert.Equal("Activate", window.buttonActivate.Text)
        Assert.Contains("timeout:  0 ", Xset("q"))

        ' The timeout entry is found by name, searching nested containers.
        CType(window.Controls.Find("entryScreensaverTimeout", True)(0), NumericUpDown).Value = 120
        window.buttonUpdateTimeout.PerformClick()
        ' Reactivating after the update brings in the new 120-second timeout.
        window.buttonActivate.PerformClick()
        Assert.Equal("True", window.valueScreenSaverActive.Text)
        Assert.Equal("120", window.valueScreensaverTimeout.Text)

        ' A change made outside the window shows only after Refresh.
        Xset("s 200")
        window.buttonRefresh.PerformClick()
        Assert.Equal("200", window.valueScreensaverTimeout.Text)

        ' Restore writes back the 300 seconds read when the window opened, both on screen and in
        ' X.
        window.buttonRestore.PerformClick()
        Assert.Equal("300", window.valueScreensaverTimeout.Text)
        Assert.Contains("timeout:  300 ", Xset("q"))
    End Sub

    <Fact>
    Public Sub CloseRestoresTheSettingsReadWhenOpened()
        Dim window = OpenScreenSaverWindow()
        window.buttonActivate.PerformClick()
        CType(window.Controls.Find("entryKillPeriod", True)(0), NumericUpDown).Value = 1
        window.buttonStartStopTimer.PerformClick()
        ' The kill timer has to tick at least once before the window is closed.
        Assert.True(WaitFor(Function() window.valueKillState.Text = "1"))

        window.buttonClose.PerformClick()
        Dim killState = GetType(ScreenSaverTest).GetField("killState", Hidden)
        ' The private kill state is sampled at close, and WaitFor returning True within 2.5
        ' seconds would mean the timer still changes it.
        Dim stateAtClose = killState.GetValue(window)

        Assert.False(WaitFor(Function() Not stateAtClose.Equals(killState.GetValue(window)), 2.5), "the kill timer still ticks")
        Assert.True(window.IsDisposed)
        ' Closing restores the timeout even though the screen saver was deactivated.
        Assert.Contains("timeout:  300 ", Xset("q"))
    End Sub

    <Fact>
    Public Sub KillTimerClosesARunningScreenSaver()
        Dim window = OpenScreenSaverWindow()
        Dim period = CType(window.Controls.Find("entryKillPeriod", True)(0), NumericUpDown)
        period.Value = 1
        ' xset starts the screen saver now, so the kill timer has one to close.
        Xset("s activate")
        Assert.True(ScreenSaver.GetScreenSaverRunning())

        window.buttonStartStopTimer.PerformClick()
        Assert.False(period.Enabled)
        Assert.Equal("Stop Timer", window.buttonStartStopTimer.Text)
        Assert.True(WaitFor(Function() window.valueKillState.Text = "1"))
        ' One tick of the kill timer has closed the running screen saver.
        Assert.False(ScreenSaver.GetScreenSaverRunning())

        window.buttonStartStopTimer.PerformClick()
        Assert.True(period.Enabled)
        Assert.Equal("Start Timer", window.buttonStartStopTimer.Text)
    End Sub

    <Fact>
    Public Sub ExitAnsweredNoOpensTheScreenSaverWindow()
        ' Only the exact reply No keeps the player open and opens the screen saver window.
        Answer(AddressOf player.mnuExit.PerformClick, "No")

        Assert.NotNull(OpenForm(Of ScreenSaverTest)())
        Assert.False(player.IsDisposed)
    End Sub

    <Fact>
    Public Sub ExitWithAnyOtherReplyFadesOutAndEnds()
        ' Lower-case no counts as any other reply, so the player is disposed and no screen saver
        ' window appears.
        Answer(AddressOf player.mnuExit.PerformClick, "no")

        Assert.Null(OpenForm(Of ScreenSaverTest)())
        Assert.True(player.IsDisposed)
    End Sub

End Class
