Public Class installPreview6

    Public Sub New()
        InitializeComponent()
        ' The page joins the preview window before it is first shown, so it opens inside it.
        Me.MdiParent = installPreviewMain
    End Sub

    Private Sub installPreview6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(0, 0)
        'to hide about button
        If main.issiFeature Then
            btnAbout.Visible = True
        Else
            btnAbout.Visible = False
        End If

        'Load finish image: the ISSI one covers the whole page, the Inno Setup one the left side
        If main.issiFinishBox.Text <> "" And main.issiFeature Then
            PictureBox1.Size = New System.Drawing.Size(499, 314)
            Label1.Visible = False
            Label2.Visible = False
            Try
                PictureBox1.Image = Image.FromFile(main.issiFinish.FileName)
            Catch
                MsgBox("Error al importar imagen de finalización", MsgBoxStyle.Exclamation, "Error de importación")
            End Try
        ElseIf main.innoImageBox.Text <> "" Then
            Try
                PictureBox1.Image = Image.FromFile(main.innoImage.FileName)
            Catch
                MsgBox("Error al importar imagen de finalización", MsgBoxStyle.Exclamation, "Error de importación")
            End Try
        End If
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        ' The last page: closing the parent ends the preview.
        installPreviewMain.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Hecho con Dot Theme Creator http://www.theme-maker.example")
    End Sub
End Class
