''' <summary>
''' Fourth page of the installer preview, between page 3 and page 5. It opens inside
''' installPreviewMain and uses the shared inner-page header. Back and Next give the neighbour page
''' its parent before showing it, then close this page.
''' </summary>
Public Class installPreview4

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        installPreviewMain.pageHeader(Me, btnAbout, PictureBox1, Label1, Label2)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        installPreviewMain.Close()
    End Sub

    Private Sub btnAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtras.Click
        installPreview3.MdiParent = installPreviewMain
        installPreview3.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        installPreview5.MdiParent = installPreviewMain
        installPreview5.Show()
        Me.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Hecho con Dot Theme Creator http://www.theme-maker.example")
    End Sub
End Class
