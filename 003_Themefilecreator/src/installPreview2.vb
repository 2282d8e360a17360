Public Class installPreview2

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(0, 0)
        'to hide about button
        If main.issiFeature Then
            btnAbout.Visible = True
        Else
            btnAbout.Visible = False
        End If

        'Load Header image on install screen
        If main.issiBannerBox.Text <> "" And main.issiFeature Then
            PictureBox1.Size = New System.Drawing.Size(501, 55)
            PictureBox1.Location = New Point(0, 0)

            Label1.Visible = False
            Label2.Visible = False
            Try
                PictureBox1.Image = Image.FromFile(main.issiBanner.FileName)
            Catch
                MsgBox("Error al importar imagen superior", MsgBoxStyle.Exclamation, "Error de importación")
            End Try
        ElseIf main.innoImage2Box.Text <> "" Then
            Try
                PictureBox1.Image = Image.FromFile(main.innoImage2.FileName)
            Catch
                MsgBox("Error al importar imagen superior", MsgBoxStyle.Exclamation, "Error de importación")
            End Try
        End If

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
