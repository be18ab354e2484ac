''' <summary>
''' Steps a progress bar and status label through four staged messages by chaining timers. Each tick
''' shows its stage, enables the next timer and disables the one before it, so the bar moves through
''' 20, 40, 60 and 80 in order.
''' </summary>
Public Class convert

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ProgressBar1.Value = 20
        Label1.Text = "Generating Source"
        Timer2.Enabled = True
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Timer1 stays enabled until this point, so stopping it here keeps a later tick from
        ' resetting the bar to 20.
        Timer1.Enabled = False
        ProgressBar1.Value = 40
        Label1.Text = "Copying your files"
        Timer3.Enabled = True
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Timer2.Enabled = False
        ProgressBar1.Value = 60
        Label1.Text = "Copying your Icon"
        Timer4.Enabled = True
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer3.Enabled = False
        ProgressBar1.Value = 80
        Label1.Text = "Compiling And Signing APK" & vbCrLf & "It may take Some Longer time, wait..."
        ' Disabling itself ends the chain, leaving the bar at 80 with this message showing.
        Timer4.Enabled = False

    End Sub

    Private Sub convert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancel.Click
        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
