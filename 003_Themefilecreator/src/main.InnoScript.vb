' Builds the text of an Inno Setup installer script for a desktop theme and writes it into the
' innobox text box, from what the user picked on the form. innoScript clears innobox and then
' appends the sections in a fixed order: the optional issiScript prefix, then [Setup],
' [Languages], [CustomMessages], [Files], [Icons], [components] and [Run]. Each entry is added
' only when its form field is filled. comboOS.SelectedIndex, from 0 to 4, chooses the names,
' version limits and bundled fallback folders for each target system. The function returns "ok",
' or "no" when a needed shell folder is missing.
Imports System.IO
Partial Public Class main

    ''' <summary>
    ''' Rebuilds innobox.Text from scratch on every call, so earlier output never carries over. The
    ''' result is the string "ok" or "no". allOk becomes False only in the XP case (index 0) where
    ''' an msstyles file is chosen but has no shell folder beside it. Even then the rest of the
    ''' script is still written, so callers must check the returned value and not just whether
    ''' innobox has text.
    ''' </summary>
    Private Function innoScript()
        Dim allOk As Boolean
        allOk = True
        innobox.Text = ""
        ' issiScript() output goes before [Setup], so whatever it returns heads the script
        ' whenever issiFeature is on.
        If issiFeature Then innobox.Text = innobox.Text & issiScript()
        ' The AppId value is the "{" prefix joined to whatever getGUID() returns, so any change to
        ' the text getGUID returns changes the generated AppId line.
        innobox.Text = innobox.Text & "[Setup]" & vbCrLf & "AppId={" & getGUID() & vbCrLf
        ' Maps the target system index (0–4) to the installer's display name. Any other index,
        ' such as -1 when nothing is selected, writes "AppName=Error" instead of failing.
        Select Case comboOS.SelectedIndex
            Case 0
                innobox.Text = innobox.Text & "AppName=Windows XP Theme" & vbCrLf
            Case 1
                innobox.Text = innobox.Text & "AppName=Windows Vista Theme" & vbCrLf
            Case 2
                innobox.Text = innobox.Text & "AppName=Windows 7 Theme" & vbCrLf
            Case 3
                innobox.Text = innobox.Text & "AppName=Windows 8 Theme" & vbCrLf
            Case 4
                innobox.Text = innobox.Text & "AppName=Windows 8.1 Theme" & vbCrLf
            Case Else
                innobox.Text = innobox.Text & "AppName=Error" & vbCrLf
        End Select
        ' Fixed publisher and DisableDirPage=yes, so the user is never asked where to install and
        ' the files go to DefaultDirName.
        innobox.Text = innobox.Text & "AppPublisher = theme-author.example" & vbCrLf & "DisableDirPage = yes" & vbCrLf
        Select Case comboOS.SelectedIndex
            Case 0
                ' The setup file name and version name both take the form "[system label] theme
                ' name". For example, index 2 with theme "Aero" gives "[Windows 7 Theme] Aero".
                ' This select has no Case Else, so an out-of-range index writes neither line.
                innobox.Text = innobox.Text & "OutputBaseFilename=[Windows XP Theme] " & themeboxname.Text & vbCrLf & "AppVerName =[Windows XP Theme] " & themeboxname.Text & vbCrLf
            Case 1
                innobox.Text = innobox.Text & "OutputBaseFilename=[Windows Vista Theme] " & themeboxname.Text & vbCrLf & "AppVerName =[Windows Vista Theme] " & themeboxname.Text & vbCrLf
            Case 2
                innobox.Text = innobox.Text & "OutputBaseFilename=[Windows 7 Theme] " & themeboxname.Text & vbCrLf & "AppVerName =[Windows 7 Theme] " & themeboxname.Text & vbCrLf
            Case 3
                innobox.Text = innobox.Text & "OutputBaseFilename=[Windows 8 Theme] " & themeboxname.Text & vbCrLf & "AppVerName =[Windows 8 Theme] " & themeboxname.Text & vbCrLf
            Case 4
                innobox.Text = innobox.Text & "OutputBaseFilename=[Windows 8.1 Theme] " & themeboxname.Text & vbCrLf & "AppVerName =[Windows 8.1 Theme] " & themeboxname.Text & vbCrLf
        End Select
        ' The compiled setup goes to the folder chosen in the innoSetupFile folder dialog.
        innobox.Text = innobox.Text & "Compression = lzma" & vbCrLf & "SolidCompression = yes" & vbCrLf & "OutputDir=" & innoSetupFile.SelectedPath & vbCrLf
        Select Case comboOS.SelectedIndex
            Case 0
                ' Each case limits installation to a version range: MinVersion is included and
                ' OnlyBelowVersion is excluded. For example, index 2 accepts 6.1 and refuses 6.2
                ' and above. The program-files folder {pf}\themes\<system folder>\<theme name>
                ' becomes the default install directory.
                innobox.Text = innobox.Text & "DefaultDirName={pf}\themes\xp theme\" & themeboxname.Text & vbCrLf & "DefaultGroupName=Windows XP Theme" & vbCrLf & "MinVersion= 5.1" & vbCrLf & "OnlyBelowVersion= 6.0" & vbCrLf
            Case 1
                innobox.Text = innobox.Text & "DefaultDirName={pf}\themes\Vista theme\" & themeboxname.Text & vbCrLf & "DefaultGroupName=Windows Vista Theme" & vbCrLf & "MinVersion= 6.0" & vbCrLf & "OnlyBelowVersion= 6.1" & vbCrLf
            Case 2
                innobox.Text = innobox.Text & "DefaultDirName={pf}\themes\Seven theme\" & themeboxname.Text & vbCrLf & "DefaultGroupName=Windows Seven Theme" & vbCrLf & "MinVersion= 6.1" & vbCrLf & "OnlyBelowVersion= 6.2" & vbCrLf
            Case 3
                innobox.Text = innobox.Text & "DefaultDirName={pf}\themes\8 theme\" & themeboxname.Text & vbCrLf & "DefaultGroupName=Windows 8 Theme" & vbCrLf & "MinVersion= 6.2" & vbCrLf & "OnlyBelowVersion= 6.3" & vbCrLf
            Case 4
                innobox.Text = innobox.Text & "DefaultDirName={pf}\themes\8.1 theme\" & themeboxname.Text & vbCrLf & "DefaultGroupName=Windows 8.1 Theme" & vbCrLf & "MinVersion= 6.3" & vbCrLf & "OnlyBelowVersion= 6.4" & vbCrLf
        End Select
        ' Administrator rights are required because the [Files] entries below write under
        ' {win}\Resources.
        innobox.Text = innobox.Text & "PrivilegesRequired = admin" & vbCrLf
        ' Checks the license text box but writes the innoLicence dialog's FileName, so the box and
        ' the dialog must be kept in step by the code that fills them.
        If innoLicenceBox.Text <> "" Then innobox.Text = innobox.Text & "LicenseFile=" & innoLicence.FileName & vbCrLf
        ' The large wizard image is used when innoImageBox is set and either issiFeature is off or
        ' no issi welcome image is set. For example, with issiFeature on and issiWelcomeBox
        ' filled, the line is left out even though innoImageBox has a value.
        If (((innoImageBox.Text <> "") And issiFeature And (issiWelcomeBox.Text = "")) Or ((issiFeature = False) And (innoImageBox.Text <> ""))) Then innobox.Text = innobox.Text & "WizardImageFile = " & innoImage.FileName & vbCrLf
        ' Same rule for the small wizard image: the issi banner image, when set, takes its place.
        If (((innoImage2Box.Text <> "") And issiFeature And (issiBannerBox.Text = "")) Or ((issiFeature = False) And (innoImage2Box.Text <> ""))) Then innobox.Text = innobox.Text & "WizardSmallImageFile = " & innoImage2.FileName & vbCrLf
        If innoIcoBox.Text <> "" Then innobox.Text = innobox.Text & "SetupIconFile = " & innoIco.FileName & vbCrLf
        ' The password text is written into the script exactly as typed.
        If issiPasswordField.Text <> "" Then innobox.Text = innobox.Text & "Password = " & issiPasswordField.Text & vbCrLf
        ' Declares eight languages. The names used here (english, portuguese, spanish, fr, ja, ru,
        ' de, it) are repeated in the Languages: parameters of later entries, so renaming one here
        ' needs the same change there.
        innobox.Text = innobox.Text & "[Languages]" & vbCrLf & "Name: english; MessagesFile: compiler:Default.isl" & vbCrLf & "Name: portuguese; MessagesFile: compiler:Languages\Portuguese.isl;" & vbCrLf & "Name: spanish; MessagesFile: compiler:Languages\Spanish.isl;" & vbCrLf & "Name: fr; MessagesFile: compiler:Languages\French.isl" & vbCrLf & "Name: ja; MessagesFile: compiler:Languages\Japanese.isl" & vbCrLf & "Name: ru; MessagesFile: compiler:Languages\Russian.isl" & vbCrLf & "Name: de; MessagesFile: compiler:Languages\German.isl" & vbCrLf & "Name: it; MessagesFile: compiler:Languages\Italian.isl" & vbCrLf
        If issiFeature Then
            ' Custom messages exist only in english and spanish variants. The other declared
            ' languages get no issiAbout or issiTxtAboutButton text from this section.
            innobox.Text = innobox.Text & "[CustomMessages]" & vbCrLf & "english.issiAbout=Installer Made With Dot Theme Creator http://www.theme-author.example" + vbCrLf + "spanish.issiAbout=Instalador Hecho con Dot Theme Creator http://www.theme-author.example" + vbCrLf + "english.issiTxtAboutButton=About..." + vbCrLf + "spanish.issiTxtAboutButton=Acerca..." + vbCrLf
            If (issiUrlBox.Text <> "http://") And (issiUrlBox.Text <> "") Then innobox.Text = innobox.Text & "ProgramOnTheWeb=Go to the author's web" + vbCrLf + "spanish.ProgramOnTheWeb=Visitar la web del autor" + vbCrLf
        End If

        innobox.Text = innobox.Text & "[Files]" & vbCrLf
        ' These four suffixes are appended to entries so each file, icon or run line can belong to
        ' an optional installer component. All stay empty unless chkInstallerOptions is checked,
        ' and then the entries install unconditionally.
        Dim directoryOptions As String
        Dim tmpLogonOptions As String
        Dim tmpCMOptions As String
        Dim tmpOptionsWallpaper As String
        directoryOptions = ""
        tmpLogonOptions = ""
        tmpCMOptions = ""
        tmpOptionsWallpaper = ""

        ' Each suffix names a component that must also appear in the [components] section written
        ' near the end, which declares theme, logon, cm and wallpaper.
        If chkInstallerOptions.Checked Then
            directoryOptions = " Components: theme;"
            tmpLogonOptions = " Components: logon;"
            tmpCMOptions = " Components: cm;"
            tmpOptionsWallpaper = " Components: wallpaper;"
        End If

        ' The issi media files get the dontcopy flag, so they are packed into the setup but never
        ' installed to a destination folder.
        If issiFeature And issiMusicBox.Text <> "" Then innobox.Text = innobox.Text & "Source: " & issiMusic.FileName & "; Flags: dontcopy" & vbCrLf
        If issiFeature And issiWelcomeBox.Text <> "" Then innobox.Text = innobox.Text & "Source: " & issiWelcome.FileName & "; Flags: dontcopy" & vbCrLf
        If issiFeature And issiBannerBox.Text <> "" Then innobox.Text = innobox.Text & "Source: " & issiBanner.FileName & "; Flags: dontcopy" & vbCrLf
        If issiFeature And issiFinishBox.Text <> "" Then innobox.Text = innobox.Text & "Source: " & issiFinish.FileName & "; Flags: dontcopy" & vbCrLf
        If issiFeature And issiSpashBox.Text <> "" Then innobox.Text = innobox.Text & "Source: " & issiSplash.FileName & "; Flags: dontcopy" & vbCrLf

        ' The .theme file is read from the folder in the Temp environment variable under the
        ' theme's name. For example, theme "Aero" reads %Temp%\Aero.theme, so that file must
        ' already exist there before the script is compiled.
        innobox.Text = innobox.Text & "Source:" & Environment.GetEnvironmentVariable("Temp") & "\" & themeboxname.Text & ".theme; DestDir: {win}\Resources\Themes\;" & directoryOptions & vbCrLf

        ' The brand file is packaged for Windows 7 and later (index 2 and up).
        If txtBrand.Text <> "" And comboOS.SelectedIndex >= 2 Then innobox.Text = innobox.Text & "Source:" & Brand.FileName & "; DestDir:{win}\Resources\Themes\" & themeboxname.Text & "\;" & directoryOptions & vbCrLf

        ' Beside the msstyles file, the code looks for a "shell" folder and, inside that branch,
        ' an "en-us" folder. When these are missing it falls back to per-system copies under
        ' App_Path().
        If msstylesBox.Text <> "" Then
            innobox.Text = innobox.Text & "Source:" + msstyle.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & ";" & directoryOptions & vbCrLf
            ' onlyFolderPath gives the folder of the chosen msstyles file. A shell folder there is
            ' copied recursively into the theme's Shell subfolder.
            If Directory.Exists(onlyFolderPath(msstyle.FileName) & "\shell\") Then
                innobox.Text = innobox.Text & "Source:" & onlyFolderPath(msstyle.FileName) & "\shell\*" & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\Shell; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                ' The en-us check happens only when a shell folder exists. If en-us is absent, the
                ' bundled en-US files for the selected system are used instead. Index 0 has no
                ' case here, so nothing is added for it.
                If Directory.Exists(onlyFolderPath(msstyle.FileName) & "\en-us\") Then
                    innobox.Text = innobox.Text & "Source:" & onlyFolderPath(msstyle.FileName) & "\en-us\*" & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\en-us; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                Else
                    ' Bundled fallback folders are chosen by index: VistaFiles (1), SevenFiles
                    ' (2), 8Files (3) and 81Files (4). All sit under App_Path() and are copied
                    ' recursively into \en-us.
                    Select Case comboOS.SelectedIndex
                        Case 1
                            innobox.Text = innobox.Text & "Source:" & App_Path() & "VistaFiles\en-US\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\en-us; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                        Case 2
                            innobox.Text = innobox.Text & "Source:" & App_Path() & "SevenFiles\en-US\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\en-us; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                        Case 3
                            innobox.Text = innobox.Text & "Source:" & App_Path() & "8Files\en-US\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\en-us; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                        Case 4
                            innobox.Text = innobox.Text & "Source:" & App_Path() & "81Files\en-US\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\en-us; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                    End Select
                End If
            Else
                ' sin shell 
                Select Case comboOS.SelectedIndex
                    ' For index 0, a missing shell folder cannot be filled from a bundled copy.
                    ' The user is told in a Spanish message box, and the function will return
                    ' "no".
                    Case 0
                        MsgBox("No existe la carpeta Shell adjunto con su estilo, arregle esto antes de continuar.", MsgBoxStyle.Information)
                        allOk = False
                    ' For indexes 1–4, the bundled shell folder for that system stands in for the
                    ' missing one beside the msstyles file.
                    Case 1
                        innobox.Text = innobox.Text & "Source:" & App_Path() & "VistaFiles\shell\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\Shell; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                    Case 2
                        innobox.Text = innobox.Text & "Source:" & App_Path() & "SevenFiles\shell\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\Shell; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                    Case 3
                        innobox.Text = innobox.Text & "Source:" & App_Path() & "8Files\shell\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\Shell; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                    Case 4
                        innobox.Text = innobox.Text & "Source:" & App_Path() & "81Files\shell\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\Shell; Flags: ignoreversion recursesubdirs createallsubdirs;" & directoryOptions & vbCrLf
                End Select
            End If

        End If

        ' Five icon slots, each copied into the theme's \ico subfolder when its text box is
        ' filled. Each slot's box is tested, and the matching dialog's FileName is what gets
        ' written.
        If icoBox1.Text <> "" Then innobox.Text = innobox.Text & "Source:" & ico1.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\ico;" & directoryOptions & vbCrLf
        If icoBox2.Text <> "" Then innobox.Text = innobox.Text & "Source:" & ico2.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\ico;" & directoryOptions & vbCrLf
        If icoBox3.Text <> "" Then innobox.Text = innobox.Text & "Source:" & ico3.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\ico;" & directoryOptions & vbCrLf
        If icoBox4.Text <> "" Then innobox.Text = innobox.Text & "Source:" & ico4.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\ico;" & directoryOptions & vbCrLf
        If icoBox5.Text <> "" Then innobox.Text = innobox.Text & "Source:" & ico5.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\ico;" & directoryOptions & vbCrLf
        ' The single wallpaper belongs to the theme component. The extra wallpaper folder on the
        ' next line is copied recursively and uses the separate wallpaper component suffix.
        If wallbox1.Text <> "" Then innobox.Text = innobox.Text & "Source:" & wallpaper1.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\wallpaper;" & directoryOptions & vbCrLf
        ' The whole folder chosen in extraWallpaperFolder is copied with its subfolders into the
        ' theme's \wallpaper folder.
        If extraWallpaperBox.Text <> "" Then innobox.Text = innobox.Text & "Source:" & extraWallpaperFolder.SelectedPath & "\*; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\wallpaper;  Flags: ignoreversion recursesubdirs createallsubdirs;" & tmpOptionsWallpaper & vbCrLf
        ' Fifteen cursor slots follow the same pattern, all going into \cursors.
        If cursorbox1.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor1.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox2.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor2.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox3.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor3.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox4.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor4.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox5.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor5.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox6.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor6.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox7.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor7.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox8.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor8.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox9.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor9.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox10.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor10.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox11.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor11.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox12.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor12.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox13.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor13.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox14.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor14.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        If cursorbox15.Text <> "" Then innobox.Text = innobox.Text & "Source:" & cursor15.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cursors;" & directoryOptions & vbCrLf
        ' Eighteen sound slots, all going into \sound.
        If soundbox1.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound1.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox2.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound2.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox3.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound3.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox4.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound4.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox5.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound5.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox6.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound6.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox7.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound7.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox8.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound8.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox9.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound9.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox10.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound10.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox11.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound11.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox12.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound12.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox13.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound13.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox14.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound14.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox15.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound15.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox16.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound16.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox17.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound17.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        If soundbox18.Text <> "" Then innobox.Text = innobox.Text & "Source:" & sound18.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\sound;" & directoryOptions & vbCrLf
        ' The screensaver goes into its own \screensaver subfolder under the theme.
        If txtScreenSaver.Text <> "" Then innobox.Text = innobox.Text & "Source:" & screensaver.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\screensaver;" & directoryOptions & vbCrLf

        ' The five context-menu files use the cm component suffix rather than the theme one, so
        ' they can be deselected separately.
        If txtCMF1.Text <> "" Then innobox.Text = innobox.Text & "Source:" & CMF1.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cmf;" & tmpCMOptions & vbCrLf
        If txtCMF2.Text <> "" Then innobox.Text = innobox.Text & "Source:" & CMF2.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cmf;" & tmpCMOptions & vbCrLf
        If txtCMF3.Text <> "" Then innobox.Text = innobox.Text & "Source:" & CMF3.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cmf;" & tmpCMOptions & vbCrLf
        If txtCMF4.Text <> "" Then innobox.Text = innobox.Text & "Source:" & CMF4.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cmf;" & tmpCMOptions & vbCrLf
        If txtCMF5.Text <> "" Then innobox.Text = innobox.Text & "Source:" & CMF5.FileName & "; DestDir: {win}\Resources\Themes\" & themeboxname.Text & "\cmf;" & tmpCMOptions & vbCrLf
        'logon files
        If txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 2 And File.Exists(App_Path() & "Logon\" & "LogonApplicationSeven.exe") Then
            ' The chosen background (logonSevenPath) is installed under the fixed name
            ' backgroundDefault.jpg in {win}\Resources\Logon\<theme>, next to the logon
            ' application.
            innobox.Text = innobox.Text & "Source:" & logonSevenPath & "; DestDir: {win}\Resources\Logon\" & themeboxname.Text & "; DestName: backgroundDefault.jpg;" & tmpLogonOptions & vbCrLf & "Source:" & App_Path() & "Logon\" & "LogonApplicationSeven.exe; DestDir: {win}\Resources\Logon\" & themeboxname.Text & ";" & tmpLogonOptions & vbCrLf
        End If
        ' Vista (index 1) follows the same pattern with LogonApplicationVista.exe.
        If txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 1 And File.Exists(App_Path() & "Logon\" & "LogonApplicationVista.exe") Then
            innobox.Text = innobox.Text & "Source:" & logonSevenPath & "; DestDir: {win}\Resources\Logon\" & themeboxname.Text & "; DestName: backgroundDefault.jpg;" & tmpLogonOptions & vbCrLf & "Source:" & App_Path() & "Logon\" & "LogonApplicationVista.exe; DestDir: {win}\Resources\Logon\" & themeboxname.Text & ";" & tmpLogonOptions & vbCrLf
        End If


        ' XP (index 0) additionally requires BmpResEditor.exe.
        If txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 0 And File.Exists(App_Path() & "Logon\" & "LogonApplicationXP.exe") And File.Exists(App_Path() & "Logon\" & "BmpResEditor.exe") Then
            ' The two XP helpers go into the shared {pf}\themes\xp theme folder with sharedfile
            ' and uninsneveruninstall, so uninstalling one theme leaves them in place.
            innobox.Text = innobox.Text & "Source:" & logonSevenPath & "; DestDir: {win}\Resources\Logon\" & themeboxname.Text & "; DestName: backgroundDefault.jpg;" & tmpLogonOptions & vbCrLf & "Source:" & App_Path() & "Logon\" & "LogonApplicationXP.exe; DestDir: {pf}\themes\xp theme\; Flags: sharedfile uninsneveruninstall;" & tmpLogonOptions & vbCrLf & "Source:" & App_Path() & "Logon\" & "BmpResEditor.exe; DestDir: {pf}\themes\xp theme\; Flags: sharedfile uninsneveruninstall;" & tmpLogonOptions & vbCrLf
        End If
        'iconos
        innobox.Text = innobox.Text & "[Icons]" & vbCrLf & "Name: {group}\" & themeboxname.Text & "\" & themeboxname.Text & "; Filename: {win}\Resources\Themes\" & themeboxname.Text & ".Theme;" & directoryOptions & vbCrLf & "Name: {group}\" & themeboxname.Text & "\{cm:UninstallProgram,Themes}; Filename: {uninstallexe}" & vbCrLf
        ' A wallpapers shortcut that opens the installed wallpaper folder is added only when an
        ' extra wallpaper folder was packaged.
        If extraWallpaperBox.Text <> "" Then
            innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\wallpapers; Filename: {win}\Resources\Themes\" & themeboxname.Text & "\wallpaper;" & tmpOptionsWallpaper & vbCrLf
        End If
        ' Each logon tool gets two shortcuts. The Spanish one passes /sp, and the other seven
        ' languages get one with no parameters. Only the shortcut matching the install language is
        ' created.
        If txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 2 And File.Exists(App_Path() & "Logon\" & "LogonApplicationSeven.exe") Then
            innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\Administrar Logon; Filename: {win}\Resources\Logon\" & themeboxname.Text & "\LogonApplicationSeven.exe; Parameters: /sp;" & " Languages: spanish;" & tmpLogonOptions & vbCrLf & "Name: {group}\" & themeboxname.Text & "\Set a Logon; Filename: {win}\Resources\Logon\" & themeboxname.Text & "\LogonApplicationSeven.exe;" & " Languages: english portuguese fr ja ru de it;" & tmpLogonOptions & vbCrLf
        End If
        If txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 1 And File.Exists(App_Path() & "Logon\" & "LogonApplicationVista.exe") Then
            innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\Administrar Logon; Filename: {win}\Resources\Logon\" & themeboxname.Text & "\LogonApplicationVista.exe; Parameters: /sp;" & " Languages: spanish;" & tmpLogonOptions & vbCrLf & "Name: {group}\" & themeboxname.Text & "\Set a Logon; Filename: {win}\Resources\Logon\" & themeboxname.Text & "\LogonApplicationVista.exe;" & " Languages: english portuguese fr ja ru de it;" & tmpLogonOptions & vbCrLf
        End If
        If txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 0 And File.Exists(App_Path() & "Logon\" & "LogonApplicationXP.exe") And File.Exists(App_Path() & "Logon\" & "BmpResEditor.exe") Then
            ' The XP shortcuts also pass /f with the installed backgroundDefault.jpg path, because
            ' the XP tool is installed in a shared folder rather than beside the background.
            innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\Administrar Logon; Filename: {pf}\themes\xp theme\LogonApplicationXP.exe; Parameters: /sp /f {win}\Resources\Logon\" & themeboxname.Text & "\backgroundDefault.jpg;" & " Languages: spanish;" & tmpLogonOptions & vbCrLf & "Name: {group}\" & themeboxname.Text & "\Set a Logon; Filename: {pf}\themes\xp theme\LogonApplicationXP.exe; Parameters: /f {win}\Resources\Logon\" & themeboxname.Text & "\backgroundDefault.jpg;" & " Languages:  english portuguese fr ja ru de it;" & tmpLogonOptions & vbCrLf
        End If
        ' Shortcut numbers follow the slot, not the count of filled slots. If only CMF3 is set for
        ' theme "Aero", the single shortcut is "CM Aero 3". It points at the installed copy, found
        ' by onlyFileName of the source path.
        If txtCMF1.Text <> "" Then innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\" & "CM " & themeboxname.Text & " 1; Filename: {win}\Resources\Themes\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF1.FileName) & ";" & tmpCMOptions & vbCrLf
        If txtCMF2.Text <> "" Then innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\" & "CM " & themeboxname.Text & " 2; Filename: {win}\Resources\Themes\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF2.FileName) & ";" & tmpCMOptions & vbCrLf
        If txtCMF3.Text <> "" Then innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\" & "CM " & themeboxname.Text & " 3; Filename: {win}\Resources\Themes\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF3.FileName) & ";" & tmpCMOptions & vbCrLf
        If txtCMF4.Text <> "" Then innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\" & "CM " & themeboxname.Text & " 4; Filename: {win}\Resources\Themes\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF4.FileName) & ";" & tmpCMOptions & vbCrLf
        If txtCMF5.Text <> "" Then innobox.Text = innobox.Text & "Name: {group}\" & themeboxname.Text & "\" & "CM " & themeboxname.Text & " 5; Filename: {win}\Resources\Themes\" & themeboxname.Text & "\cmf\" & onlyFileName(CMF5.FileName) & ";" & tmpCMOptions & vbCrLf
        'componentes
        If chkInstallerOptions.Checked Then
            ' The blank line before the header only separates sections visually in the generated
            ' script.
            innobox.Text = innobox.Text & vbCrLf & "[components]" & vbCrLf
            ' The theme component is always declared when components are enabled, since every
            ' theme entry above references it.
            innobox.Text = innobox.Text & "Name: theme; Description: Theme; Languages: ;" & " Flags: checkablealone; Types: custom full" & vbCrLf

            ' Declares the logon component only when one of the three logon conditions used for
            ' [Files] holds. Otherwise the logon suffix is never used, and declaring it would show
            ' an empty choice.
            If (txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 2 And File.Exists(App_Path() & "Logon\" & "LogonApplicationSeven.exe")) Or (txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 1 And File.Exists(App_Path() & "Logon\" & "LogonApplicationVista.exe")) Or (txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 0 And File.Exists(App_Path() & "Logon\" & "LogonApplicationXP.exe") And File.Exists(App_Path() & "Logon\" & "BmpResEditor.exe")) Then
                innobox.Text = innobox.Text & "Name: logon; Description: Logon; Flags: checkablealone; Types: custom full" & vbCrLf
            End If

            ' The cm component is declared when any of the five context-menu slots is filled. IIf
            ' evaluates both branches, which is harmless here because both are plain strings.
            innobox.Text = innobox.Text & IIf((txtCMF1.Text <> "") Or (txtCMF2.Text <> "") Or (txtCMF3.Text <> "") Or (txtCMF4.Text <> "") Or (txtCMF5.Text <> ""), "Name: cm; Description: Context menu; Languages: ;" & " Flags: checkablealone; Types: custom full" & vbCrLf, "")
            ' The wallpaper component is declared only when the extra wallpaper folder entry that
            ' uses it exists.
            innobox.Text = innobox.Text & IIf(extraWallpaperBox.Text <> "", "Name: wallpaper; Description: Extra Wallpapers; Languages: ;" & " Flags: checkablealone; Types: custom full" & vbCrLf, "")
        End If

        'correr programa
        If issiWelcomeBox.Text = "" Then
            ' The whole [Run] section, including the apply-theme option, is skipped when an issi
            ' welcome image is set. This is the same field that controls WizardImageFile earlier.
            innobox.Text = innobox.Text & "[Run]" & vbCrLf
            ' Only indexes 0–2 get an apply-theme entry. For indexes 3 and 4 the [Run] header is
            ' written with no apply-theme line under it.
            If (comboOS.SelectedIndex = 0) Or (comboOS.SelectedIndex = 1) Or (comboOS.SelectedIndex = 2) Then
                ' Runs desk.cpl through rundll32 to open the installed theme. Inside the quoted
                ' Parameters value, each doubled quote becomes a literal quote. For theme "Aero"
                ' the value ends /file:""{win}\Resources\Themes\Aero.Theme""" and the last quote
                ' closes the value. There is a Spanish entry and an entry for the other seven
                ' languages.
                innobox.Text = innobox.Text & "Filename: " & """" & "{win}\system32\rundll32.exe" & """" & "; Parameters: " & """" & "{win}\system32\shell32.dll,Control_RunDLL {win}\system32\desk.cpl desk,@Themes /Action:OpenTheme" & " /file:" & """" & """" & "{win}\Resources\Themes\" & themeboxname.Text & ".Theme" & """" & """" & """" & "; Description: " & """" & "Aplicar Tema" & """" & "; Flags: nowait postinstall skipifsilent; Languages: spanish;" & directoryOptions & vbCrLf & "Filename: " & """" & "{win}\system32\rundll32.exe" & """" & "; Parameters: " & """" & "{win}\system32\shell32.dll,Control_RunDLL {win}\system32\desk.cpl desk,@Themes /Action:OpenTheme" & " /file:" & """" & """" & "{win}\Resources\Themes\" & themeboxname.Text & ".Theme" & """" & """" & """" & "; Description: " & """" & "Apply Theme" & """" & "; Flags: nowait postinstall skipifsilent; Languages:  " & " english portuguese fr ja ru de it;" & directoryOptions & vbCrLf
            End If

            If Not txtLogonSeven.Text = "" And comboOS.SelectedIndex = 2 And File.Exists(App_Path() & "Logon\" & "LogonApplicationSeven.exe") Then
                ' Offers to start the Windows 7 logon tool after setup, with /sp for Spanish and
                ' no parameters otherwise. runascurrentuser starts it under the installing user's
                ' account.
                innobox.Text = innobox.Text & "Filename: " & """" & "{win}\Resources\Logon\" & themeboxname.Text & "\LogonApplicationSeven.exe" & """" & "; Parameters:" & """" & "/sp" & """" & "; Description: " & """" & "Iniciar Logon Changer" & """" & " ;" & "Flags: nowait postinstall skipifsilent runascurrentuser; Languages: spanish;" & tmpLogonOptions & vbCrLf & "Filename: " & """" & "{win}\Resources\Logon\" & themeboxname.Text & "\LogonApplicationSeven.exe" & """" & "; Description: " & """" & "Run Logon Changer" & """" & " ;" & "Flags: nowait postinstall skipifsilent runascurrentuser; Languages: english portuguese fr ja ru de it;" & tmpLogonOptions & vbCrLf
            End If

            If txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 1 And File.Exists(App_Path() & "Logon\" & "LogonApplicationVista.exe") Then
                ' The Vista tool is offered in the same way.
                innobox.Text = innobox.Text & "Filename: " & """" & "{win}\Resources\Logon\" & themeboxname.Text & "\LogonApplicationVista.exe" & """" & "; Parameters:" & """" & "/sp" & """" & "; Description: " & """" & "Iniciar Logon Changer" & """" & " ;" & "Flags: nowait postinstall skipifsilent runascurrentuser; Languages: spanish;" & tmpLogonOptions & vbCrLf & "Filename: " & """" & "{win}\Resources\Logon\" & themeboxname.Text & "\LogonApplicationVista.exe" & """" & "; Description: " & """" & "Run Logon Changer" & """" & " ;" & "Flags: nowait postinstall skipifsilent runascurrentuser; Languages: english portuguese fr ja ru de it;" & tmpLogonOptions & vbCrLf
            End If

            If txtLogonSeven.Text <> "" And comboOS.SelectedIndex = 0 And File.Exists(App_Path() & "Logon\" & "LogonApplicationXP.exe") And File.Exists(App_Path() & "Logon\" & "BmpResEditor.exe") Then
                ' The XP tool is started from the shared program-files folder and given the
                ' installed background with /f. Only the Spanish entry also passes /sp.
                innobox.Text = innobox.Text & "Filename: " & """" & "{pf}\themes\xp theme\LogonApplicationXP.exe" & """" & "; Parameters: " & """" & "/sp /f {win}\Resources\Logon\" & themeboxname.Text & "\backgroundDefault.jpg" & """" & "; Description: " & """" & "Iniciar Logon Changer" & """" & " ;" & "Flags: nowait postinstall skipifsilent runascurrentuser; Languages: spanish;" & tmpLogonOptions & vbCrLf & "Filename: " & """" & "{pf}\themes\xp theme\LogonApplicationXP.exe" & """" & "; Parameters: " & """" & " /f {win}\Resources\Logon\" & themeboxname.Text & "\backgroundDefault.jpg" & """" & "; Description: " & """" & "Run Logon Changer" & """" & " ;" & "Flags: nowait postinstall skipifsilent runascurrentuser; Languages: english portuguese fr ja ru de it;" & tmpLogonOptions & vbCrLf
            End If
        End If
        ' The result reflects only the missing-shell check for index 0. Every other skipped or
        ' empty field still returns "ok".
        If allOk = True Then
            Return "ok"
        Else
            Return "no"
        End If
    End Function
End Class
