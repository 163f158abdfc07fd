''' <summary>
''' Shows the program's name and closes itself when its Close button is clicked.
''' </summary>
Public Class About

    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonClose.Click
        Me.Close()
    End Sub

End Class
