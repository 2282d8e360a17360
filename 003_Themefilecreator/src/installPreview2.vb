''' <summary>
''' License page of the installer preview, reached only when main.innoLicenceBox names a license
''' file. The constructor places it inside installPreviewMain, and Load lays out the shared header
''' and fills licenceText from main.innoLicence. Back returns to the welcome page. Next opens the
''' installer options page when chkInstallerOptions is ticked, and otherwise opens page 3 with its
''' parent set before Show.
''' </summary>
Public Class installPreview2

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        installPreviewMain.pageHeader(Me, btnAbout, PictureBox1, Label1, Label2)

        'Load license file
        Try
            licenceText.LoadFile(main.innoLicence.FileName)
        Catch
            MsgBox("Error al importar archivo de licencia", MsgBoxStyle.Exclamation, "Error de importación")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        installPreviewMain.Close()
    End Sub

    Private Sub btnAtras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAtras.Click
        installPreview1.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If main.chkInstallerOptions.Checked = True Then
            installPreview25.Show()
        Else
            installPreview3.MdiParent = installPreviewMain
            installPreview3.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Hecho con Dot Theme Creator http://www.theme-maker.example")
    End Sub
End Class
