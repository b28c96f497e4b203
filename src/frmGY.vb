''' <summary>
''' Dialog whose one handler closes it when btnGB is clicked.
''' </summary>
Public Class frmGY

    Private Sub btnGB_Click(sender As Object, e As EventArgs) Handles btnGB.Click
        Close()
    End Sub
End Class
