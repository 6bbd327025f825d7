''' <summary>
''' On load, reads the language file, builds the tone tables, then shows AFCH as its MDI child;
''' About opens AFabout modally.
''' </summary>
Public Class A
    Private Sub A_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        G_LangLoad.LangLoad()
        SC_CTCSS.CTCSS_INIT3()
        AFCH.MdiParent = Me
        AFCH.Show()
    End Sub

    Private Sub MenuAbout_Click(sender As Object, e As EventArgs) Handles MenuAbout.Click
        AFabout.ShowDialog()
    End Sub
End Class
