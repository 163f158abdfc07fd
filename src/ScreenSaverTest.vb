''' <summary>
''' Test form that reads and changes the system screen saver's active flag and timeout through the
''' ScreenSaver helper, and can periodically stop a running screen saver. The constructor records
''' the original active flag and timeout, and both the Restore button and form closing write them
''' back. Every button handler ends with UpdateSettingsValues, so the labels show what the system
''' reports rather than what was requested. A System.Threading.Timer drives KillTimer_Elapsed on a
''' worker thread, which reaches the UI only through SetText's marshalling. The Start/Stop button
''' arms and disarms that timer and locks the period and timeout inputs while it runs.
''' </summary>
Public Class ScreenSaverTest

    Private Delegate Sub SetTextCallback(ByVal [text] As String)

    Private killTimer As System.Threading.Timer
    ''' <summary>
    ''' Flipped between RUNNING (1) and STOPPED (0) on every tick and shown as text, so the label
    ''' changes on each tick.
    ''' </summary>
    Private killState As Integer = RUNNING
    ''' <summary>
    ''' Milliseconds; it is read only when the Start button arms the timer, so edits take effect on
    ''' the next start.
    ''' </summary>
    Private killPeriod As Integer = 8000
    Private timerState As Integer = STOPPED
    Private ssIsActive As Boolean = False
    Private ssTimeout As Integer = 5
    Private ssSaveTimeout As Integer = 0
    ''' <summary>
    ''' Whatever window is in the foreground while the constructor runs; ticks compare against it.
    ''' </summary>
    Private hThisWnd As System.IntPtr = System.IntPtr.Zero

    Private Const STOPPED As Integer = 0
    Private Const RUNNING As Integer = 1
    Private Const [FALSE] As Integer = 0
    Private Const [TRUE] As Integer = 1

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        ' Create a timer that invokes KillTimer_Elapsed every killPeriod
        ' milliseconds; it starts disabled.
        killTimer = New System.Threading.Timer(AddressOf KillTimer_Elapsed, Nothing, System.Threading.Timeout.Infinite, killPeriod)

        hThisWnd = ScreenSaver.GetForegroundWindow()

        ' These snapshots are taken once and never refreshed, so Restore and closing always return
        ' to the settings from startup.
        ssIsActive = ScreenSaver.GetScreenSaverActive()
        ssSaveTimeout = ScreenSaver.GetScreenSaverTimeout()
        UpdateSettingsValues()

    End Sub 'New

    Private Sub buttonActivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonActivate.Click

        ' Toggles based on the live system flag, not the saved snapshot.
        ScreenSaver.SetScreenSaverActive(If(ScreenSaver.GetScreenSaverActive(), [FALSE], [TRUE]))
        UpdateSettingsValues()
    End Sub

    Private Sub UpdateSettingsValues()
        valueScreenSaverActive.Text = ScreenSaver.GetScreenSaverActive().ToString()
        valueScreensaverTimeout.Text = ScreenSaver.GetScreenSaverTimeout().ToString()
        buttonActivate.Text = If(ScreenSaver.GetScreenSaverActive(), "Deactivate", "Activate")

    End Sub


    Private Sub buttonUpdateTimeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonUpdateTimeout.Click
        ' Sends the value last picked in entryScreensaverTimeout, or 5 if it was never changed.
        ScreenSaver.SetScreenSaverTimeout(ssTimeout)
        UpdateSettingsValues()

    End Sub

    Private Sub buttonRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRefresh.Click
        UpdateSettingsValues()

    End Sub

    Private Sub buttonRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonRestore.Click
        ScreenSaver.SetScreenSaverActive(If(ssIsActive, [TRUE], [FALSE]))
        ScreenSaver.SetScreenSaverTimeout(ssSaveTimeout)
        UpdateSettingsValues()


    End Sub

    Private Sub entryScreensaverTimeout_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entryScreensaverTimeout.ValueChanged
        ssTimeout = System.Convert.ToInt32(Me.entryScreensaverTimeout.Value)

    End Sub


    Private Sub entryKillPeriod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entryKillPeriod.ValueChanged
        ' Converts seconds to milliseconds, e.g. 10 becomes 10000.
        killPeriod = System.Convert.ToInt32(Me.entryKillPeriod.Value) * 1000

    End Sub



    ''' <summary>
    ''' Runs on a thread-pool thread, so UI access must go through SetText.
    ''' </summary>
    Private Sub KillTimer_Elapsed(ByVal state As Object)

        ' Invoked on a separate thread.
        killState = If(killState = RUNNING, STOPPED, RUNNING)
        SetText(killState.ToString())

        If ScreenSaver.GetScreenSaverActive() Then
            If ScreenSaver.GetScreenSaverRunning() Then
                ' The screen saver is killed only when another window holds the foreground, not
                ' the one captured at construction.
                If ScreenSaver.GetForegroundWindow() <> hThisWnd Then
                    ScreenSaver.KillScreenSaver()
                End If

            Else
                ' Reached when the flag is on but no screen saver is running; the flag is written
                ' again.
                ScreenSaver.SetScreenSaverActive([TRUE])
            End If

        End If
    End Sub

    ''' <summary>
    ''' When called from a worker thread, it re-invokes itself through Me.Invoke; that call blocks
    ''' until the UI thread has set the label.
    ''' </summary>
    Private Sub SetText(ByVal [text] As String)
        ' InvokeRequired required compares the thread ID of the
        ' calling thread to the thread ID of the creating thread.
        ' If these threads are different, it returns true.
        If Me.valueKillState.InvokeRequired Then
            Dim d As New SetTextCallback(AddressOf SetText)
            Me.Invoke(d, New Object() {[text]})
        Else
            Me.valueKillState.Text = [text]
        End If
    End Sub


    Private Sub ScreenSaverTest_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Puts back the startup settings before disposing the timer, so closing the form leaves
        ' the system as it was found.
        ScreenSaver.SetScreenSaverActive(If(ssIsActive, [TRUE], [FALSE]))
        ScreenSaver.SetScreenSaverTimeout(ssSaveTimeout)
        killTimer.Dispose()

    End Sub


    Private Sub buttonStartStopTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonStartStopTimer.Click
        timerState = If(timerState = RUNNING, STOPPED, RUNNING)

        If timerState = RUNNING Then
            ' A due time of 0 fires the first tick at once, then repeats every killPeriod ms.
            killTimer.Change(0, killPeriod)
            entryKillPeriod.Enabled = False
            entryScreensaverTimeout.Enabled = False
            buttonStartStopTimer.Text = "Stop Timer"
        Else
            ' An infinite due time stops further ticks without disposing the timer, so it can be
            ' restarted.
            killTimer.Change(System.Threading.Timeout.Infinite, killPeriod)
            entryKillPeriod.Enabled = True
            entryScreensaverTimeout.Enabled = True
            buttonStartStopTimer.Text = "Start Timer"
        End If

    End Sub

    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        Me.Close()
    End Sub
End Class
