''' <summary>
''' Fills in one page of a wizard-style preview shown as an MDI child of installPreviewMain, reading
''' its settings from the main form. On load it picks a default folder name from the chosen OS and
''' shows either an issi banner or an inno image in the header. Back and Next close this page after
''' showing the neighbouring page, and Cancel closes the whole parent.
''' </summary>
Public Class installPreview3

    Private Sub installPreview3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.MdiParent = installPreviewMain
        Me.Location = New Point(0, 0)
        'to hide about button
        If main.issiFeature Then
            btnAbout.Visible = True
        Else
            btnAbout.Visible = False
        End If

        Dim myFolder As String

        ' Index 1 gives the Vista name and 2 the Seven name; any other index, including -1 when
        ' nothing is selected, falls back to the XP name.
        If main.comboOS.SelectedIndex = 1 Then
            myFolder = "Windows Vista Theme"
        ElseIf main.comboOS.SelectedIndex = 2 Then
            myFolder = "Windows Seven Theme"
        Else
            myFolder = "Windows XP Theme"
        End If
        folderName.Text = myFolder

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
        ' Checks run in this order, so installer options win over a licence when both apply.
        If main.chkInstallerOptions.Checked = True Then
            installPreview25.Show()
            Me.Close()
        ElseIf main.innoLicenceBox.Text <> "" Then
            installPreview2.Show()
            Me.Close()
        Else
            installPreview1.Show()
            Me.Close()
        End If
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Only an empty box is rejected; a name of spaces passes.
        If folderName.Text = "" Then
            MsgBox("Debe proporcionar un nombre de carpeta.", , "Error")
            Exit Sub
        End If
        installPreview4.Show()
        Me.Close()
    End Sub

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        MsgBox("Hecho con Dot Theme Creator http://www.theme-maker.example")
    End Sub
End Class
