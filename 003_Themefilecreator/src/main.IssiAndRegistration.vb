Imports System.IO
Imports System.IO.Compression
Imports System.Security.Cryptography
Imports Microsoft.Win32


Partial Public Class main

#Region "CONTEXT MENUS AND SCREENSAVER"

    Private Sub btnCMF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCMF3.Click
        ' The filter limits selection to .cmf files. The box is only updated when the dialog
        ' returns OK, so cancelling keeps the previous choice.
        CMF3.Filter = "Archivo de Menú Contextual|*.cmf"
        CMF3.Title = "Buscar CMF"

        If CMF3.ShowDialog = DialogResult.OK Then
            txtCMF3.Text = CMF3.FileName
        End If

    End Sub

    Private Sub btnCMF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCMF4.Click
        CMF4.Filter = "Archivo de Menú Contextual|*.cmf"
        CMF4.Title = "Buscar CMF"

        If CMF4.ShowDialog = DialogResult.OK Then
            txtCMF4.Text = CMF4.FileName
        End If

    End Sub

    Private Sub btnCMF5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCMF5.Click
        CMF5.Filter = "Archivo de Menú Contextual|*.cmf"
        CMF5.Title = "Buscar CMF"

        If CMF5.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtCMF5.Text = CMF5.FileName
        End If
    End Sub

    ''' <summary>
    ''' Removes the screen saver choice, so both the dialog and the box end up empty.
    ''' </summary>
    Private Sub XbtnScreenSaver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbtnScreenSaver.Click
        screensaver.FileName = ""
        txtScreenSaver.Text = ""
    End Sub

    ''' <summary>
    ''' Every X button clears both the dialog's FileName and its text box, so the two stay empty
    ''' together.
    ''' </summary>
    Private Sub XbtnCMF1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbtnCMF1.Click
        CMF1.FileName = ""
        txtCMF1.Text = ""
    End Sub

    Private Sub XbtnCMF2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbtnCMF2.Click
        CMF2.FileName = ""
        txtCMF2.Text = ""
    End Sub

    Private Sub XbtnCMF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbtnCMF3.Click
        CMF3.FileName = ""
        txtCMF3.Text = ""
    End Sub

    Private Sub XbtnCMF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbtnCMF4.Click
        CMF4.FileName = ""
        txtCMF4.Text = ""
    End Sub

    Private Sub XbtnCMF5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XbtnCMF5.Click
        CMF5.FileName = ""
        txtCMF5.Text = ""
    End Sub

#End Region


#Region "INSTALL OPTIONS - ISSI"

    ''' <summary>
    ''' Ticking or unticking this box does nothing here. In this file, the option controls are shown
    ''' and hidden only by IssiOptionShow and issiOptionHide.
    ''' </summary>
    Private Sub chkInstallerOptions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInstallerOptions.CheckedChanged
    End Sub

    Private Sub urlIssiInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles urlIssiInfo.LinkClicked
        ' toShow chooses which demo issidemo displays. Going by the link handlers below, 0 is this
        ' general info, 1 music, 2 splash, 3 small banner and 4 web.
        issidemo.toShow = 0
        ' ShowDialog is modal, so this handler returns only after the demo window has been closed.
        issidemo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Moves the preview button and checkbox down below issiUrlBox, the lowest of the installer
    ''' option controls being revealed, with the designer's gap. Also sets issiFeature, which
    ''' records whether the installer options are in use.
    ''' </summary>
    Private Sub IssiOptionShow()
        InstallPreview.Location = New Point(258, issiUrlBox.Bottom + 15)
        ' The checkbox keeps x 45 in both layouts, and only its vertical position changes between
        ' showing and hiding the options.
        chkInstallerOptions.Location = New Point(45, issiUrlBox.Bottom + 15)
        ' Each control made visible from here on is hidden again in issiOptionHide. A control
        ' added to one list needs adding to the other, or hiding the options leaves it on screen.
        Label82.Visible = True
        Label83.Visible = True
        Label84.Visible = True
        Label85.Visible = True
        Label86.Visible = True
        Label87.Visible = True
        Label88.Visible = True
        issiPathBox.Visible = True
        issiWelcomeBox.Visible = True
        issiFinishBox.Visible = True
        issiMusicBox.Visible = True
        issiSpashBox.Visible = True
        issiUrlBox.Visible = True
        Label89.Visible = True
        issiBannerBox.Visible = True
        btnIssiPath.Visible = True
        btnIssiPathX.Visible = True
        btnIssiWelcome.Visible = True
        btnIssiWelcomeX.Visible = True
        btnIssiFinish.Visible = True
        btnIssiFinishX.Visible = True
        btnSplash.Visible = True
        btnSplashX.Visible = True
        btnIssiBanner.Visible = True
        btnIssiBannerX.Visible = True
        btnIssiMusic.Visible = True
        btnIssiMusicX.Visible = True
        LinkLabel4.Visible = True
        LinkLabel5.Visible = True
        LinkLabel6.Visible = True
        LinkLabel7.Visible = True
        issiWelcomeHelp.Visible = True
        issiFinishHelp.Visible = True
        Label6.Visible = True
        Label71.Visible = True
        issiPasswordField.Visible = True
        ' In this file only issiOptionHide sets issiFeature back to False. Clearing the individual
        ' fields leaves it True.
        issiFeature = True
    End Sub

    ''' <summary>
    ''' Reverses IssiOptionShow and returns the two controls to just below innoImage2Box. It
    ''' also hides issiPanelInfo, which IssiOptionShow never makes visible.
    ''' </summary>
    Private Sub issiOptionHide()
        ' The offsets differ from IssiOptionShow. The preview button goes to x 263, 6 pixels below
        ' innoImage2Box, and the checkbox goes 10 pixels below it.
        InstallPreview.Location = New Point(263, innoImage2Box.Bottom + 6)
        chkInstallerOptions.Location = New Point(45, innoImage2Box.Bottom + 10)
        Label82.Visible = False
        Label83.Visible = False
        Label84.Visible = False
        Label85.Visible = False
        Label86.Visible = False
        Label87.Visible = False
        Label88.Visible = False
        issiPathBox.Visible = False
        issiWelcomeBox.Visible = False
        issiFinishBox.Visible = False
        issiMusicBox.Visible = False
        issiSpashBox.Visible = False
        issiUrlBox.Visible = False
        ' main_Load makes issiPanelInfo visible just before it calls IssiOptionShow, so this is
        ' the step that takes it away again.
        issiPanelInfo.Visible = False
        Label89.Visible = False
        issiBannerBox.Visible = False
        btnIssiPath.Visible = False
        btnIssiPathX.Visible = False
        btnIssiWelcome.Visible = False
        btnIssiWelcomeX.Visible = False
        btnIssiFinish.Visible = False
        btnIssiFinishX.Visible = False
        btnSplash.Visible = False
        btnSplashX.Visible = False
        btnIssiBanner.Visible = False
        btnIssiBannerX.Visible = False
        btnIssiMusic.Visible = False
        btnIssiMusicX.Visible = False
        LinkLabel4.Visible = False
        LinkLabel5.Visible = False
        LinkLabel6.Visible = False
        LinkLabel7.Visible = False
        issiWelcomeHelp.Visible = False
        issiFinishHelp.Visible = False
        Label6.Visible = False
        Label71.Visible = False
        issiPasswordField.Visible = False
        ' The field values are kept and only hidden. issiScript still reads them if it is called
        ' while issiFeature is False.
        issiFeature = False

    End Sub

    Private Sub urlIssiDisable_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles urlIssiDisable.LinkClicked
        ' Hides the whole option block and clears issiFeature. No handler in this file shows the
        ' block again after this.
        issiOptionHide()
    End Sub

    ''' <summary>
    ''' Returns a boxed Boolean. Characters 1, 3, 5 and 7 of the key must each be a single digit,
    ''' and those four digits must add up to exactly 12; characters 2, 4, 6 and anything after 7 are
    ''' never read.
    ''' </summary>
    Private Function validateKey(ByVal InputKey As String)
        ' aa holds the sum, and bb to ee hold the characters at positions 1, 3, 5 and 7. Example:
        ' key 4x2y1z5 gives 4 + 2 + 1 + 5 = 12 and passes, while 4x2y1z6 sums to 13 and is refused
        ' with the invalid-code message.
        Dim aa As Integer
        Dim bb As Integer
        Dim cc As Integer
        Dim dd As Integer
        Dim ee As Integer
        Try
            ' A key shorter than seven characters gives an empty string here, and a non-digit
            ' gives a letter; either one fails the integer conversion and ends up in the Catch
            ' block.
            bb = Mid(InputKey, 1, 1)
            cc = Mid(InputKey, 3, 1)
            dd = Mid(InputKey, 5, 1)
            ee = Mid(InputKey, 7, 1)

            ' The four characters were converted to Integer when they were assigned, so + adds
            ' numbers here rather than joining strings.
            aa = bb + cc + dd + ee

            ' A key of the right shape whose digits add up to anything other than 12 gets this
            ' message instead of the conversion error.
            If aa = 12 Then
                ' Assigning to the function name sets the return value without leaving, so
                ' execution carries on to End Function.
                validateKey = True
            Else
                MsgBox("Código del programa invalido", MsgBoxStyle.Information, "Error")
                validateKey = False
            End If
        Catch ex As Exception
            ' Any exception inside the Try lands here, not only a failed conversion. The user sees
            ' this warning and the function returns False.
            MsgBox("Error al descompilar key", MsgBoxStyle.Exclamation, "Error")
            validateKey = False
        End Try

    End Function

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        ' Opens KeyForm modally. This handler itself does no key checking and changes no
        ' registration state.
        KeyForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' KeyForm hands the typed key here. Only a key that validateKey accepts is kept under HKCU and
    ''' registers the copy.
    ''' </summary>
    Public Sub registerKey(ByVal InputKey As String)
        ' A refused key has already been reported by validateKey's own message box. Nothing more
        ' is shown here, and the stored key, DTCKey, keyFound and the button all stay as they
        ' were.
        If validateKey(InputKey) Then
            ' Registry.SetValue creates the Themefilecreator subkey under HKCU when it is missing,
            ' so the first registration needs no setup. main_Load reads this same value back on
            ' the next start.
            Registry.SetValue("HKEY_CURRENT_USER\Software\Themefilecreator", "Key", InputKey)
            ' DTCKey keeps in memory the same key that was just written to the registry.
            DTCKey = InputKey
            ' keyFound gates the LinkLabel8 preview, so setting it here unlocks that option at
            ' once, without a restart.
            keyFound = True
            btnRegister.Visible = False
        End If
    End Sub

    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Created at load so the two help handlers below have a ToolTip to configure and show.
        myToolTip = New ToolTip()
        ' Inno Setup 5 (the version ISSI works with) keeps its folder in its uninstall entry.
        Dim innoFolder As String = Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\Inno Setup 5_is1", "InstallLocation", "")
        ' If the uninstall key is missing, GetValue returns Nothing, which VB compares as equal to
        ' an empty string, so that case takes the Else branch. The folder and file name are joined
        ' with no separator, so the stored folder must end in a backslash for Compil32.exe to be
        ' found.
        If innoFolder <> "" And File.Exists(innoFolder & "Compil32.exe") Then
            ' innoPath keeps the full path to the compiler executable.
            innoPath = innoFolder & "Compil32.exe"
            issiPanelInfo.Visible = True
            IssiOptionShow()
            ' Warns at start-up when issiPath.SelectedPath names no existing folder. An empty
            ' SelectedPath also counts as missing, because Directory.Exists returns False for it.
            If Not Directory.Exists(issiPath.SelectedPath) Then issiLblPathError.Visible = True
        Else
            ' Without the compiler, GroupBox8 is shown, and issiOptionHide hides the option
            ' controls and clears issiFeature.
            GroupBox8.Visible = True
            issiOptionHide()
        End If
        ' validateKey shows a message when it refuses, so it is only asked about a kept key.
        DTCKey = Registry.GetValue("HKEY_CURRENT_USER\Software\Themefilecreator", "Key", "")
        If DTCKey <> "" Then keyFound = validateKey(DTCKey)
        ' When no key is stored, keyFound is not changed by this load, so the button follows
        ' whatever value keyFound already held. A stored key that now fails validation sets
        ' keyFound to False and also shows validateKey's error box at start-up.
        btnRegister.Visible = Not keyFound
    End Sub

    ''' <summary>
    ''' Returns the script text as a String, or the Boolean False when no ISSI folder is set.
    ''' Callers have to check which type came back before they use the result as text.
    ''' </summary>
    Private Function issiScript()
        ' The script is built by appending in a fixed order: the header, the URL define, the ISSI
        ' path, then the optional music, banner, welcome, finish, web and splash blocks, and
        ' finally the include.
        Dim issiInternalScript As String

        ' Lines that start with a semicolon are comments in an Inno Setup script. Of this header
        ' only the ISSI_AboutButton define takes effect, and the publisher define is written
        ' switched off.
        issiInternalScript = ";ISSI path" & vbCrLf & ";[INFO Scripts]" & vbCrLf & ";//; Publisher name" & vbCrLf & ";#define ModPublisher ""plugins.example""" & vbCrLf & "#define ISSI_AboutButton ""{cm:issiAbout}""" & vbCrLf

        If issiUrlBox.Text <> "http://" And issiUrlBox.Text <> "" Then
            ' The box text is placed between quotes exactly as typed, with no escaping.
            issiInternalScript = issiInternalScript & ";//; Website URL" & vbCrLf & "#define ModURL """ & issiUrlBox.Text & """" & vbCrLf
        End If

        'required path
        If issiPath.SelectedPath <> "" Then
            ' The test reads issiPath.SelectedPath, not issiPathBox, so a folder counts only while
            ' the dialog still holds it.
            issiInternalScript = issiInternalScript & ";//; REQUIRED: ISSI folder location" & vbCrLf
            ' Example: a folder of C:\ISSI writes #define ISSI_IncludePath "C:\ISSI", and the
            ' closing include then resolves to C:\ISSI\_issi.isi.
            issiInternalScript = issiInternalScript & "#define ISSI_IncludePath """ & issiPath.SelectedPath & """" & vbCrLf

        Else
            ' Returning early means the caller never gets a partial script. The message box has
            ' already told the user what is missing.
            MsgBox("No se ha definido la ruta de ISSI.", MsgBoxStyle.Critical, "Error")
            Return False
        End If

        ' Each optional block is gated on the text box, but the path it writes comes from the
        ' matching dialog's FileName. The browse and X handlers below always set or clear the two
        ' together, and this code relies on that.
        If issiMusicBox.Text <> "" Then
            ' Only ISSI_PlayWav is active. The external-file and loop defines are written with a
            ' leading semicolon, so they are switched off in the generated script until someone
            ' edits it.
            issiInternalScript = issiInternalScript & ";[Music script]" & vbCrLf & ";//; Plays background music, please, enable logo wav on files with dontcopy flag" & vbCrLf & "#define ISSI_PlayWav """ & issiMusic.FileName & """" & vbCrLf & ";//; Use if you have the sound file with the installer." & vbCrLf & ";#define ISSI_PlayWavExternal" & vbCrLf & ";//;/ Enables music Loop" & vbCrLf & ";#define ISSI_PlayWavLoop" & vbCrLf
        End If
        '------------------------------------------
        'ISSI_WizardSmallBitmapImage
        'ISSI_WizardSmallBitmapImage_x
        'ISSI_WizardSmallBitmapImage_Align

        'ISSI_WizardBitmapImage
        'ISSI_WizardBitmapImage_x
        'ISSI_WizardBitmapImage_Align

        'ISSI_WizardBitmapImage2
        'ISSI_WizardBitmapImage2_x
        'ISSI_WizardBitmapImage2_Align
        If issiBannerBox.Text <> "" Then
            ' Writes the chosen bitmap as the small banner, with its width fixed at 495 and
            ' alignment on, whatever the file's real size is.
            issiInternalScript = issiInternalScript & ";[Small banner]" & vbCrLf & ";//; Use this to expand top wizard image, tipically this image has 55x55, use max 495x58" & vbCrLf & ";//; Disable WizardSmallImageFile on you inno script, enable on files with dontcopy flag" & vbCrLf & "#define ISSI_WizardSmallBitmapImage """ & issiBanner.FileName & """" & vbCrLf & "#define ISSI_WizardSmallBitmapImage_x 495" & vbCrLf & "#define ISSI_WizardSmallBitmapImage_Align" & vbCrLf
        End If

        If issiWelcomeBox.Text <> "" Then
            ' Same shape as the banner block, here for the main wizard image, again fixed at 495
            ' wide with alignment on.
            issiInternalScript = issiInternalScript & ";[Main Wizard image]" & vbCrLf & ";//; Use this to expand main wizard image, tipically this image has 164x314, use max 495x314" & vbCrLf & ";//; Disable WizardImageFile on you inno script, enable on files with dontcopy flag" & vbCrLf & "#define ISSI_WizardBitmapImage """ & issiWelcome.FileName & """" & vbCrLf & ";//; Define X size from 164 to 495" & vbCrLf & "#define ISSI_WizardBitmapImage_x 495" & vbCrLf & ";//; use only if you expand the image" & vbCrLf & "#define ISSI_WizardBitmapImage_Align" & vbCrLf
        End If

        ' btnIssiFinish refuses while the welcome box is empty, and btnIssiWelcomeX clears the
        ' finish image along with the welcome one. So when these handlers set the fields, this
        ' block is only written when the welcome block above was written too.
        If issiFinishBox.Text <> "" Then
            issiInternalScript = issiInternalScript & ";//; [Finish splash] if you disable the installer will use welcome image" & vbCrLf & ";//; Disable WizardImageFile on you inno script, enable on files with dontcopy flag" & vbCrLf & "#define ISSI_WizardBitmapImage2 """ & issiFinish.FileName & """" & vbCrLf & ";//; Define X size from 164 to 495" & vbCrLf & "#define ISSI_WizardBitmapImage2_x 495" & vbCrLf & "#define ISSI_WizardBitmapImage2_Align" & vbCrLf
        End If

        ' Uses the same URL test as the ModURL block above, so ISSI_URL is only emitted when
        ' ModURL was.
        If issiUrlBox.Text <> "http://" And issiUrlBox.Text <> "" Then
            ' In the generated script ISSI_URL is also wrapped in #ifdef ModUrl, so it only takes
            ' effect where the URL define exists.
            issiInternalScript = issiInternalScript & ";[Webpage]" & vbCrLf & ";//; Use this to show your webpage on right bottom corner" & vbCrLf & "#ifdef ModUrl" & vbCrLf & "#define ISSI_URL ModURL" & vbCrLf & "#define ISSI_UrlText ""{cm:ProgramOnTheWeb}""" & vbCrLf & "#endif" & vbCrLf
        End If

        If issiSpashBox.Text <> "" Then
            ' Fixed values: the splash stays up for 2 seconds at 640x480, whatever the selected
            ' image's real size is.
            issiInternalScript = issiInternalScript & ";[Splash Screen]" & vbCrLf & ";//; enable splash.bmp on files with dontcopy flag" & vbCrLf & ";//; Splash_T to set the time delay in seconds" & vbCrLf & ";//; Splash_X to set the width." & vbCrLf & ";//; Splash_Y to set the height." & vbCrLf & "#define ISSI_Splash """ & issiSplash.FileName & """" & vbCrLf & "#define ISSI_Splash_T 2" & vbCrLf & "#define ISSI_Splash_X 640" & vbCrLf & "#define ISSI_Splash_Y 480" & vbCrLf
        End If

        ' This must stay the last line appended. Every #define above has to come before the
        ' include that reads them.
        issiInternalScript = issiInternalScript & ";//; This line will include previus information, allways at the end like now" & vbCrLf & "#include ISSI_IncludePath+""\_issi.isi""" & vbCrLf

        Return issiInternalScript

    End Function

    ''' <summary>
    ''' Only an OK result changes anything. Cancelling keeps the previous folder both in issiPath
    ''' and in the box.
    ''' </summary>
    Private Sub btnIssiPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiPath.Click
        If issiPath.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Only the box is updated here. issiScript reads issiPath.SelectedPath directly, not
            ' the box text.
            issiPathBox.Text = issiPath.SelectedPath
        End If
    End Sub

    Private Sub btnIssiWelcome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiWelcome.Click
        ' Welcome, finish, splash and banner images are restricted to .bmp.
        issiWelcome.Filter = "Imagen|*.bmp"
        issiWelcome.Title = "Imagen"
        ' The box is filled only on OK, so a cancelled dialog leaves an earlier choice in place.
        If issiWelcome.ShowDialog = Windows.Forms.DialogResult.OK Then
            issiWelcomeBox.Text = issiWelcome.FileName
        End If
    End Sub

    Private Sub btnIssiFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiFinish.Click
        ' Enforces the same dependency from the other side: a finish image can't be chosen until a
        ' welcome image exists.
        If issiWelcomeBox.Text = "" Then
            ' The finish dialog never opens while the welcome box is empty, so no finish path can
            ' be chosen without a welcome path.
            MsgBox("Tiene que habilitar una imagen completa de bienvenida para que la pantalla completa de finalización funcione.", MsgBoxStyle.Information, "Info")
        Else
            issiFinish.Filter = "Imagen|*.bmp"
            issiFinish.Title = "Imagen"
            If issiFinish.ShowDialog = Windows.Forms.DialogResult.OK Then
                issiFinishBox.Text = issiFinish.FileName
            End If
        End If
    End Sub

    Private Sub btnIssiMusic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiMusic.Click
        ' Background music is restricted to .wav.
        issiMusic.Filter = "Sonido|*.wav"
        issiMusic.Title = "Sonido"
        If issiMusic.ShowDialog = Windows.Forms.DialogResult.OK Then
            issiMusicBox.Text = issiMusic.FileName
        End If
    End Sub

    Private Sub btnSplash_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplash.Click
        ' Filling issiSpashBox is what makes issiScript add the splash block. The path it writes
        ' comes from issiSplash.FileName.
        issiSplash.Filter = "Imagen|*.bmp"
        issiSplash.Title = "Imagen"
        If issiSplash.ShowDialog = Windows.Forms.DialogResult.OK Then
            issiSpashBox.Text = issiSplash.FileName
        End If
    End Sub

    Private Sub btnIssiPathX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiPathX.Click
        ' Clearing SelectedPath makes issiScript refuse to generate until a folder is chosen
        ' again.
        issiPath.SelectedPath = ""
        ' The box is cleared too, so it no longer shows a folder that the script will not use.
        issiPathBox.Text = ""
    End Sub

    ''' <summary>
    ''' The finish image depends on the welcome image, so removing the welcome image while a finish
    ''' image is set also removes the finish image, and only after the user confirms. Answering No
    ''' leaves both in place.
    ''' </summary>
    Private Sub btnIssiWelcomeX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiWelcomeX.Click
        ' The confirmation appears only when a finish image is set. Otherwise the welcome image is
        ' cleared straight away.
        If issiFinishBox.Text <> "" Then
            If MsgBox("Esto eliminará también la imagen completa de Finalización del instalador." & vbCrLf & "¿Desea eliminar?", MsgBoxStyle.YesNo, "Eliminar") = MsgBoxResult.Yes Then
                issiFinish.FileName = ""
                issiFinishBox.Text = ""
                issiWelcome.FileName = ""
                issiWelcomeBox.Text = ""
            End If
        Else
            issiWelcome.FileName = ""
            issiWelcomeBox.Text = ""
        End If
    End Sub

    Private Sub btnIssiFinishX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiFinishX.Click
        ' Clearing the finish image never touches the welcome image, because the dependency only
        ' runs the other way.
        issiFinish.FileName = ""
        issiFinishBox.Text = ""
    End Sub
    Private Sub btnIssiMusicX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiMusicX.Click
        ' With the box empty, issiScript leaves the whole music block out of the script.
        issiMusic.FileName = ""
        issiMusicBox.Text = ""
    End Sub
    ''' <summary>
    ''' Clears both the box and the dialog path, so the splash block is left out of the script.
    ''' </summary>
    Private Sub btnSplashX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplashX.Click
        issiSpashBox.Text = ""
        issiSplash.FileName = ""
    End Sub

    Private Sub btnIssiBanner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiBanner.Click
        ' Filling issiBannerBox turns on the small-banner block in issiScript, which reads the
        ' path from issiBanner.FileName.
        issiBanner.Filter = "Imagen|*.bmp"
        issiBanner.Title = "Imagen"
        If issiBanner.ShowDialog = Windows.Forms.DialogResult.OK Then
            issiBannerBox.Text = issiBanner.FileName
        End If
    End Sub

    Private Sub btnIssiBannerX_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIssiBannerX.Click
        ' Both are cleared, so the banner block is dropped and no old path stays in the dialog.
        issiBanner.FileName = ""
        issiBannerBox.Text = ""
    End Sub

    Private Sub LinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        'splash
        issidemo.toShow = 2
        ' toShow is set before ShowDialog so the value is already in place when the modal demo
        ' opens. The other demo links follow the same order.
        issidemo.ShowDialog()
    End Sub

    Private Sub LinkLabel5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel5.LinkClicked
        'web
        issidemo.toShow = 4
        issidemo.ShowDialog()
    End Sub

    Private Sub LinkLabel6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel6.LinkClicked
        'musica
        issidemo.toShow = 1
        issidemo.ShowDialog()
    End Sub

    Private Sub LinkLabel7_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel7.LinkClicked
        'banner pequeño
        issidemo.toShow = 3
        issidemo.ShowDialog()
    End Sub

    Private Sub LinkLabel8_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel8.LinkClicked
        ' Only runs with a registered copy (keyFound). Index 0 of comboOS starts the XP preview
        ' tool, and every other index starts the general one.
        If keyFound = True Then
            Try
                ' A new Process is built on each click. Start returns without waiting, so the
                ' preview tool runs alongside this form.
                Dim proc As New System.Diagnostics.Process()
                If comboOS.SelectedIndex = 0 Then
                    ' SelectedIndex is -1 when nothing is selected, and that also takes the Else
                    ' branch. Example: index 0 runs LogonApplicationXPShow.exe, and index 2 runs
                    ' LogonApplicationShow.exe.
                    proc.StartInfo.FileName = App_Path() & "Logon\LogonApplicationXPShow.exe"
                Else
                    proc.StartInfo.FileName = App_Path() & "Logon\LogonApplicationShow.exe"
                End If
                ' Both tools get the same arguments: /sp /f followed by logonSevenPath.
                proc.StartInfo.Arguments = "/sp /f " & logonSevenPath
                proc.Start()
            Catch
                ' Any failure to start ends up here, for example the executable being absent from
                ' the Logon folder.
                MsgBox("Error al ejecutar prueba.", MsgBoxStyle.Critical, "Error")
            End Try
        Else
            ' An unregistered copy only gets this message, and nothing is started.
            MsgBox("Opción disponible solo con el programa registrado.", MsgBoxStyle.Information, "Registro")
        End If
    End Sub

    ''' <summary>
    ''' Asks for the 48x48 image inside the icon file. Any exception, for example a missing or
    ''' invalid file, returns the errorico resource instead, so this never returns Nothing because
    ''' of a load failure.
    ''' </summary>
    Private Function LoadIconFromFile(ByVal fileName As String) As System.Drawing.Icon
        Try

            ' Create the new icon from the specified filename.
            Return New System.Drawing.Icon(fileName, New System.Drawing.Size(48, 48))

        Catch e As Exception

            ' Could not load the icon from the file. Provide a default icon.
            Return My.Resources.Recursos.errorico

        End Try

    End Function

    Private Sub issiFinishHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles issiFinishHelp.Click
        ' Shown as a plain tooltip anchored to the finish box. The text tells the user to click
        ' the box to close it.
        myToolTip.IsBalloon = False
        myToolTip.ToolTipIcon = ToolTipIcon.Info
        myToolTip.ToolTipTitle = "Info"
        myToolTip.Show("Esta imagen se desplegará en la parte final del instalador." & vbCrLf & "NOTA:" & vbCrLf & "El texto final de instalación no se mostrarán." & vbCrLf & "Las opciones post intalación no saldran (en caso de haberlas)." & vbCrLf & "La imagen lateral 164x314 será inhabilitada." & vbCrLf & "Tiene que haber una imagen completa inicial para que funcione la imagen completa final." & vbCrLf & "(Clic en el recuadro para cerrar)", issiFinishBox)
    End Sub

    Private Sub issiWelcomeHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles issiWelcomeHelp.Click
        ' Same tooltip setup as the finish help, but anchored to the welcome box.
        myToolTip.IsBalloon = False
        myToolTip.ToolTipIcon = ToolTipIcon.Info
        myToolTip.ToolTipTitle = "Info"
        myToolTip.Show("Se mostrará una imagen de tamaño completo en la ventana del instalador, esta se verá en la pantalla de Bienvenida," & vbCrLf & "y si no se define una de Finalización en la ventana de información final ocultando las palabras de estas pantallas." & vbCrLf & "Si utiliza esta opción la Imagen lateral de 164x314 será deshabilitada." & vbCrLf & "(Clic en el recuadro para cerrar)", issiWelcomeBox)
    End Sub
#End Region

    Private Sub GroupLogonXP_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupLogonXP.Enter

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Clicking the wallpaper picture selects its radio button, so the picture acts as a larger
        ' target for the same choice. Pictures 1 to 3 do this without checking whether the radio
        ' button is enabled.
        RadioWall1.Checked = True
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        RadioWall2.Checked = True
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        RadioWall3.Checked = True
    End Sub

    ''' <summary>
    ''' Unlike pictures 1 to 3, pictures 4 and 5 only select their radio button while it is enabled.
    ''' Clicking the picture of a disabled option does nothing.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If RadioWall4.Enabled = True Then
            RadioWall4.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Same enabled check as picture 4.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If RadioWall5.Enabled = True Then
            RadioWall5.Checked = True
        End If
    End Sub

    Private Sub TabPage4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage4.Click

    End Sub

    Private Sub btnBrandSeven_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrandSeven.Click
        ' Brand images are limited to .png, unlike the .bmp images used by the installer options.
        Brand.Filter = "PNG|*.png"
        Brand.Title = "Buscar Marca"
        If Brand.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtBrand.Text = Brand.FileName
            ' brandName keeps the result of onlyFileName beside the full path in txtBrand.
            ' XBrandSeven clears all three together.
            brandName = onlyFileName(Brand.FileName)
        End If

    End Sub

    Private Sub XBrandSeven_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles XBrandSeven.Click
        ' Clears the text, the dialog's FileName and brandName together so none of them keeps a
        ' stale brand.
        txtBrand.Text = ""
        Brand.FileName = ""
        brandName = ""
    End Sub

    '------------------------------ RESIZE -----------------------------------

    Private Sub main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

    End Sub

    ''' <summary>
    ''' Clamps height to the range 300 to 740, then picks the width from the height. For example,
    ''' dragging to 800 high gives 740 high and 490 wide, and dragging to 500 high gives 510 wide.
    ''' Only a height of exactly 740 gets the narrower width.
    ''' </summary>
    Private Sub main_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ResizeEnd

        If Me.Size.Height > 740 Then
            Me.Size = New Size(Me.Size.Width, 740)
        End If
        If Me.Size.Height < 300 Then
            Me.Size = New Size(Me.Size.Width, 300)
        End If

        ' This test runs after both clamps, so it sees the clamped height. The only widths a
        ' resize can end with are 510 and 490.
        If Me.Size.Height < 740 Then
            Me.Size = New Size(510, Me.Size.Height)
        Else
            Me.Size = New Size(490, Me.Size.Height)
        End If

    End Sub

    '-------------------- CURSOR THEME SELECTOR ----------------------
    Private Sub cursorbutton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton1.Click
        ' Fifteen cursor slots follow this pattern. Each browse button passes its own dialog, box
        ' and name field to pickFile with the .cur and .ani filter, and each CX button passes the
        ' same three to clearFile.
        pickFile(cursor1, cursorbox1, cursorFileName1, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX1.Click
        clearFile(cursor1, cursorbox1, cursorFileName1)
    End Sub

    Private Sub cursorbutton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton2.Click
        pickFile(cursor2, cursorbox2, cursorFileName2, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX2.Click
        clearFile(cursor2, cursorbox2, cursorFileName2)
    End Sub

    Private Sub cursorbutton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton3.Click
        pickFile(cursor3, cursorbox3, cursorFileName3, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX3.Click
        clearFile(cursor3, cursorbox3, cursorFileName3)
    End Sub

    Private Sub cursorbutton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton4.Click
        pickFile(cursor4, cursorbox4, cursorFileName4, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX4.Click
        clearFile(cursor4, cursorbox4, cursorFileName4)
    End Sub

    Private Sub cursorbutton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton5.Click
        pickFile(cursor5, cursorbox5, cursorFileName5, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX5.Click
        clearFile(cursor5, cursorbox5, cursorFileName5)
    End Sub

    Private Sub cursorbutton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton6.Click
        pickFile(cursor6, cursorbox6, cursorFileName6, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX6.Click
        clearFile(cursor6, cursorbox6, cursorFileName6)
    End Sub

    Private Sub cursorbutton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton7.Click
        pickFile(cursor7, cursorbox7, cursorFileName7, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX7.Click
        clearFile(cursor7, cursorbox7, cursorFileName7)
    End Sub

    Private Sub cursorbutton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton8.Click
        pickFile(cursor8, cursorbox8, cursorFileName8, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX8.Click
        clearFile(cursor8, cursorbox8, cursorFileName8)
    End Sub

    Private Sub cursorbutton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton9.Click
        pickFile(cursor9, cursorbox9, cursorFileName9, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX9.Click
        clearFile(cursor9, cursorbox9, cursorFileName9)
    End Sub

    Private Sub cursorbutton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton10.Click
        pickFile(cursor10, cursorbox10, cursorFileName10, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX10.Click
        clearFile(cursor10, cursorbox10, cursorFileName10)
    End Sub

    Private Sub cursorbutton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton11.Click
        pickFile(cursor11, cursorbox11, cursorFileName11, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX11.Click
        clearFile(cursor11, cursorbox11, cursorFileName11)
    End Sub

    Private Sub cursorbutton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton12.Click
        pickFile(cursor12, cursorbox12, cursorFileName12, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX12.Click
        clearFile(cursor12, cursorbox12, cursorFileName12)
    End Sub

    Private Sub cursorbutton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton13.Click
        pickFile(cursor13, cursorbox13, cursorFileName13, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX13.Click
        clearFile(cursor13, cursorbox13, cursorFileName13)
    End Sub

    Private Sub cursorbutton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton14.Click
        pickFile(cursor14, cursorbox14, cursorFileName14, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX14.Click
        clearFile(cursor14, cursorbox14, cursorFileName14)
    End Sub

    Private Sub cursorbutton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cursorbutton15.Click
        pickFile(cursor15, cursorbox15, cursorFileName15, "Cursores|*.cur;*.ani", "Buscar Cursor")
    End Sub

    Private Sub CX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CX15.Click
        clearFile(cursor15, cursorbox15, cursorFileName15)
    End Sub

    '-------------------- SOUND THEME SELECTOR ----------------------
    Private Sub soundButton18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton18.Click
        ' Slot 18 is handled inline rather than through pickFile. It uses the same .wav filter and
        ' title that sound slots 1 to 17 pass.
        sound18.Filter = "Sonidos|*.wav"
        sound18.Title = "Buscar Archivo de sonido"
        If sound18.ShowDialog = Windows.Forms.DialogResult.OK Then
            soundbox18.Text = sound18.FileName
            ' The full path goes to the box and the onlyFileName result goes to soundFileName18.
            ' SX18 clears both.
            soundFileName18 = onlyFileName(sound18.FileName)
        End If
    End Sub

    Private Sub SX18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX18.Click
        ' The dialog's FileName is left as it was here. Only the box and soundFileName18 are
        ' emptied.
        soundbox18.Text = ""
        soundFileName18 = ""
    End Sub

    Private Sub soundButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton1.Click
        ' Sound slots 1 to 17 each pass their own dialog, box and name field to pickFile, and the
        ' matching SX button passes the same three to clearFile.
        pickFile(sound1, soundbox1, soundFileName1, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX1.Click
        clearFile(sound1, soundbox1, soundFileName1)
    End Sub

    Private Sub soundButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton2.Click
        pickFile(sound2, soundbox2, soundFileName2, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX2.Click
        clearFile(sound2, soundbox2, soundFileName2)
    End Sub

    Private Sub soundButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton3.Click
        pickFile(sound3, soundbox3, soundFileName3, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX3.Click
        clearFile(sound3, soundbox3, soundFileName3)
    End Sub

    Private Sub soundButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton4.Click
        pickFile(sound4, soundbox4, soundFileName4, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX4.Click
        clearFile(sound4, soundbox4, soundFileName4)
    End Sub

    Private Sub soundButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton5.Click
        pickFile(sound5, soundbox5, soundFileName5, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX5.Click
        clearFile(sound5, soundbox5, soundFileName5)
    End Sub

    Private Sub soundButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton6.Click
        pickFile(sound6, soundbox6, soundFileName6, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX6.Click
        clearFile(sound6, soundbox6, soundFileName6)
    End Sub

    Private Sub soundButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton7.Click
        pickFile(sound7, soundbox7, soundFileName7, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX7.Click
        clearFile(sound7, soundbox7, soundFileName7)
    End Sub

    Private Sub soundButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton8.Click
        pickFile(sound8, soundbox8, soundFileName8, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX8.Click
        clearFile(sound8, soundbox8, soundFileName8)
    End Sub

    Private Sub soundButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton9.Click
        pickFile(sound9, soundbox9, soundFileName9, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX9.Click
        clearFile(sound9, soundbox9, soundFileName9)
    End Sub

    Private Sub soundButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton10.Click
        pickFile(sound10, soundbox10, soundFileName10, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX10.Click
        clearFile(sound10, soundbox10, soundFileName10)
    End Sub

    Private Sub soundButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton11.Click
        pickFile(sound11, soundbox11, soundFileName11, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX11.Click
        clearFile(sound11, soundbox11, soundFileName11)
    End Sub

    Private Sub soundButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton12.Click
        pickFile(sound12, soundbox12, soundFileName12, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX12.Click
        clearFile(sound12, soundbox12, soundFileName12)
    End Sub

    Private Sub soundButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton13.Click
        pickFile(sound13, soundbox13, soundFileName13, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX13.Click
        clearFile(sound13, soundbox13, soundFileName13)
    End Sub

    Private Sub soundButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton14.Click
        pickFile(sound14, soundbox14, soundFileName14, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX14.Click
        clearFile(sound14, soundbox14, soundFileName14)
    End Sub

    Private Sub soundButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton15.Click
        pickFile(sound15, soundbox15, soundFileName15, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX15.Click
        clearFile(sound15, soundbox15, soundFileName15)
    End Sub

    Private Sub soundButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton16.Click
        pickFile(sound16, soundbox16, soundFileName16, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX16.Click
        clearFile(sound16, soundbox16, soundFileName16)
    End Sub

    Private Sub soundButton17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles soundButton17.Click
        pickFile(sound17, soundbox17, soundFileName17, "Sonidos|*.wav", "Buscar Archivo de sonido")
    End Sub

    Private Sub SX17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SX17.Click
        clearFile(sound17, soundbox17, soundFileName17)
    End Sub

    'LOGON
    Private Sub LblLinkActiveLogon_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LblLinkActiveLogon.LinkClicked
        ' Process.Start given a web address hands it to the shell, which opens it in the default
        ' browser.
        System.Diagnostics.Process.Start("http://plugins.example/aplicaciones-para-windows-7/dot-theme-creator-1-5/plug-in-dot-theme-creator/")

        ' The activation button only becomes visible after the plug-in page has been opened from
        ' this link.
        btnActiveLogon.Visible = True
    End Sub

    ''' <summary>
    ''' comboOS index 0 needs two plug-in executables. Indexes 1 and 2 each need one. Indexes 3 and
    ''' 4 always show the "not available" group. Any other index changes nothing.
    ''' </summary>
    Private Sub btnActiveLogon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActiveLogon.Click
        ' Each supported index checks for its plug-in files under the Logon folder of App_Path().
        If comboOS.SelectedIndex = 0 Then
            ' Both files must exist for index 0. Because And does not short-circuit, both
            ' File.Exists calls run even when the first returns False.
            If System.IO.File.Exists(App_Path() & "Logon\LogonApplicationXP.exe") And System.IO.File.Exists(App_Path() & "Logon\BmpResEditor.exe") Then
                ' On success every index shows GroupLogon and GroupLogonSeven and hides
                ' GroupLogonXP and the not-available group, so GroupLogonXP stays hidden even for
                ' index 0.
                GroupLogon.Visible = True
                GroupLogonXP.Visible = False
                GroupLogonSeven.Visible = True
                groupLogonNotAvailable.Visible = False
                MsgBox("Logon activado correctamente", MsgBoxStyle.Information, "Logon")
            Else
                ' On failure GroupLogon is still shown, together with the not-available group, and
                ' the message points the user at the program folder.
                GroupLogon.Visible = True
                groupLogonNotAvailable.Visible = True
                GroupLogonXP.Visible = False
                GroupLogonSeven.Visible = False
                MsgBox("No se pudo activar el logon, verifique que instaló el plug-in en la carpeta del programa.", MsgBoxStyle.Information, "Logon")
            End If
        ElseIf comboOS.SelectedIndex = 1 Then
            If System.IO.File.Exists(App_Path() & "Logon\LogonApplicationVista.exe") Then
                GroupLogon.Visible = True
                GroupLogonXP.Visible = False
                GroupLogonSeven.Visible = True
                groupLogonNotAvailable.Visible = False
                MsgBox("Logon activado correctamente", MsgBoxStyle.Information, "Logon")
            Else
                GroupLogon.Visible = True
                groupLogonNotAvailable.Visible = True
                GroupLogonXP.Visible = False
                GroupLogonSeven.Visible = False
                MsgBox("No se pudo activar el logon, verifique que instaló el plug-in en la carpeta del programa.", MsgBoxStyle.Information, "Logon")
            End If
        ElseIf comboOS.SelectedIndex = 2 Then
            If System.IO.File.Exists(App_Path() & "Logon\LogonApplicationSeven.exe") Then
                GroupLogon.Visible = True
                GroupLogonXP.Visible = False
                GroupLogonSeven.Visible = True
                groupLogonNotAvailable.Visible = False
                MsgBox("Logon activado correctamente", MsgBoxStyle.Information, "Logon")
            Else
                GroupLogon.Visible = True
                groupLogonNotAvailable.Visible = True
                GroupLogonXP.Visible = False
                GroupLogonSeven.Visible = False
                MsgBox("No se pudo activar el logon, verifique que instaló el plug-in en la carpeta del programa.", MsgBoxStyle.Information, "Logon")
            End If
        ElseIf comboOS.SelectedIndex = 3 Then
            GroupLogon.Visible = True
            groupLogonNotAvailable.Visible = True
            GroupLogonXP.Visible = False
            GroupLogonSeven.Visible = False
            MsgBox("Logon aun no implementado en windows 8.", MsgBoxStyle.Information, "Logon")
        ElseIf comboOS.SelectedIndex = 4 Then
            GroupLogon.Visible = True
            groupLogonNotAvailable.Visible = True
            GroupLogonXP.Visible = False
            GroupLogonSeven.Visible = False
            MsgBox("Logon aun no implementado en windows 8.1.", MsgBoxStyle.Information, "Logon")
        End If

    End Sub

    Private Sub AutoColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoColor.CheckedChanged
        ' While automatic color is on, the panel is disabled and painted CornflowerBlue. Turning
        ' it off makes the panel transparent again.
        If AutoColor.Checked = True Then
            PanelColor.Enabled = False
            PanelColor.BackColor = Color.CornflowerBlue

        Else
            PanelColor.Enabled = True
            PanelColor.BackColor = Color.Transparent
        End If
    End Sub

End Class
