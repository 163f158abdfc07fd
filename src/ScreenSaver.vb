''' <summary>
''' Reads and writes the screen saver settings through user32, and closes a running screen saver.
''' </summary>
Public Class ScreenSaver

    Private Const SPI_GETSCREENSAVETIMEOUT As Integer = 14
    Private Const SPI_SETSCREENSAVETIMEOUT As Integer = 15
    Private Const SPI_GETSCREENSAVEACTIVE As Integer = 16
    Private Const SPI_SETSCREENSAVEACTIVE As Integer = 17
    Private Const SPI_GETSCREENSAVERRUNNING As Integer = 114
    Private Const SPIF_SENDWININICHANGE As Integer = 2
    Private Const WM_CLOSE As Integer = &H10

    Private Declare Function SystemParametersInfo Lib "user32" Alias "SystemParametersInfoA" (ByVal uAction As Integer, ByVal uParam As Integer, ByRef lpvParam As Integer, ByVal fuWinIni As Integer) As Boolean
    Private Declare Function PostMessage Lib "user32" Alias "PostMessageA" (ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Boolean
    Public Declare Function GetForegroundWindow Lib "user32" () As IntPtr

    ''' <summary>Reads one value through a SPI_GET... action.</summary>
    Private Shared Function GetValue(ByVal action As Integer) As Integer
        Dim value As Integer = 0
        SystemParametersInfo(action, 0, value, 0)
        Return value
    End Function

    Public Shared Function GetScreenSaverActive() As Boolean
        Return GetValue(SPI_GETSCREENSAVEACTIVE) <> 0
    End Function

    Public Shared Sub SetScreenSaverActive(ByVal Active As Integer)
        SystemParametersInfo(SPI_SETSCREENSAVEACTIVE, Active, 0, SPIF_SENDWININICHANGE)
    End Sub

    ''' <summary>Seconds of idle time before the screen saver starts.</summary>
    Public Shared Function GetScreenSaverTimeout() As Integer
        Return GetValue(SPI_GETSCREENSAVETIMEOUT)
    End Function

    Public Shared Sub SetScreenSaverTimeout(ByVal Value As Integer)
        SystemParametersInfo(SPI_SETSCREENSAVETIMEOUT, Value, 0, SPIF_SENDWININICHANGE)
    End Sub

    Public Shared Function GetScreenSaverRunning() As Boolean
        Return GetValue(SPI_GETSCREENSAVERRUNNING) <> 0
    End Function

    ''' <summary>While the screen saver runs, its window is the foreground one.</summary>
    Public Shared Sub KillScreenSaver()
        PostMessage(GetForegroundWindow(), WM_CLOSE, IntPtr.Zero, IntPtr.Zero)
    End Sub

End Class
