' Stand-in for Managed DirectX's AudioVideoPlayback.Audio: it keeps the volume and balance it is
' given, and plays no sound.
Public Class Audio

    Public Property Volume As Integer

    Public Property Balance As Integer

End Class
