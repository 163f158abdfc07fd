''' <summary>
''' Displays file details that are filled in before the form loads, closes at once if no name was
''' set, and fades out before closing when Button1 is clicked.
''' </summary>
Public Class frmFileInfo

    Dim f As Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call FadeOut()

    End Sub

    Private Sub frmFileInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty name means there is nothing to show.
        If txtName.Text = "" Then
            Me.Close()
        End If
        If txtExtension.Text = ".avi" Then
            txtExtension.Text = "AVI FILE"
        End If
    End Sub


    Private Sub FadeOut()
        'Hide transitions
        For intTransX As Integer = 90 To 10 Step -10
            ' Opacity steps from 0.9 down to 0.1 in nine steps, for about 0.45 seconds in total.
            Me.Opacity = intTransX / 100
            ' Sleep blocks the UI thread, so each opacity step must be repainted here.
            Me.Refresh()
            System.Threading.Thread.Sleep(50)
        Next intTransX
        Me.Close()
    End Sub

End Class
