Public Class installPreview6

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        installPreviewMain.pageSide(Me, btnAbout, PictureBox1, Label1, Label2, main.issiFinishBox, main.issiFinish, "de finalización")
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        ' The last page: closing the parent ends the preview.
        installPreviewMain.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Hecho con Dot Theme Creator http://www.theme-maker.example")
    End Sub
End Class
