' Event handlers for the main form, which builds desktop-theme packages from the paths and choices
' the user enters. Browse buttons copy a dialog's result into a text box, and the matching X
' buttons clear both the box and the dialog. comboOS turns target-specific controls on or off.
' themebuttonreload checks that an OS and a theme name are set, then regenerates both scripts
' through dotTheme and innoScript, and it enables createFile only when both return "ok"; any tab
' change disables createFile again, so the scripts must be rebuilt before output is made.
' createFile writes the .theme (and, for the installer route, the .iss) into the Temp folder, then
' either launches the program at innoPath or calls folderCopy or makeZip. The colour swatches set
' the shared colorTheme string and the TransBar position, and the logon image passes through a
' size check and, if it is too big, JPEG re-encoding that fills logonSevenPath.
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions

Partial Public Class main

    Private Sub innoSaveButton_Click(sender As System.Object, e As System.EventArgs) Handles innoSaveButton.Click
        ' Picking an installer output folder also checks innoRadio, so the output mode follows the
        ' most recently chosen target; on Cancel the box and the radio are left untouched.
        If innoSetupFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
            innoRadio.Checked = True
            innoSetupBox.Text = innoSetupFile.SelectedPath
        End If
    End Sub

    Private Sub innoLicenceButton_Click(sender As System.Object, e As System.EventArgs) Handles innoLicenceButton.Click
        ' Filter and Title are set again on every click, before ShowDialog; the box changes only
        ' on OK, so cancelling keeps the earlier licence path.
        innoLicence.Filter = "Licencia|*.rtf"
        innoLicence.Title = "Buscar Archivo de licencia"
        If innoLicence.ShowDialog() = Windows.Forms.DialogResult.OK Then
            innoLicenceBox.Text = innoLicence.FileName
        End If
    End Sub

    Private Sub innoImageButton_Click(sender As System.Object, e As System.EventArgs) Handles innoImageButton.Click
        ' Only .bmp files are offered for both installer images; the chosen path is stored as-is
        ' in innoImageBox for the script builder to read.
        innoImage.Filter = "Archivo BMP|*.bmp"
        innoImage.Title = "Buscar Archivo de imagen"
        If innoImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
            innoImageBox.Text = innoImage.FileName
        End If
    End Sub

    Private Sub innoImage2Button_Click(sender As System.Object, e As System.EventArgs) Handles innoImage2Button.Click
        innoImage2.Filter = "Archivo BMP|*.bmp"
        innoImage2.Title = "Buscar Archivo de imagen"
        If innoImage2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            innoImage2Box.Text = innoImage2.FileName
        End If
    End Sub

    Private Sub innoIcoButton_Click(sender As System.Object, e As System.EventArgs) Handles innoIcoButton.Click
        ' The installer icon is restricted to .ico files through the filter; nothing checks the
        ' file's content here.
        innoIco.Filter = "Icono|*.ico"
        innoIco.Title = "Buscar Archivo de icono"
        If innoIco.ShowDialog() = Windows.Forms.DialogResult.OK Then
            innoIcoBox.Text = innoIco.FileName
        End If
    End Sub

    Private Sub savebuttonZIP_Click(sender As System.Object, e As System.EventArgs) Handles savebuttonZIP.Click
        SaveFileZIP.Filter = "Archivo ZIP|*.zip"
        SaveFileZIP.Title = "Guardar Archivo ZIP"
        If SaveFileZIP.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' As with the folder and installer pickers, choosing a ZIP target also selects
            ' zipRadio, so createFile takes the makeZip branch.
            zipRadio.Checked = True
            saveboxzip.Text = SaveFileZIP.FileName
        End If
    End Sub

    Private Sub saveButtonFolder_Click(sender As System.Object, e As System.EventArgs) Handles saveButtonFolder.Click
        If saveFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' folderRadio is checked on OK so createFile calls folderCopy with this SelectedPath.
            folderRadio.Checked = True
            saveboxfolder.Text = saveFolder.SelectedPath
        End If
    End Sub

    Private Sub outputX1_Click(sender As System.Object, e As System.EventArgs) Handles outputX1.Click
        ' Only the text and the dialog's remembered name are reset; the output radio keeps its
        ' current selection.
        saveboxzip.Text = ""
        SaveFileZIP.FileName = ""
    End Sub

    Private Sub outputX2_Click(sender As System.Object, e As System.EventArgs) Handles outputX2.Click
        saveboxfolder.Text = ""
        saveFolder.SelectedPath = ""
    End Sub

    Private Sub outputX3_Click(sender As System.Object, e As System.EventArgs) Handles outputX3.Click
        ' Clearing SelectedPath as well as the box means the folder dialog opens without a
        ' preselected folder next time.
        innoSetupBox.Text = ""
        innoSetupFile.SelectedPath = ""
    End Sub

    Private Sub outputX4_Click(sender As System.Object, e As System.EventArgs) Handles outputX4.Click
        innoLicenceBox.Text = ""
        innoLicence.FileName = ""
    End Sub

    Private Sub outputX5_Click(sender As System.Object, e As System.EventArgs) Handles outputX5.Click
        innoImageBox.Text = ""
        innoImage.FileName = ""
    End Sub

    Private Sub outputX6_Click(sender As System.Object, e As System.EventArgs) Handles outputX6.Click
        innoImage2Box.Text = ""
        innoImage2.FileName = ""
    End Sub

    Private Sub outputX7_Click(sender As System.Object, e As System.EventArgs) Handles outputX7.Click
        innoIcoBox.Text = ""
        innoIco.FileName = ""
    End Sub

    Private Sub themeboxname_KeyPress(ByVal sender As Object, _
                           ByVal e As KeyPressEventArgs) Handles themeboxname.KeyPress
        ' Each keystroke is tested alone: one ASCII letter or digit, backspace, or a space passes;
        ' anything else sets Handled so the character never reaches the box. The name later
        ' becomes part of file names in Temp, which is why punctuation is filtered here.
        If Regex.IsMatch(e.KeyChar, "^[A-Za-z0-9]$") Or (e.KeyChar = vbBack) Or (e.KeyChar = " ") Then
            ' Caracter válido. No realizar ninguna acción.
        Else
            ' Caracter no válido. Ignorar.
            e.Handled = True
        End If
    End Sub

    Private Sub createFile_Click(sender As System.Object, e As System.EventArgs) Handles createFile.Click
        Try
            ' The theme text is written to <Temp>/<name>.theme, overwriting any earlier file
            ' (append is False) and using Encoding.Default; any exception shows a message and ends
            ' the handler, so no installer, copy or zip step runs without the .theme.
            Using writetheme As StreamWriter = New StreamWriter(Environment.GetEnvironmentVariable("Temp") + "/" + themeboxname.Text + ".theme", False, System.Text.Encoding.Default)
                writetheme.Write(themebox1.Text)
                writetheme.Close()
            End Using
        Catch
            MsgBox("Error al tratar de crear el archivo del tema", MsgBoxStyle.Critical, "Error al crear el .theme")
            Exit Sub
        End Try

        ' The installer route is tested first; when no output radio is checked, only the .theme is
        ' written and no further message appears.
        If innoRadio.Checked Then
            ' si es inno setup
            Try
                ' The .iss goes to the same Temp folder under the same base name, which is the
                ' path the launch arguments below point at.
                Using writeiss As StreamWriter = New StreamWriter(Environment.GetEnvironmentVariable("Temp") + "/" + themeboxname.Text + ".iss", False, System.Text.Encoding.Default)
                    writeiss.Write(innobox.Text)
                    writeiss.Close()
                End Using
            Catch
                MsgBox("Error al tratar de crear el archivo del instalador", MsgBoxStyle.Critical, "Error en crear iss")
                Exit Sub
            End Try
            'todo ok
            Try
                Dim inno As New System.Diagnostics.Process()
                inno.StartInfo.FileName = innoPath
                ' The result is /cc "<Temp>\<name>.iss", with the path in quotes so spaces in Temp
                ' or in the theme name stay one argument; the backslash here and the slash used
                ' for writing name the same file on Windows.
                inno.StartInfo.Arguments = "/cc """ + Environment.GetEnvironmentVariable("Temp") + "\" + themeboxname.Text + ".iss"""
                ' Start returns once the process is launched and does not wait for it, so no
                ' completion message follows this branch; the Catch covers only a failed launch,
                ' such as a missing innoPath.
                inno.Start()
            Catch
                MsgBox("Error al ejecutar comando en inno Setup, reinstale  inno setup.", MsgBoxStyle.Critical, "Error al llamar Inno Setup")
            End Try
        Else
            If folderRadio.Checked Then
                ' crear carpeta
                createFile.Enabled = False
                folderCopy(saveFolder.SelectedPath)
                createFile.Enabled = True
                MsgBox("La copia de archivos ha finalizado", MsgBoxStyle.Information, "Copia Finalizada")
            ElseIf zipRadio.Checked Then
                ' crear zip
                createFile.Enabled = False
                ' makeZip receives the dialog's FileName, the same value shown in saveboxzip; the
                ' button is held disabled while it runs.
                makeZip(SaveFileZIP.FileName)
                createFile.Enabled = True
                MsgBox("La compresión de los archivos ha finalizado", MsgBoxStyle.Information, "Compresión finalizada")
            End If
        End If


    End Sub


    ''' <summary>
    ''' Maps an integer 0 to 40 to a fixed two-character string from the table below, for example 16
    ''' gives "6B" and 40 gives "D9". Any other value, negative or above 40, falls through to the
    ''' last branch and returns "1A", the same as 0. No return type is declared, so callers receive
    ''' an Object holding the string.
    ''' </summary>
    Private Function transparencyValue(ByVal Tvalue As Integer)
        If Tvalue = 0 Then
            Return "1A"
        ElseIf Tvalue = 1 Then
            Return "1F"
        ElseIf Tvalue = 2 Then
            Return "24"
        ElseIf Tvalue = 3 Then
            Return "29"
        ElseIf Tvalue = 4 Then
            Return "2E"
        ElseIf Tvalue = 5 Then
            Return "33"
        ElseIf Tvalue = 6 Then
            Return "38"
        ElseIf Tvalue = 7 Then
            Return "3D"
        ElseIf Tvalue = 8 Then
            Return "42"
        ElseIf Tvalue = 9 Then
            Return "47"
        ElseIf Tvalue = 10 Then
            Return "4D"
        ElseIf Tvalue = 11 Then
            Return "52"
        ElseIf Tvalue = 12 Then
            Return "57"
        ElseIf Tvalue = 13 Then
            Return "5C"
        ElseIf Tvalue = 14 Then
            Return "61"
        ElseIf Tvalue = 15 Then
            Return "66"
        ElseIf Tvalue = 16 Then
            Return "6B"
        ElseIf Tvalue = 17 Then
            Return "6E"
        ElseIf Tvalue = 18 Then
            Return "73"
        ElseIf Tvalue = 19 Then
            Return "78"
        ElseIf Tvalue = 20 Then
            Return "7D"
        ElseIf Tvalue = 21 Then
            Return "82"
        ElseIf Tvalue = 22 Then
            Return "85"
        ElseIf Tvalue = 23 Then
            Return "8A"
        ElseIf Tvalue = 24 Then
            Return "8F"
        ElseIf Tvalue = 25 Then
            Return "94"
        ElseIf Tvalue = 26 Then
            Return "99"
        ElseIf Tvalue = 27 Then
            Return "9E"
        ElseIf Tvalue = 28 Then
            Return "A1"
        ElseIf Tvalue = 29 Then
            Return "A6"
        ElseIf Tvalue = 30 Then
            Return "AB"
        ElseIf Tvalue = 31 Then
            Return "B0"
        ElseIf Tvalue = 32 Then
            Return "B5"
        ElseIf Tvalue = 33 Then
            Return "B8"
        ElseIf Tvalue = 34 Then
            Return "BD"
        ElseIf Tvalue = 35 Then
            Return "C2"
        ElseIf Tvalue = 36 Then
            Return "C7"
        ElseIf Tvalue = 37 Then
            Return "CC"
        ElseIf Tvalue = 38 Then
            Return "D1"
        ElseIf Tvalue = 39 Then
            Return "D4"
        ElseIf Tvalue = 40 Then
            Return "D9"
        Else
            Return "1A"
        End If
       
    End Function

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Any tab change disables createFile, so after edits on another tab the user must press
        ' themebuttonreload to regenerate both scripts before files can be created; the info panel
        ' is hidden at the same time.
        createFile.Enabled = False
        issiPanelInfo.Visible = False
    End Sub

    Private Sub transEnable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles transEnable.CheckedChanged
        ' Only the wording of the two slider end labels changes with transEnable; TransBar's value
        ' is not touched here.
        If transEnable.Checked Then
            lblTransMore.Text = "Más Transparente"
            lblTransLess.Text = "Menos Transparente"
        Else
            lblTransLess.Text = "Más intenso"
            lblTransMore.Text = "Color Menos intenso"
        End If
    End Sub


    'COLORES PREDETERMINADOS
    Private Sub clearColors()
        ' All 16 swatches (0 to 15) go back to Transparent, so after a click exactly one swatch,
        ' the clicked one, carries the highlight colour.
        ColorBox0.BackColor = Color.Transparent
        ColorBox1.BackColor = Color.Transparent
        ColorBox2.BackColor = Color.Transparent
        ColorBox3.BackColor = Color.Transparent
        ColorBox4.BackColor = Color.Transparent
        ColorBox5.BackColor = Color.Transparent
        ColorBox6.BackColor = Color.Transparent
        ColorBox7.BackColor = Color.Transparent
        ColorBox8.BackColor = Color.Transparent
        ColorBox9.BackColor = Color.Transparent
        ColorBox10.BackColor = Color.Transparent
        ColorBox11.BackColor = Color.Transparent
        ColorBox12.BackColor = Color.Transparent
        ColorBox13.BackColor = Color.Transparent
        ColorBox14.BackColor = Color.Transparent
        ColorBox15.BackColor = Color.Transparent
    End Sub
    Private Sub ColorBox0_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox0.Click
        ' Each swatch handler follows the same order: set colorTheme and a preset TransBar
        ' position, then clearColors, then highlight itself; highlighting before clearColors would
        ' have the reset erase it at once.
        colorTheme = "75BAFA"
        TransBar.Value = 16
        clearColors()
        ColorBox0.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox1_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox1.Click
        ' The preset slider position differs per swatch (here 28); setting Value programmatically
        ' moves the slider exactly as if the user had dragged it there.
        colorTheme = "0046AD"
        TransBar.Value = 28
        clearColors()
        ColorBox1.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox2_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox2.Click
        colorTheme = "32CDCD"
        TransBar.Value = 21
        clearColors()
        ColorBox2.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox3_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox3.Click
        colorTheme = "14A600"
        TransBar.Value = 16
        clearColors()
        ColorBox3.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox4_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox4.Click
        colorTheme = "97D937"
        TransBar.Value = 16
        clearColors()
        ColorBox4.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox5_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox5.Click
        ' Swatches 5, 11 and 15 share the lowest preset used here, 12.
        colorTheme = "FADC0E"
        TransBar.Value = 12
        clearColors()
        ColorBox5.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox6_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox6.Click
        colorTheme = "FF9C00"
        TransBar.Value = 21
        clearColors()
        ColorBox6.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox7_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox7.Click
        colorTheme = "CE0F0F"
        TransBar.Value = 29
        clearColors()
        ColorBox7.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox8_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox8.Click
        colorTheme = "FF0099"
        TransBar.Value = 16
        clearColors()
        ColorBox8.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox9_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox9.Click
        colorTheme = "FCC7F8"
        TransBar.Value = 17
        clearColors()
        ColorBox9.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox10_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox10.Click
        colorTheme = "6E3BA1"
        TransBar.Value = 22
        clearColors()
        ColorBox10.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox11_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox11.Click
        colorTheme = "8D5A94"
        TransBar.Value = 12
        clearColors()
        ColorBox11.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox12_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox12.Click
        colorTheme = "98844C"
        TransBar.Value = 16
        clearColors()
        ColorBox12.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox13_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox13.Click
        colorTheme = "4F1B1B"
        TransBar.Value = 28
        clearColors()
        ColorBox13.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox14_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox14.Click
        colorTheme = "555555"
        TransBar.Value = 21
        clearColors()
        ColorBox14.BackColor = Color.CornflowerBlue
    End Sub
    Private Sub ColorBox15_Click(sender As System.Object, e As System.EventArgs) Handles ColorBox15.Click
        ' The last swatch follows the same pattern; colorTheme holds only the most recently
        ' clicked swatch's string.
        colorTheme = "FCFCFC"
        TransBar.Value = 12
        clearColors()
        ColorBox15.BackColor = Color.CornflowerBlue
    End Sub

    Private Sub extrawallpaperButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles extrawallpaperButton.Click
        ' The extra-wallpaper source is a folder, not a file, so only SelectedPath is shown in the
        ' box.
        If extraWallpaperFolder.ShowDialog() = Windows.Forms.DialogResult.OK Then
            extraWallpaperBox.Text = extraWallpaperFolder.SelectedPath
        End If
    End Sub

    Private Sub extraWallpapersX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles extraWallpapersX.Click
        ' Both the box and the dialog's SelectedPath are emptied, leaving no folder selected for
        ' the next build.
        extraWallpaperBox.Text = ""
        extraWallpaperFolder.SelectedPath = ""
    End Sub

    ''' <summary>
    ''' Opens the dialog with its filter and title. On OK the box shows the path, fileName takes the
    ''' file's name and True comes back.
    ''' </summary>
    Private Function pickFile(ByVal dialog As OpenFileDialog, ByVal box As TextBox, ByRef fileName As String, ByVal filter As String, ByVal title As String) As Boolean
        dialog.Filter = filter
        dialog.Title = title
        If dialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            box.Text = dialog.FileName
            ' fileName is ByRef, so the caller's field (msstylesName, icoFileName1 and the like)
            ' is overwritten in place with whatever onlyFileName returns.
            fileName = onlyFileName(dialog.FileName)
            Return True
        End If
        ' On Cancel nothing is written: the box, the dialog and the caller's name all keep their
        ' earlier values.
        Return False
    End Function

    ''' <summary>
    ''' Resets every place pickFile writes to (the box, the dialog's FileName and the ByRef name),
    ''' so later builders see no selection for that slot.
    ''' </summary>
    Private Sub clearFile(ByVal dialog As OpenFileDialog, ByVal box As TextBox, ByRef fileName As String)
        box.Text = ""
        dialog.FileName = ""
        fileName = ""
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The Boolean from pickFile is ignored because nothing else on the form reacts to a new
        ' visual style.
        pickFile(msstyle, msstylesBox, msstylesName, "Estilo visual|*.msstyles", "Buscar Estilo visual")
    End Sub

    Private Sub stylesX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stylesX.Click
        clearFile(msstyle, msstylesBox, msstylesName)
    End Sub

    Private Sub icobutton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icobutton1.Click
        If pickFile(ico1, icoBox1, icoFileName1, "Iconos|*.ico", "Buscar Icono") Then
            ' The preview is refreshed only when pickFile reports OK, by converting the loaded
            ' icon to a bitmap for picturePc.
            picturePc.Image = LoadIconFromFile(ico1.FileName).ToBitmap()
        End If
    End Sub

    Private Sub TX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TX1.Click
        ' TX1 clears the path and the stored name; picturePc keeps whatever image it was showing.
        clearFile(ico1, icoBox1, icoFileName1)
    End Sub

    Private Sub icobutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icobutton2.Click
        If pickFile(ico2, icoBox2, icoFileName2, "Iconos|*.ico", "Buscar Icono") Then
            ' Same pattern as icobutton1, with the second icon slot previewed in pictureDocuments.
            pictureDocuments.Image = LoadIconFromFile(ico2.FileName).ToBitmap()
        End If
    End Sub

    Private Sub TX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TX2.Click
        clearFile(ico2, icoBox2, icoFileName2)
    End Sub

    Private Sub icobutton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icobutton3.Click
        If pickFile(ico3, icoBox3, icoFileName3, "Iconos|*.ico", "Buscar Icono") Then
            ' The third icon slot previews in PictureNetwork; the file name goes to icoFileName3.
            PictureNetwork.Image = LoadIconFromFile(ico3.FileName).ToBitmap()
        End If
    End Sub

    Private Sub TX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TX3.Click
        clearFile(ico3, icoBox3, icoFileName3)
    End Sub

    Private Sub icobutton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icobutton4.Click
        If pickFile(ico4, icoBox4, icoFileName4, "Iconos|*.ico", "Buscar Icono") Then
            ' The fourth icon slot previews in pictureElements.
            pictureElements.Image = LoadIconFromFile(ico4.FileName).ToBitmap()
        End If
    End Sub

    Private Sub TX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TX4.Click
        clearFile(ico4, icoBox4, icoFileName4)
    End Sub

    Private Sub icobutton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles icobutton5.Click
        If pickFile(ico5, icoBox5, icoFileName5, "Iconos|*.ico", "Buscar Icono") Then
            ' The fifth icon slot previews in pictureEmpty.
            pictureEmpty.Image = LoadIconFromFile(ico5.FileName).ToBitmap()
        End If
    End Sub

    Private Sub TX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TX5.Click
        clearFile(ico5, icoBox5, icoFileName5)
    End Sub

    Private Sub wall1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles wall1.Click
        ' The filter accepts jpg, jpeg, bmp and png; the chosen name lands in wallpaperName
        ' through the ByRef parameter.
        pickFile(wallpaper1, wallbox1, wallpaperName, "Imágenes|*.jpg;*.jpeg;*.bmp;*.png", "Buscar Wallpaper")
    End Sub

    Private Sub WX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WX1.Click
        clearFile(wallpaper1, wallbox1, wallpaperName)
    End Sub

    Private Sub comboOS_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboOS.SelectedIndexChanged
        ' Every case assigns the same set of Enabled and Visible properties, so switching between
        ' targets leaves nothing behind from the previous one. SelectedIndex -1 matches no case
        ' and leaves the controls as they were.
        Select Case comboOS.SelectedIndex
            Case 0
                ' WINDOWS XP
                dynamicChk.Enabled = False
                RandomChk.Enabled = False
                timeCmb.Enabled = False
                Label67.Enabled = False
                GroupBox9.Enabled = False
                Label12.Enabled = True
                soundButton1.Enabled = True
                SX1.Enabled = True
                soundbox1.Enabled = True
                ' This target needs two helper executables under the Logon folder next to the
                ' application; if either is missing, the not-available group is shown instead of
                ' the logon options.
                If File.Exists(App_Path() + "Logon\LogonApplicationXP.exe") And File.Exists(App_Path() + "Logon\BmpResEditor.exe") Then
                    GroupLogon.Visible = True
                    GroupLogonXP.Visible = False
                    GroupLogonSeven.Visible = True
                    groupLogonNotAvailable.Visible = False
                Else
                    GroupLogon.Visible = True
                    groupLogonNotAvailable.Visible = True
                    GroupLogonXP.Visible = False
                    GroupLogonSeven.Visible = False
                End If

                RadioWall4.Enabled = False
                RadioWall5.Enabled = False
                ' Options 4 and 5 are disabled for this target, so if one of them was selected the
                ' choice moves to RadioWall1 rather than staying on a disabled option.
                If RadioWall4.Checked Or RadioWall5.Checked Then
                    RadioWall1.Checked = True
                End If
                groupBrand.Visible = False
                soundbox18.Enabled = False
                soundButton18.Enabled = False
                SX18.Enabled = False
                AutoColor.Visible = False
                PanelColor.Enabled = True
                PanelColor.BackColor = Color.Transparent
                GroupTransparency.Enabled = False
            Case 1
                ' WINDOWS VISTA
                dynamicChk.Enabled = False
                RandomChk.Enabled = False
                timeCmb.Enabled = False
                Label67.Enabled = False
                GroupBox9.Enabled = True
                Label12.Enabled = False
                soundButton1.Enabled = False
                SX1.Enabled = False
                soundbox1.Enabled = False
                ' This target checks for one helper executable only; without it the logon section
                ' falls back to the not-available group.
                If File.Exists(App_Path() + "Logon\LogonApplicationVista.exe") Then
                    GroupLogon.Visible = True
                    GroupLogonXP.Visible = False
                    GroupLogonSeven.Visible = True
                    groupLogonNotAvailable.Visible = False
                Else
                    GroupLogon.Visible = True
                    groupLogonNotAvailable.Visible = True
                    GroupLogonXP.Visible = False
                    GroupLogonSeven.Visible = False
                End If

                RadioWall4.Enabled = False
                RadioWall5.Enabled = False
                ' Same fallback as the first case: a selection on a now-disabled wallpaper option
                ' is moved to RadioWall1.
                If RadioWall4.Checked Or RadioWall5.Checked Then
                    RadioWall1.Checked = True
                End If
                groupBrand.Visible = False
                soundbox18.Enabled = False
                soundButton18.Enabled = False
                SX18.Enabled = False
                AutoColor.Visible = False
                PanelColor.Enabled = True
                PanelColor.BackColor = Color.Transparent
                GroupTransparency.Enabled = True
            Case 2
                ' WINDOWS 7
                dynamicChk.Enabled = True
                RandomChk.Enabled = True
                timeCmb.Enabled = True
                Label67.Enabled = True
                GroupBox9.Enabled = True
                Label12.Enabled = False
                soundButton1.Enabled = False
                SX1.Enabled = False
                soundbox1.Enabled = False
                ' When the helper is present, GroupLogonSeven is shown and the XP group stays
                ' hidden.
                If File.Exists(App_Path() + "Logon\LogonApplicationSeven.exe") Then
                    GroupLogon.Visible = True
                    GroupLogonXP.Visible = False
                    GroupLogonSeven.Visible = True
                    groupLogonNotAvailable.Visible = False
                Else
                    GroupLogon.Visible = True
                    groupLogonNotAvailable.Visible = True
                    GroupLogonXP.Visible = False
                    GroupLogonSeven.Visible = False
                End If

                RadioWall4.Enabled = True
                RadioWall5.Enabled = True
                ' Selecting this target always checks RadioWall4, replacing any wallpaper option
                ' the user had picked.
                RadioWall4.Checked = True
                groupBrand.Visible = True
                soundbox18.Enabled = True
                soundButton18.Enabled = True
                SX18.Enabled = True
                AutoColor.Visible = False
                PanelColor.Enabled = True
                PanelColor.BackColor = Color.Transparent
                GroupTransparency.Enabled = True
            Case 3
                ' WINDOWS 8
                dynamicChk.Enabled = True
                RandomChk.Enabled = True
                timeCmb.Enabled = True
                Label67.Enabled = True
                GroupBox9.Enabled = True
                Label12.Enabled = False
                soundButton1.Enabled = False
                SX1.Enabled = False
                soundbox1.Enabled = False
                ' No helper is looked for here; the logon section always shows the not-available
                ' group for this index.
                GroupLogon.Visible = True
                groupLogonNotAvailable.Visible = True
                GroupLogonXP.Visible = False
                GroupLogonSeven.Visible = False
                RadioWall4.Enabled = True
                RadioWall5.Enabled = True
                RadioWall4.Checked = True
                groupBrand.Visible = True
                soundbox18.Enabled = True
                soundButton18.Enabled = True
                SX18.Enabled = True
                AutoColor.Visible = True
                ' PanelColor follows AutoColor.Checked only at the moment the target is switched:
                ' checked means the panel is disabled and highlighted, unchecked means enabled and
                ' transparent.
                If AutoColor.Checked Then
                    PanelColor.Enabled = False
                    PanelColor.BackColor = Color.CornflowerBlue
                Else
                    PanelColor.Enabled = True
                    PanelColor.BackColor = Color.Transparent
                End If

                ' Transparency controls are off for this target, as they are for index 0 and index
                ' 4.
                GroupTransparency.Enabled = False
            Case 4
                ' WINDOWS 8.1
                dynamicChk.Enabled = True
                RandomChk.Enabled = True
                timeCmb.Enabled = True
                Label67.Enabled = True
                GroupBox9.Enabled = True
                Label12.Enabled = False
                soundButton1.Enabled = False
                SX1.Enabled = False
                soundbox1.Enabled = False
                GroupLogon.Visible = True
                groupLogonNotAvailable.Visible = True
                GroupLogonXP.Visible = False
                GroupLogonSeven.Visible = False
                RadioWall4.Enabled = True
                RadioWall5.Enabled = True
                RadioWall4.Checked = True
                groupBrand.Visible = True
                soundbox18.Enabled = True
                soundButton18.Enabled = True
                SX18.Enabled = True
                AutoColor.Visible = True
                ' Identical to the previous case, including the AutoColor-dependent panel state.
                If AutoColor.Checked Then
                    PanelColor.Enabled = False
                    PanelColor.BackColor = Color.CornflowerBlue
                Else
                    PanelColor.Enabled = True
                    PanelColor.BackColor = Color.Transparent
                End If

                GroupTransparency.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Turns timeCmb's SelectedIndex into a fixed numeric string, from "10000" for index 0 up to
    ''' "86400000" for index 15. Any other index, including -1 when nothing is selected, returns
    ''' "900000", the same as index 6. With no declared return type, callers receive an Object.
    ''' </summary>
    Public Function dynamicTime()
        If timeCmb.SelectedIndex = 0 Then
            Return "10000"
        ElseIf timeCmb.SelectedIndex = 1 Then
            Return "30000"
        ElseIf timeCmb.SelectedIndex = 2 Then
            Return "60000"
        ElseIf timeCmb.SelectedIndex = 3 Then
            Return "180000"
        ElseIf timeCmb.SelectedIndex = 4 Then
            Return "300000"
        ElseIf timeCmb.SelectedIndex = 5 Then
            Return "600000"
        ElseIf timeCmb.SelectedIndex = 6 Then
            Return "900000"
        ElseIf timeCmb.SelectedIndex = 7 Then
            Return "1200000"
        ElseIf timeCmb.SelectedIndex = 8 Then
            Return "1800000"
        ElseIf timeCmb.SelectedIndex = 9 Then
            Return "3600000"
        ElseIf timeCmb.SelectedIndex = 10 Then
            Return "7200000"
        ElseIf timeCmb.SelectedIndex = 11 Then
            Return "10800000"
        ElseIf timeCmb.SelectedIndex = 12 Then
            Return "14400000"
        ElseIf timeCmb.SelectedIndex = 13 Then
            Return "21600000"
        ElseIf timeCmb.SelectedIndex = 14 Then
            Return "43200000"
        ElseIf timeCmb.SelectedIndex = 15 Then
            Return "86400000"
        Else
            Return "900000"
        End If
    End Function

    Private Sub CMLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles CMLink.LinkClicked
        ' Process.Start gets a fixed address string, which the shell opens with its default
        ' handler; the three link handlers below work the same way.
        System.Diagnostics.Process.Start("http://themes-blog.example/blog/?p=783")
    End Sub

    Private Sub LogonsLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LogonsLink.LinkClicked
        System.Diagnostics.Process.Start("http://themes-blog.example/blog/?page_id=1257")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start("http://www.theme-maker.example/")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        System.Diagnostics.Process.Start("http://www.jrsoftware.org")
    End Sub

    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Show rather than ShowDialog opens the example window without blocking the main form.
        LogonExampleWindow.Show()
    End Sub

    Private Sub InstallPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InstallPreview.Click
        ' The preview needs a target OS; without one the user is sent back to TabPage1 instead of
        ' the dialog opening.
        If comboOS.SelectedIndex = -1 Then
            MsgBox("Seleccione algún sistema operativo", MsgBoxStyle.Exclamation, "Falta Sistema Operativo")
            TabControl1.SelectedTab = TabPage1
        Else
            installPreviewMain.ShowDialog()
        End If
    End Sub

    Private Sub themebuttonreload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles themebuttonreload.Click
        ' Both scripts need the version and the theme name, so nothing is built without them.
        If comboOS.SelectedIndex = -1 Then
            MsgBox("Seleccione algún sistema operativo", MsgBoxStyle.Exclamation, "Falta Sistema Operativo")
            TabControl1.SelectedTab = TabPage1
        ElseIf themeboxname.Text = "" Then
            MsgBox("Escriba el nombre del tema", MsgBoxStyle.Exclamation, "Falta Nombre del tema")
            TabControl1.SelectedTab = TabPage1
        Else
            ' And (not AndAlso) so both scripts are rebuilt every time.
            If dotTheme() = "ok" And innoScript() = "ok" Then
                ' createFile is enabled only when both builders return exactly "ok"; any other
                ' result leaves it disabled.
                createFile.Enabled = True
            Else
                createFile.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' A linear search over the installed GDI+ encoders by MIME type; it returns Nothing when none
    ''' matches, and the caller here always asks for "image/jpeg".
    ''' </summary>
    Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders As ImageCodecInfo()
        encoders = ImageCodecInfo.GetImageEncoders

        For j = 0 To encoders.Length - 1
            If encoders(j).MimeType = mimeType Then
                Return encoders(j)
            End If
        Next j
        Return Nothing
    End Function

    ''' <summary>
    ''' Re-encodes the chosen image as a JPEG in Temp, lowering quality one step per pass until the
    ''' file is under 250000 bytes. Quality starts at 70 and the run aborts once it would drop below
    ''' 25, so at most 46 encodings happen (70 down to 25). Every exit path restores the buttons and
    ''' the progress bar it disabled here, and releases the picked file.
    ''' </summary>
    Public Sub SaveJPGWithCompressionSetting(ByVal path As String)
        ' Fail_Count is reset at the start of each pass, while Fail_Count_File is set once here,
        ' so delete failures add up over the whole run.
        Dim Fail_Count As Integer
        Dim Fail_Count_File As Integer
        Dim quality As Long = 70
        Dim filePath As String = IO.Path.Combine(Environment.GetEnvironmentVariable("Temp"), "backgroundDefault.jpg")
        Dim flag As Boolean = False
        Fail_Count_File = 0

        ' Every pass re-encodes this same decoded source bitmap, not the previous output, so each
        ' quality step starts from the original image and losses do not stack.
        Using img As New Bitmap(path)

            ' The buttons and the clear control are disabled for the whole run, so the pumped
            ' messages below cannot start a second run or a rebuild.
            ProgressBar1.Value = 0
            ProgressBar1.Visible = True

            txtLogonSeven.Text = ""
            logonSevenPath = ""
            btnLogonSeven.Enabled = False
            themebuttonreload.Enabled = False

            XLogonSeven.Enabled = False

            LinkLabel8.Visible = False

            While flag = False
                ' DoEvents keeps the form painting during the loop; the bar moves 3 per pass and
                ' wraps to 0 before reaching 100, so it signals activity, not a percentage.
                Application.DoEvents()

                If (ProgressBar1.Value + 3) < 100 Then
                    ProgressBar1.Value = ProgressBar1.Value + 3
                Else
                    ProgressBar1.Value = 0
                End If

                ' The previous pass's output is deleted before saving again. A failed delete is
                ' retried; after five failures the count reaches 5, and the sixth failure anywhere
                ' in the run aborts with the controls restored.
                While File.Exists(Environment.GetEnvironmentVariable("Temp") + "\backgroundDefault.jpg")
                    Try
                        My.Computer.FileSystem.DeleteFile(Environment.GetEnvironmentVariable("Temp") + "\backgroundDefault.jpg")
                        Exit While
                    Catch
                        If Fail_Count_File = 5 Then
                            MsgBox("Error, limpie temporales e intente nuevamente.", MsgBoxStyle.Exclamation, "Error")
                            txtLogonSeven.Text = ""
                            logonSevenPath = ""
                            ProgressBar1.Visible = False
                            btnLogonSeven.Enabled = True
                            themebuttonreload.Enabled = True
                            XLogonSeven.Enabled = True

                            LinkLabel8.Visible = False
                            Exit Sub
                        Else
                            Fail_Count_File = Fail_Count_File + 1
                        End If
                    End Try
                End While

                Fail_Count = 0
                Dim myEncoderParameters As EncoderParameters
                Dim myImageCodecInfo As Imaging.ImageCodecInfo

                ' The save is retried on exception with the same quality; Fail_Count moves from 0
                ' up to 5, so the sixth failed attempt in one pass aborts.
                Do
                    myEncoderParameters = New EncoderParameters(1)
                    myEncoderParameters.Param(0) = _
                        New EncoderParameter(Encoder.Quality, quality)
                    myImageCodecInfo = GetEncoderInfo("image/jpeg")

                    Try
                        img.Save(filePath, myImageCodecInfo, myEncoderParameters)
                        Exit Do
                    Catch ex As Exception
                        If Fail_Count = 5 Then
                            MsgBox("Error al procesar, intente nuevamente", MsgBoxStyle.Information, "Error")
                            txtLogonSeven.Text = ""
                            logonSevenPath = ""
                            ProgressBar1.Visible = False
                            btnLogonSeven.Enabled = True
                            themebuttonreload.Enabled = True
                            XLogonSeven.Enabled = True

                            LinkLabel8.Visible = False
                            Exit Sub
                        Else
                            Fail_Count = Fail_Count + 1
                        End If
                    End Try
                Loop

                ' A save that returned without an exception is still checked on disk before its
                ' size is read.
                If Not File.Exists(Environment.GetEnvironmentVariable("Temp") + "\backgroundDefault.jpg") Then
                    MsgBox("Error al procesar, intente nuevamente", MsgBoxStyle.Information, "Error")
                    txtLogonSeven.Text = ""
                    logonSevenPath = ""
                    ProgressBar1.Visible = False
                    btnLogonSeven.Enabled = True
                    themebuttonreload.Enabled = True
                    XLogonSeven.Enabled = True

                    LinkLabel8.Visible = False
                    Exit Sub
                End If

                Dim imagen As FileInfo = New FileInfo(Environment.GetEnvironmentVariable("Temp") + "\backgroundDefault.jpg")

                ' Example: a pass at quality 70 that yields 310000 bytes sets quality to 69 and
                ' loops for another encode; an output of 249999 bytes ends the run with success.
                If imagen.Length >= 250000 Then
                    quality = quality - 1

                    ' Example: if the pass at quality 25 is still too big, quality becomes 24 and the
                    ' run stops here instead of encoding again.
                    If quality < 25 Then
                        MsgBox("Error al procesar imagen, elija otro archivo, esto se debe a demasiada perdida de calidad.", MsgBoxStyle.Critical, Nothing)
                        txtLogonSeven.Text = ""
                        logonSevenPath = ""
                        ProgressBar1.Visible = False
                        btnLogonSeven.Enabled = True
                        themebuttonreload.Enabled = True
                        XLogonSeven.Enabled = True

                        LinkLabel8.Visible = False
                        Exit Sub
                    End If
                Else
                    ' On success the box shows a label rather than the path, and logonSevenPath
                    ' points at the re-encoded file in Temp.
                    txtLogonSeven.Text = "Almacenado en temporal"
                    logonSevenPath = Environment.GetEnvironmentVariable("Temp") + "\backgroundDefault.jpg"
                    flag = True
                    ProgressBar1.Visible = False
                    btnLogonSeven.Enabled = True
                    themebuttonreload.Enabled = True
                    XLogonSeven.Enabled = True
                    LinkLabel8.Visible = True
                End If
            End While
        End Using
    End Sub

    Private Sub btnLogonSeven_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogonSeven.Click
        logonSeven.Filter = "Archivos jpg|*.jpg"
        logonSeven.Title = "Bucar imagen"
        If logonSeven.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim archivo As FileInfo = New FileInfo(logonSeven.FileName)

            ' The 250000-byte limit matches the target in SaveJPGWithCompressionSetting, so either
            ' path ends with a file under the same bound.
            If archivo.Length >= 250000 Then
                If MsgBox("La imagen tiene que ser menor a 250KB," & vbNewLine & "¿desea que el programa ajuste la imagen?", MsgBoxStyle.OkCancel, "Cambio imagen") = MsgBoxResult.Ok Then
                    SaveJPGWithCompressionSetting(logonSeven.FileName)
                Else
                    ' Declining the resize clears the dialog, the box and the link, and
                    ' logonSevenPath is not assigned.
                    logonSeven.FileName = ""
                    txtLogonSeven.Text = ""
                    LinkLabel8.Visible = False
                End If
            Else
                ' A file already under the limit is used where it is, with no copy to Temp.
                logonSevenPath = logonSeven.FileName
                txtLogonSeven.Text = logonSeven.FileName
                LinkLabel8.Visible = True
            End If

        End If
    End Sub

    Private Sub XLogonSeven_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XLogonSeven.Click
        ' Resets the dialog, the box and the preview link; this handler does not assign
        ' logonSevenPath.
        logonSeven.FileName = ""
        txtLogonSeven.Text = ""
        LinkLabel8.Visible = False
    End Sub

    Private Sub btnLogonXP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogonXP.Click
        ' The XP logon input is a folder, taken from SelectedPath.
        If logonXP.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtLogonXP.Text = logonXP.SelectedPath
        End If
    End Sub

    Private Sub XbtnLogonXP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbtnLogonXP.Click
        txtLogonXP.Text = ""
        logonXP.SelectedPath = ""
    End Sub

    Private Sub btnScreenSaver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScreenSaver.Click
        ' Only .scr files are offered; the path shown in txtScreenSaver is the value kept.
        screensaver.Filter = "Screensaver|*.scr"
        screensaver.Title = "Buscar Screensaver"
        If screensaver.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtScreenSaver.Text = screensaver.FileName
        End If
    End Sub

    Private Sub btnCMF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCMF1.Click
        ' The two context-menu slots use separate dialogs (CMF1 and CMF2), so each remembers its
        ' own last file.
        CMF1.Filter = "Archivo de Menú Contextual|*.cmf"
        CMF1.Title = "Buscar CMF"
        If CMF1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCMF1.Text = CMF1.FileName
        End If
    End Sub

    Private Sub btnCMF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCMF2.Click
        CMF2.Filter = "Archivo de Menú Contextual|*.cmf"
        CMF2.Title = "Buscar CMF"
        If CMF2.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCMF2.Text = CMF2.FileName
        End If
    End Sub

End Class
