Public Class installPreview1

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        'to hide about button
        If main.issiFeature Then
            btnAbout.Visible = True
        Else
            btnAbout.Visible = False
        End If

        'Load welcome image: the ISSI one covers the whole page, the Inno Setup one the left side
        If main.issiWelcomeBox.Text <> "" And main.issiFeature Then
            PictureBox1.Size = New System.Drawing.Size(499, 314)
            Label1.Visible = False
            Label2.Visible = False
            Try
                PictureBox1.Image = Image.FromFile(main.issiWelcome.FileName)
            Catch
                MsgBox("Error al importar imagen de bienvenida", MsgBoxStyle.Exclamation, "Error de importación")
            End Try
        ElseIf main.innoImageBox.Text <> "" Then
            Try
                PictureBox1.Image = Image.FromFile(main.innoImage.FileName)
            Catch
                MsgBox("Error al importar imagen de bienvenida", MsgBoxStyle.Exclamation, "Error de importación")
            End Try
        End If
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
