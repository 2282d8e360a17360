''' <summary>
''' Shows one simulated step of a theme installer preview as a child window of installPreviewMain.
''' On load, it sets the About button's visibility and the header image from settings held on the
''' main form. A timer then walks contador through ten fake destination paths, raising the progress
''' bar 10 points per tick. At step 10 it opens installpreview6 and closes itself.
''' </summary>
Public Class installPreview5
    ''' <summary>
    ''' Starts at 1 so the first tick shows step 1; it is raised after every tick.
    ''' </summary>
    Public contador As Integer = 1

    Private Sub installPreview5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'selecciono el formulario padre del MDI
        Me.MdiParent = installPreviewMain
        'Siempre en 0,0
        Me.Location = New Point(0, 0)
        'El boton About solo aparece si se ha activado el isseo
        If (main.issiFeature = True) Then
            btnAbout.Visible = True
        Else
            btnAbout.Visible = False
        End If
        ' The banner is used only when its path box has text and the feature is on; otherwise the
        ' innoImage2 box is tried, and if both are empty the PictureBox keeps its design-time
        ' image.
        If (main.issiBannerBox.Text <> "" And main.issiFeature = True) Then
            ' Stretches the picture over the whole header and hides the title labels so the banner
            ' replaces them.
            PictureBox1.Size = New System.Drawing.Size(501, 55)
            PictureBox1.Location = New Point(0, 0)
            Label1.Visible = False
            Label2.Visible = False
            Try
                ' A missing or unreadable file is caught and reported, and the form stays open
                ' without the image.
                PictureBox1.Image = Image.FromFile(main.issiBanner.FileName)
            Catch
                MsgBox("Error al importar imagen superior", MsgBoxStyle.Exclamation, "Error de importación")
            End Try
        ElseIf (main.innoImage2Box.Text <> "") Then
            Try
                PictureBox1.Image = Image.FromFile(main.innoImage2.FileName)
            Catch
                MsgBox("Error al importar imagen superior", MsgBoxStyle.Exclamation, "Error de importación")
            End Try
        End If
    End Sub
   
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Progress equals contador times 10; for example, the fourth tick shows the extra folder
        ' at 40.
        Select Case contador
            Case 1
                installFiles.Text = "C:\Windows\Resources\Themes\theme\cursor"
                ProgressBar1.Value = 10
            Case 2
                installFiles.Text = "C:\Windows\Resources\Themes\theme\sounds"
                ProgressBar1.Value = 20
            Case 3
                installFiles.Text = "C:\Windows\Resources\Themes\theme\screensaver"
                ProgressBar1.Value = 30
            Case 4
                installFiles.Text = "C:\Windows\Resources\Themes\theme\extra"
                ProgressBar1.Value = 40
            Case 5
                installFiles.Text = "C:\Windows\Resources\Themes\theme\ContextMenu"
                ProgressBar1.Value = 50
            Case 6
                installFiles.Text = "C:\Windows\Resources\Themes\theme\wallpaper"
                ProgressBar1.Value = 60
            Case 7
                installFiles.Text = "C:\Windows\Resources\Themes\theme\Logon"
                ProgressBar1.Value = 70
            Case 8
                installFiles.Text = "C:\Windows\Resources\Themes\theme\"
                ProgressBar1.Value = 80
            Case 9
                installFiles.Text = "C:\Archivos de programa\themes"
                ProgressBar1.Value = 90
            Case 10
                installFiles.Text = "C:\users\profile\desktop"
                ProgressBar1.Value = 100
                'Carga el modo miniapplet
                installpreview6.Show()
                ' The next preview step opens before this form closes.
                Me.Close()
        End Select
        ' Runs after the Select, so past 10 no case matches and nothing changes.
        contador = contador + 1
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closing the MDI parent ends the whole preview, including this child.
        installPreviewMain.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Hecho con Dot Theme Creator http://www.themes-maker.example")
    End Sub
End Class
