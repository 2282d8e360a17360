Public Class installPreview4

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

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
