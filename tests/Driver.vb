Imports System.IO
Imports System.Reflection
Imports System.Text
Imports Microsoft.DirectX.AudioVideoPlayback
Imports Microsoft.VisualBasic.ApplicationServices
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's windows as a user does, on the test's own thread.</summary>
Friend Module Driver

    Friend Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Builds the main form as My.Application does at start, and shows it.</summary>
    Friend Function StartPlayer() As Global.DadsAVIPlayer.Form1
        Dim app As New Global.DadsAVIPlayer.My.MyApplication()
        GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        Dim player = CType(GetType(WindowsFormsApplicationBase).GetProperty("MainForm", Hidden).GetValue(app, Nothing), Global.DadsAVIPlayer.Form1)
        player.Show()
        Application.DoEvents()
        Return player
    End Function

    ''' <summary>Runs action; the modal window it opens gets reply typed in, if any, and is accepted or cancelled.</summary>
    Friend Function Answer(ByVal action As Action, Optional ByVal reply As String = Nothing, Optional ByVal accept As Boolean = True) As Form
        Dim dialog As Form = Nothing
        Dim poll As New Timer With {.Interval = 50}
        AddHandler poll.Tick, Sub()
                                  dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                  If dialog Is Nothing Then Return
                                  poll.Stop()
                                  If reply IsNot Nothing Then dialog.ActiveControl.Text = reply
                                  Call If(accept, dialog.AcceptButton, dialog.CancelButton).PerformClick()
                              End Sub
        poll.Start()
        action()
        poll.Dispose()
        Return dialog
    End Function

    Friend Function OpenForm(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>Opens file through File > Open and its dialog.</summary>
    Friend Sub OpenVideo(ByVal player As Global.DadsAVIPlayer.Form1, ByVal file As String)
        Answer(AddressOf player.mnuOpen.PerformClick, file)
    End Sub

    Friend Function VideoOf(ByVal player As Global.DadsAVIPlayer.Form1) As Video
        Return CType(GetType(Global.DadsAVIPlayer.Form1).GetField("currentVideo", Hidden).GetValue(player), Video)
    End Function

    ''' <summary>Raises an event the way the control does, through its On... method.</summary>
    Friend Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As EventArgs)
        target.GetType().GetMethod(method, Hidden).Invoke(target, New Object() {args})
    End Sub

    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Double = 10) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return condition()
    End Function

    Friend Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub

    ''' <summary>Runs xset on the test display and returns what it prints.</summary>
    Friend Function Xset(ByVal arguments As String) As String
        Dim info As New ProcessStartInfo("xset", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using run = Process.Start(info)
            Dim output = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>Writes an AVI file whose main header holds the given frame time and count, and a frame width of 320.</summary>
    Friend Function MakeAvi(ByVal microSecondsPerFrame As Integer, ByVal frames As Integer, Optional ByVal size As Long = 0) As String
        Dim folder = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(folder)
        Dim file = Path.Combine(folder, "clip.avi")
        Using w As New BinaryWriter(IO.File.Create(file))
            w.Write(Encoding.ASCII.GetBytes("RIFF")) : w.Write(0) : w.Write(Encoding.ASCII.GetBytes("AVI LIST")) : w.Write(0)
            w.Write(Encoding.ASCII.GetBytes("hdrlavih")) : w.Write(56) : w.Write(microSecondsPerFrame) : w.Write(New Byte(11) {})
            w.Write(frames) : w.Write(New Byte(11) {}) : w.Write(320) : w.Write(New Byte(19) {})
            w.BaseStream.SetLength(Math.Max(size, w.BaseStream.Length))
        End Using
        Return file
    End Function

End Module
