Public Class installPreviewMain

    Private Sub installPreviewMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'El asistente empieza siempre en la página de bienvenida
        installPreview1.Show()
    End Sub
End Class
