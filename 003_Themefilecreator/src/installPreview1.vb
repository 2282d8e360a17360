Public Class installPreview1

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        installPreviewMain.pageSide(Me, btnAbout, PictureBox1, Label1, Label2, main.issiWelcomeBox, main.issiWelcome, "de bienvenida")
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        installPreviewMain.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Next goes to the license page when a license file is chosen, then to the installer
        ' options, else straight to the Start Menu folder page.
        If main.innoLicenceBox.Text <> "" Then
            installPreview2.Show()
        ElseIf main.chkInstallerOptions.Checked = True Then
            installPreview25.Show()
        Else
            ' Pages 3 and 5 set their parent on Load; it is given before Show so that they open
            ' inside the preview window, as the other pages do from their constructor.
            installPreview3.MdiParent = installPreviewMain
            installPreview3.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Hecho con Dot Theme Creator http://www.theme-maker.example")
    End Sub
End Class
