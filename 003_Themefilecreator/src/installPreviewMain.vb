Public Class installPreviewMain

    Private Sub installPreviewMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'El asistente empieza siempre en la página de bienvenida
        installPreview1.Show()
    End Sub

    ''' <summary>
    ''' The top of an inner page, as installPreview3 and installPreview5 set theirs: the about
    ''' button only with the ISSI options, and the ISSI banner over the whole header or else Inno
    ''' Setup's small image.
    ''' </summary>
    Friend Shared Sub pageHeader(ByVal page As Form, ByVal btnAbout As Button, ByVal header As PictureBox, ByVal Label1 As Label, ByVal Label2 As Label)
        page.Location = New Point(0, 0)
        btnAbout.Visible = main.issiFeature
        If main.issiBannerBox.Text <> "" And main.issiFeature Then
            header.Size = New System.Drawing.Size(501, 55)
            header.Location = New Point(0, 0)
            Label1.Visible = False
            Label2.Visible = False
            loadImage(header, main.issiBanner.FileName, "superior")
        ElseIf main.innoImage2Box.Text <> "" Then
            loadImage(header, main.innoImage2.FileName, "superior")
        End If
    End Sub

    ''' <summary>
    ''' The welcome and finish pages: the ISSI picture covers the whole page, else Inno Setup's
    ''' large image fills the left side.
    ''' </summary>
    Friend Shared Sub pageSide(ByVal page As Form, ByVal btnAbout As Button, ByVal side As PictureBox, ByVal Label1 As Label, ByVal Label2 As Label, ByVal issiBox As TextBox, ByVal issiImage As FileDialog, ByVal what As String)
        page.Location = New Point(0, 0)
        btnAbout.Visible = main.issiFeature
        If issiBox.Text <> "" And main.issiFeature Then
            side.Size = New System.Drawing.Size(499, 314)
            Label1.Visible = False
            Label2.Visible = False
            loadImage(side, issiImage.FileName, what)
        ElseIf main.innoImageBox.Text <> "" Then
            loadImage(side, main.innoImage.FileName, what)
        End If
    End Sub

    Private Shared Sub loadImage(ByVal box As PictureBox, ByVal file As String, ByVal what As String)
        Try
            box.Image = Image.FromFile(file)
        Catch
            MsgBox("Error al importar imagen " & what, MsgBoxStyle.Exclamation, "Error de importación")
        End Try
    End Sub
End Class
