Public Class issidemo
    ''' <summary>
    ''' The example to show, set by main's links before ShowDialog: 0 general information,
    ''' 1 music, 2 splash, 3 small banner, 4 web page.
    ''' </summary>
    Public toShow As Integer

    Private Sub issidemo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case toShow
            Case 0
                Label1.Text = "ISSI amplía el instalador de Inno Setup con imágenes completas, música, splash, banner y página web."
            Case 1
                Label1.Text = "Música: el instalador reproduce un archivo WAV mientras está abierto."
            Case 2
                Label1.Text = "Splash: una imagen que aparece antes de que se abra el instalador."
            Case 3
                Label1.Text = "Banner pequeño: una imagen que cubre la cabecera de cada página del instalador."
            Case 4
                Label1.Text = "Página web: un botón del instalador que abre la web del autor."
        End Select
    End Sub
End Class
