''' <summary>
''' Shows a see-through splash form by keying out background colors, then opens html2apk from a
''' timer.
''' </summary>
Public Class splashscreen1

    Private Sub Splashscreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Show()
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent

        Timer1.Start()

        'Make Transparent
        Dim bg As Bitmap = Me.BackgroundImage
        ' Both pixel coordinates must fall inside the background image.
        bg.MakeTransparent(bg.GetPixel(100, 100))
        Me.TransparencyKey = bg.GetPixel(2, 2)

    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        html2apk.Show()
    End Sub
End Class
