' Builds a theme package on disk from the files picked on the main form, and can wrap that package
' in a ZIP archive. folderCopy rebuilds a Themes tree and a logon tree under a given root. It
' copies the .theme file left in Temp, the visual style with its shell and language folders, and
' the chosen icons, wallpapers, cursors, sounds, logon tools, screensaver and context-menu files.
' Each category has its own Try, so a failure in one category does not stop the later ones.
' makeZip runs folderCopy against a staging folder in Temp, then archives that folder with
' Ionic.Zip. Both functions report their outcome as the string "ok" or "no".
Imports System.IO

Partial Public Class main

    ''' <summary>
    ''' savePath is the package root. With a root of C:\Out and a theme name of Aero, the .theme
    ''' file goes to C:\Out\Themes\Aero.theme, the assets go under C:\Out\Themes\Aero\ in subfolders
    ''' such as ico, cursors and sound, and the logon files go to C:\Out\logon\Aero\.
    ''' </summary>
    Private Function folderCopy(ByVal savePath As String)
        ' Starts True and is cleared only by the .theme, style, icon, wallpaper, cursor and sound
        ' blocks. Failures in branding, logon, screensaver and context menus show a message but
        ' still leave the result "ok".
        Dim globalTrue As Boolean = True

        ' savePathLogon has to be built before savePath is reassigned on the next line, because
        ' both paths hang off the original root.
        Dim savePathLogon As String = savePath & "\logon"
        savePath = savePath & "\Themes"

        ' Clearing both trees first keeps files from an earlier run, or from earlier selections,
        ' out of the new package. This matters for makeZip, which reuses the same Temp folder
        ' every time. A failed delete is ignored, so old files can remain; new copies then replace
        ' them only where names match. Nothing below creates folders explicitly, so the
        ' destination folders come into being through the copy calls themselves.
        If My.Computer.FileSystem.DirectoryExists(savePath) Then
            Try
                My.Computer.FileSystem.DeleteDirectory(savePath, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Catch
            End Try
        End If

        If My.Computer.FileSystem.DirectoryExists(savePathLogon) Then
            Try
                My.Computer.FileSystem.DeleteDirectory(savePathLogon, FileIO.DeleteDirectoryOption.DeleteAllContents)
            Catch
            End Try
        End If

        Try
            ' The .theme file is expected in Temp under the theme name. When it is absent, nothing
            ' is copied and no error is raised, so the package lacks it while the result can still
            ' be "ok". The file sits beside the theme-name folder, not inside it.
            If System.IO.File.Exists(System.Environment.GetEnvironmentVariable("Temp") & "\" & themeboxname.Text & ".theme") Then
                My.Computer.FileSystem.CopyFile(System.Environment.GetEnvironmentVariable("Temp") & "\" & themeboxname.Text & ".theme", savePath & "\" & themeboxname.Text & ".theme", True)
            End If
        Catch ex As Exception
            MsgBox("Error al importar Archivo Theme, reintente nuevamente", MsgBoxStyle.Critical, "Error")
            globalTrue = False
        End Try

        Try
            ' VB's And evaluates every operand. Branding is copied for Windows 7 and later (OS
            ' index 2 and up) and is saved under brandName instead of the source file name.
            If Not (txtBrand.Text = "") And comboOS.SelectedIndex >= 2 Then
                ' A failure here shows a message but leaves globalTrue unchanged.
                My.Computer.FileSystem.CopyFile(Brand.FileName, savePath & "\" & themeboxname.Text & "\" & brandName, True)
            End If
        Catch ex As Exception
            MsgBox("Error al importar Marca", MsgBoxStyle.Critical, "Error")
        End Try

        Try
            ' The style file is copied under its own name into the theme folder, and its language
            ' and shell resources are chosen next. If a shell folder sits beside the style, that
            ' folder is copied, along with the style's own en-us folder or, lacking one, the
            ' bundled en-US folder for the selected OS. If there is no shell folder, XP fails the
            ' whole result, and every other system gets its entire bundled OS folder.
            If Not msstylesBox.Text = "" Then
                My.Computer.FileSystem.CopyFile(msstyle.FileName, savePath & "\" & themeboxname.Text & "\" & onlyFileName(msstyle.FileName), True)
                If Directory.Exists(onlyFolderPath(msstyle.FileName) & "\shell\") Then
                    My.Computer.FileSystem.CopyDirectory(onlyFolderPath(msstyle.FileName) & "\shell", savePath & "\" & themeboxname.Text & "\shell", True)
                    If Directory.Exists(onlyFolderPath(msstyle.FileName) & "\en-us\") Then
                        My.Computer.FileSystem.CopyDirectory(onlyFolderPath(msstyle.FileName) & "\en-us", savePath & "\" & themeboxname.Text & "\en-us", True)
                    Else
                        ' There is no case for index 0 here, so XP with a shell folder but no
                        ' en-us folder gets no language folder. An index above 4 also copies
                        ' nothing. App_Path() is joined without a separator, so its value must end
                        ' in one for these paths to resolve.
                        Select Case comboOS.SelectedIndex
                            Case 1
                                My.Computer.FileSystem.CopyDirectory(App_Path() & "VistaFiles\en-US", savePath & "\" & themeboxname.Text & "\en-US", True)

                            Case 2
                                My.Computer.FileSystem.CopyDirectory(App_Path() & "SevenFiles\en-US", savePath & "\" & themeboxname.Text & "\en-US", True)

                            Case 3
                                My.Computer.FileSystem.CopyDirectory(App_Path() & "8Files\en-US", savePath & "\" & themeboxname.Text & "\en-US", True)

                            Case 4
                                My.Computer.FileSystem.CopyDirectory(App_Path() & "81Files\en-US", savePath & "\" & themeboxname.Text & "\en-US", True)

                        End Select
                    End If
                Else
                    ' Index 0 is the only case that fails. For example, choosing XP with a style
                    ' whose folder has no shell subfolder gives this message and makes the
                    ' function return "no".
                    Select Case comboOS.SelectedIndex
                        Case 0
                            MsgBox("No existe la carpeta Shell adjunto con su estilo, arregle esto antes de continuar.", MsgBoxStyle.Information)
                            globalTrue = False
                        Case 1
                            ' The bundled folder is copied with overwrite on, so its contents land
                            ' directly in the theme folder and merge with the style file already
                            ' copied there. A bundled file with the same name as the style would
                            ' replace it.
                            My.Computer.FileSystem.CopyDirectory(App_Path() & "VistaFiles\", savePath & "\" & themeboxname.Text & "\", True)

                        Case 2
                            My.Computer.FileSystem.CopyDirectory(App_Path() & "SevenFiles\", savePath & "\" & themeboxname.Text & "\", True)

                        Case 3
                            My.Computer.FileSystem.CopyDirectory(App_Path() & "8Files\", savePath & "\" & themeboxname.Text & "\", True)

                        Case 4
                            My.Computer.FileSystem.CopyDirectory(App_Path() & "81Files\", savePath & "\" & themeboxname.Text & "\", True)
                    End Select
                End If
            End If
        Catch ex As Exception
            MsgBox("Error al importar estilo, revise que el archivo aun exista", MsgBoxStyle.Critical, "Error de ruta")
            globalTrue = False
        End Try

        Try
            ' All icons share one ico folder and overwrite each other on a name clash. Two picks
            ' both named app.ico, from different folders, leave only the later one. The path comes
            ' from each dialog's FileName, not from the text box, which only decides whether the
            ' slot is used. The first copy that fails jumps to Catch and skips the remaining
            ' icons, but later blocks still run.
            If Not icoBox1.Text = "" Then
                My.Computer.FileSystem.CopyFile(ico1.FileName, savePath & "\" & themeboxname.Text & "\ico\" & onlyFileName(ico1.FileName), True)
            End If
            If Not icoBox2.Text = "" Then
                My.Computer.FileSystem.CopyFile(ico2.FileName, savePath & "\" & themeboxname.Text & "\ico\" & onlyFileName(ico2.FileName), True)
            End If
            If Not icoBox3.Text = "" Then
                My.Computer.FileSystem.CopyFile(ico3.FileName, savePath & "\" & themeboxname.Text & "\ico\" & onlyFileName(ico3.FileName), True)
            End If
            If Not icoBox4.Text = "" Then
                My.Computer.FileSystem.CopyFile(ico4.FileName, savePath & "\" & themeboxname.Text & "\ico\" & onlyFileName(ico4.FileName), True)
            End If
            If Not icoBox5.Text = "" Then
                My.Computer.FileSystem.CopyFile(ico5.FileName, savePath & "\" & themeboxname.Text & "\ico\" & onlyFileName(ico5.FileName), True)
            End If
        Catch ex As Exception
            MsgBox("Error al importar Iconos, revise que sus rutas existan", MsgBoxStyle.Critical, "Error en iconos.")
            globalTrue = False
        End Try

        Try
            ' The single chosen wallpaper is copied into the wallpaper folder under its own name.
            If Not wallbox1.Text = "" Then
                My.Computer.FileSystem.CopyFile(wallpaper1.FileName, savePath & "\" & themeboxname.Text & "\wallpaper\" & onlyFileName(wallpaper1.FileName), True)
            End If
        Catch ex As Exception
            MsgBox("Error al importar Wallpaper, revise que el archivo aun exista", MsgBoxStyle.Critical, "Error en wallpaper")
            globalTrue = False
        End Try

        Try
            ' The extra folder's contents are merged into the same wallpaper folder, so a file
            ' there with the same name as the single wallpaper replaces it. An unset SelectedPath
            ' fails the existence check, and the step is skipped.
            If Directory.Exists(extraWallpaperFolder.SelectedPath) Then
                My.Computer.FileSystem.CopyDirectory(extraWallpaperFolder.SelectedPath, savePath & "\" & themeboxname.Text & "\wallpaper", True)
            End If
        Catch ex As Exception
            MsgBox("Error al importar Wallpaper extras, revise que la carpeta aun exista", MsgBoxStyle.Critical, "Error en wallpaper")
            globalTrue = False
        End Try

        Try
            ' There are fifteen cursor slots, and each is copied only when its box is filled. As
            ' with icons, a failure skips the remaining slots in this block, and same-named files
            ' overwrite each other inside the cursors folder.
            If Not cursorbox1.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor1.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor1.FileName), True)
            End If
            If Not cursorbox2.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor2.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor2.FileName), True)
            End If
            If Not cursorbox3.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor3.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor3.FileName), True)
            End If
            If Not cursorbox4.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor4.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor4.FileName), True)
            End If
            If Not cursorbox5.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor5.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor5.FileName), True)
            End If
            If Not cursorbox6.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor6.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor6.FileName), True)
            End If
            If Not cursorbox7.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor7.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor7.FileName), True)
            End If
            If Not cursorbox8.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor8.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor8.FileName), True)
            End If
            If Not cursorbox9.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor9.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor9.FileName), True)
            End If
            If Not cursorbox10.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor10.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor10.FileName), True)
            End If
            If Not cursorbox11.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor11.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor11.FileName), True)
            End If
            If Not cursorbox12.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor12.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor12.FileName), True)
            End If
            If Not cursorbox13.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor13.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor13.FileName), True)
            End If
            If Not cursorbox14.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor14.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor14.FileName), True)
            End If
            If Not cursorbox15.Text = "" Then
                My.Computer.FileSystem.CopyFile(cursor15.FileName, savePath & "\" & themeboxname.Text & "\cursors\" & onlyFileName(cursor15.FileName), True)
            End If
        Catch ex As Exception
            MsgBox("Error al imporartar cursores, revise que los archivos aun existan", MsgBoxStyle.Critical, "Error en cursores")
            globalTrue = False
        End Try

        Try
            ' There are eighteen sound slots, handled the same way as the cursors. The first
            ' failing copy skips the rest, and name clashes in the sound folder keep only the
            ' later file.
            If Not soundbox1.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound1.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound1.FileName), True)
            End If
            If Not soundbox2.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound2.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound2.FileName), True)
            End If
            If Not soundbox3.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound3.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound3.FileName), True)
            End If
            If Not soundbox4.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound4.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound4.FileName), True)
            End If
            If Not soundbox5.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound5.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound5.FileName), True)
            End If
            If Not soundbox6.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound6.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound6.FileName), True)
            End If
            If Not soundbox7.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound7.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound7.FileName), True)
            End If
            If Not soundbox8.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound8.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound8.FileName), True)
            End If
            If Not soundbox9.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound9.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound9.FileName), True)
            End If
            If Not soundbox10.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound10.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound10.FileName), True)
            End If
            If Not soundbox11.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound11.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound11.FileName), True)
            End If
            If Not soundbox12.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound12.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound12.FileName), True)
            End If
            If Not soundbox13.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound13.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound13.FileName), True)
            End If
            If Not soundbox14.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound14.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound14.FileName), True)
            End If
            If Not soundbox15.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound15.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound15.FileName), True)
            End If
            If Not soundbox16.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound16.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound16.FileName), True)
            End If
            If Not soundbox17.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound17.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound17.FileName), True)
            End If
            If Not soundbox18.Text = "" Then
                My.Computer.FileSystem.CopyFile(sound18.FileName, savePath & "\" & themeboxname.Text & "\sound\" & onlyFileName(sound18.FileName), True)
            End If
        Catch ex As Exception
            MsgBox("Error al importar sonidos, revise las rutas nuevamente", MsgBoxStyle.Critical, "Error en sonidos")
            globalTrue = False
        End Try

        Try
            ' One text box gates all three systems. Windows 7 is index 2, Vista is index 1 and XP
            ' is index 0, and each gets its own logon tool from the Logon folder next to the
            ' application. In every case the picture at logonSevenPath is renamed
            ' backgroundDefault.jpg, whatever its format. XP also needs BmpResEditor.exe. If a
            ' required tool is missing, the block is skipped silently. Indexes 3 and 4 get no
            ' logon files.
            If Not txtLogonSeven.Text = "" And comboOS.SelectedIndex = 2 And File.Exists(App_Path() & "Logon\LogonApplicationSeven.exe") Then
                My.Computer.FileSystem.CopyFile(App_Path() & "Logon\LogonApplicationSeven.exe", savePathLogon & "\" & themeboxname.Text & "\LogonApplicationSeven.exe", True)
                My.Computer.FileSystem.CopyFile(logonSevenPath, savePathLogon & "\" & themeboxname.Text & "\backgroundDefault.jpg", True)
            End If
            If Not txtLogonSeven.Text = "" And comboOS.SelectedIndex = 1 And File.Exists(App_Path() & "Logon\LogonApplicationVista.exe") Then
                My.Computer.FileSystem.CopyFile(App_Path() & "Logon\LogonApplicationVista.exe", savePathLogon & "\" & themeboxname.Text & "\LogonApplicationVista.exe", True)
                My.Computer.FileSystem.CopyFile(logonSevenPath, savePathLogon & "\" & themeboxname.Text & "\backgroundDefault.jpg", True)
            End If
            If Not txtLogonSeven.Text = "" And comboOS.SelectedIndex = 0 And File.Exists(App_Path() & "Logon\LogonApplicationXP.exe") And File.Exists(App_Path() & "Logon\BmpResEditor.exe") Then
                My.Computer.FileSystem.CopyFile(App_Path() & "Logon\LogonApplicationXP.exe", savePathLogon & "\" & themeboxname.Text & "\LogonApplicationXP.exe", True)
                My.Computer.FileSystem.CopyFile(App_Path() & "Logon\BmpResEditor.exe", savePathLogon & "\" & themeboxname.Text & "\BmpResEditor.exe", True)
                My.Computer.FileSystem.CopyFile(logonSevenPath, savePathLogon & "\" & themeboxname.Text & "\backgroundDefault.jpg", True)
            End If
        Catch ex As Exception
            ' The message is shown, but globalTrue is not cleared, so a logon failure still
            ' returns "ok".
            MsgBox("Error al importar Logon, revise las rutas nuevamente", MsgBoxStyle.Critical, "Error en Logon")
        End Try

        Try
            ' Like logon and context menus, a failure here is reported, but the result stays "ok".
            If Not txtScreenSaver.Text = "" Then
                My.Computer.FileSystem.CopyFile(screensaver.FileName, savePath & "\" & themeboxname.Text & "\screensaver\" & onlyFileName(screensaver.FileName), True)
            End If
        Catch ex As Exception
            MsgBox("Error al importar Protector de pantalla, revise las rutas nuevamente", MsgBoxStyle.Critical, "Error en Screensaver")
        End Try

        Try
            ' There are up to five context-menu files, all placed in the cmf folder. A failure
            ' skips the remaining slots and does not affect the returned result.
            If Not txtCMF1.Text = "" Then
                My.Computer.FileSystem.CopyFile(CMF1.FileName, savePath & "\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF1.FileName), True)
            End If
            If Not txtCMF2.Text = "" Then
                My.Computer.FileSystem.CopyFile(CMF2.FileName, savePath & "\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF2.FileName), True)
            End If
            If Not txtCMF3.Text = "" Then
                My.Computer.FileSystem.CopyFile(CMF3.FileName, savePath & "\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF3.FileName), True)
            End If
            If Not txtCMF4.Text = "" Then
                My.Computer.FileSystem.CopyFile(CMF4.FileName, savePath & "\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF4.FileName), True)
            End If
            If Not txtCMF5.Text = "" Then
                My.Computer.FileSystem.CopyFile(CMF5.FileName, savePath & "\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF5.FileName), True)
            End If
        Catch ex As Exception
            MsgBox("Error al importar Manús Contextuales, revise las rutas nuevamente", MsgBoxStyle.Critical, "Error en Menú Contextual")
        End Try

        ' The function has no declared return type, so the string comes back typed as Object.
        If globalTrue = True Then
            Return ("ok")
        Else
            Return ("no")
        End If
    End Function

    ''' <summary>
    ''' The ZIP output: the same package that folderCopy makes, built in a folder under Temp and
    ''' written into the ZIP file at zipPath, with Themes and logon at its root. Returns
    ''' folderCopy's "ok" or "no", and "no" when the ZIP file can't be written.
    ''' </summary>
    Private Function makeZip(ByVal zipPath As String)
        ' For a theme named Aero, the staging folder is Aero zip inside Temp, and folderCopy fills
        ' its Themes and logon subfolders. The staging folder is left in place after zipping. The
        ' next run's deletions inside folderCopy clear those two subfolders, but not anything else
        ' stored there.
        Dim zipFolder As String = System.Environment.GetEnvironmentVariable("Temp") & "\" & themeboxname.Text & " zip"
        ' The archive is built even when folderCopy returned "no", so a partial package can still
        ' be zipped.
        Dim result As String = folderCopy(zipFolder)

        Try
            ' Using disposes the ZipFile even when Save throws. AddDirectory reads the staging
            ' folder as it stands after folderCopy, including any other leftover content, so that
            ' content also ends up in the archive.
            Using zip As New Ionic.Zip.ZipFile()
                zip.AddDirectory(zipFolder)
                zip.Save(zipPath)
            End Using
        Catch ex As Exception
            MsgBox("Error al crear el archivo ZIP, revise la ruta de destino", MsgBoxStyle.Critical, "Error en ZIP")
            result = "no"
        End Try
        Return result
    End Function
End Class
