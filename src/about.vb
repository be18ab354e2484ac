''' <summary>
''' Shows a window that closes itself when its OK button is clicked.
''' </summary>
Public Class about

    Private Sub ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ok.Click
        Me.Close()
    End Sub
End Class
