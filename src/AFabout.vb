Public Class AFabout

    Private Sub AFabout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ErrorImage is Nothing, so a missing icon file leaves the picture blank.
        PictureBox1.ImageLocation = Application.StartupPath & "\Quaravio.ico"
        Me.Text = "B63S"
        LB1.Text = "B63S"
        LB2.Text = "Version : V1.0"
        LB3.Text = "DATE: 18/05/2007"
        LB4.Text = "CopyRight (C): Quaravio"
    End Sub

End Class
