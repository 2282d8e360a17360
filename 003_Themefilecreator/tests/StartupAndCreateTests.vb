' Start-up (Inno Setup found or not, the ISSI panel and its folder notice, registration), a refused key,
' and Create to a folder, a ZIP and an installer, with the rules they rest on. Temp is a scratch
' folder for each test; picks are set up as the pick handlers leave them (dialog and box).
Public Class StartupAndCreateTests
    Implements IDisposable
    ''' <summary>
    ''' A random folder is made under the real temp path for each test, and Dispose deletes it with
    ''' everything in it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly oldTemp As String = Environment.GetEnvironmentVariable("Temp")
    Private ReadOnly msgs As New List(Of String)
    Private ReadOnly f As New Global.Theme_file_creator.main()
    Private Shared ReadOnly Beside As String = Global.Theme_file_creator.myLib.HelperClass.App_Path()

    Sub New()
        Directory.CreateDirectory(Path.Combine(dir, "temp"))
        ' Temp is pointed at dir/temp so that the script and the compressed logon image land where
        ' the tests read them. Dispose restores the old value.
        Environment.SetEnvironmentVariable("Temp", Path.Combine(dir, "temp"))
        ' Every expected path and file name below uses this theme name.
        f.themeboxname.Text = "Mi Tema"
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        Environment.SetEnvironmentVariable("Temp", oldTemp)
        Directory.Delete(dir, True)
    End Sub

    ''' <summary>Calls a Private member, closing each message box it opens and keeping its text in msgs.</summary>
    Private Function Invoke(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim result As Object = Nothing
        ' The texts of the message boxes opened during the call go into msgs in order, and the
        ' return value leaves the lambda through result.
        msgs.AddRange(Boxes(Sub() result = target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(target, args)).Select(Function(b) b.Text))
        Return result
    End Function

    Private Function Pick(ByVal name As String) As String
        ' Each pick is a real file holding its own name, with its folders created, so checks that
        ' it exists pass.
        Dim p = Path.Combine(dir, name)
        Directory.CreateDirectory(Path.GetDirectoryName(p))
        File.WriteAllText(p, name)
        Return p
    End Function

    ''' <summary>A style with its shell and en-us folders beside it, an icon, a cursor, a sound and a logon image; then Create scripts.</summary>
    Private Sub Theme(ByVal os As Integer)
        ' The system is set before the picks. The shell and en-us folders beside the style count
        ' as its complete set.
        f.comboOS.SelectedIndex = os
        f.msstyle.FileName = Pick("style/aero.msstyles") : f.msstylesBox.Text = f.msstyle.FileName
        Pick("style/shell/shellstyle.dll") : Pick("style/en-us/aero.msstyles.mui")
        f.ico1.FileName = Pick("pc.ico") : f.icoBox1.Text = f.ico1.FileName
        f.cursor1.FileName = Pick("arrow.cur") : f.cursorbox1.Text = f.cursor1.FileName
        f.sound2.FileName = Pick("ding.wav") : f.soundbox2.Text = f.sound2.FileName
        f.logonSevenPath = Pick("logon.jpg") : f.txtLogonSeven.Text = f.logonSevenPath
        Invoke(f, "themebuttonreload_Click", f, EventArgs.Empty)
        Assert.True(f.createFile.Enabled)
    End Sub

    ''' <summary>
    ''' These paths are relative to the output root and use forward slashes, so they serve both
    ''' Path.Combine and ZIP entry names. The logon entries are the Windows 7 ones.
    ''' </summary>
    Private Shared ReadOnly Packed As String() = {"Themes/Mi Tema.theme", "Themes/Mi Tema/aero.msstyles", "Themes/Mi Tema/shell/shellstyle.dll", "Themes/Mi Tema/en-us/aero.msstyles.mui", "Themes/Mi Tema/ico/pc.ico", "Themes/Mi Tema/cursors/arrow.cur", "Themes/Mi Tema/sound/ding.wav", "logon/Mi Tema/LogonApplicationSeven.exe", "logon/Mi Tema/backgroundDefault.jpg"}

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Sub Start_ShowsTheIssiPanelWithTheCompiler_ElseTheInnoSetupNotice_AndOffersRegistration(ByVal registered As Boolean)
        Using c As New Child()
            If registered Then
                ' The uninstall key is written as a folder with values.xml under the child's Dir,
                ' and its InstallLocation names Beside.
                Dim k = Path.Combine(c.Dir, "registry/LocalMachine/software/microsoft/windows/currentversion/uninstall/inno setup 5_is1")
                Directory.CreateDirectory(k)
                File.WriteAllText(Path.Combine(k, "values.xml"), "<values><value name=""InstallLocation"" type=""string"">" & Beside & "</value></values>")
            End If
            c.Start("Themefilecreator.exe", "")
            ' Registration is offered in both cases; only the Inno Setup notice depends on the
            ' key.
            Assert.NotNull(c.WaitFor("^Registrar Dot Theme Creator$"))
            Assert.Equal(Not registered, c.X("search --onlyvisible --name ""^Inno setup no "" ") IsNot Nothing)
            ' The ISSI folder by default, C:\ISSI, is not on this machine.
            Assert.Equal(registered, c.X("search --onlyvisible --name ""^No se ha podido encontrar la ruta"" ") IsNot Nothing)
        End Using
    End Sub

    <Fact>
    Sub Start_ConstructsTheTooltipOfTheIssiHelp()
        ' The form is never shown, so main_Load is run by hand. An empty msgs means no error box
        ' appeared.
        Invoke(f, "main_Load", f, EventArgs.Empty)
        Invoke(f, "issiWelcomeHelp_Click", f, EventArgs.Empty)
        Assert.Empty(msgs)
    End Sub

    <Fact>
    Sub Registration_RefusesAWrongKey_AndTheLogonTestIsForRegisteredCopies()
        Using k As New Global.Theme_file_creator.KeyForm()
            k.txtKey.Text = "1a2b3c4"
            Invoke(k, "btnAccept_Click", k, EventArgs.Empty)
        End Using
        ' The link test uses the default instance, which this test creates here and drops at its
        ' end.
        Dim m = Global.Theme_file_creator.My.MyProject.Forms.main
        Assert.False(m.keyFound)
        Invoke(m, "LinkLabel8_LinkClicked", m, Nothing)
        Assert.Equal({"Código del programa invalido", "Opción disponible solo con el programa registrado."}, msgs)
        Assert.Null(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Themefilecreator", "Key", Nothing))
        Global.Theme_file_creator.My.MyProject.Forms.main = Nothing
    End Sub

    <Fact>
    Sub LogonImage_OverTheLimit_IsCompressedIntoTemp()
        Dim big = Path.Combine(dir, "big.jpg"), r As New Random(1)
        Using b As New Bitmap(800, 600)
            ' A fixed seed and a random opaque colour for each pixel make a JPEG that compresses
            ' badly, so the source reliably reaches 250000 bytes.
            For x = 0 To 799 : For y = 0 To 599 : b.SetPixel(x, y, Color.FromArgb(r.Next(&H1000000) Or &HFF000000)) : Next : Next
            b.Save(big, Imaging.ImageFormat.Jpeg)
        End Using
        Assert.True(New FileInfo(big).Length >= 250000)
        Invoke(f, "SaveJPGWithCompressionSetting", big)
        Assert.Empty(msgs)
        Assert.Equal("Almacenado en temporal", f.txtLogonSeven.Text)
        ' The compressed copy must end up between 1 and 249999 bytes in the redirected temp
        ' folder.
        Assert.InRange(New FileInfo(Path.Combine(dir, "temp", "backgroundDefault.jpg")).Length, 1, 249999)
    End Sub

    <Fact>
    Sub Create_ToAFolder_CopiesTheThemeAndEveryPickedFile()
        f.folderRadio.Checked = True
        f.saveFolder.SelectedPath = Path.Combine(dir, "out")
        Theme(2)
        Invoke(f, "createFile_Click", f, EventArgs.Empty)
        Assert.Equal({"La copia de archivos ha finalizado"}, msgs)
        ' The written .theme, read back with Encoding.Default, must equal the text in themebox1.
        Assert.Equal(f.themebox1.Text, File.ReadAllText(Path.Combine(dir, "out/Themes/Mi Tema.theme"), Text.Encoding.Default))
        Assert.All(Packed, Sub(p) Assert.True(File.Exists(Path.Combine(dir, "out", p)), p))
    End Sub

    <Fact>
    Sub Create_ToAZip_PacksTheSameContent()
        f.zipRadio.Checked = True
        f.SaveFileZIP.FileName = Path.Combine(dir, "out.zip")
        Theme(2)
        Invoke(f, "createFile_Click", f, EventArgs.Empty)
        Assert.Equal({"La compresión de los archivos ha finalizado"}, msgs)
        Using z = Ionic.Zip.ZipFile.Read(Path.Combine(dir, "out.zip"))
            ' Subset requires every entry name in the ZIP to be one of Packed.
            Assert.Subset(z.EntryFileNames.ToHashSet(), Packed.ToHashSet())
        End Using
    End Sub

    <Fact>
    Sub Create_ToAnInstaller_WritesTheScriptInTemp_AndStartsTheCompilerOnIt()
        f.innoRadio.Checked = True
        f.innoSetupFile.SelectedPath = Path.Combine(dir, "setup")
        f.innoPath = Beside & "Compil32.exe"
        Theme(2)
        Invoke(f, "createFile_Click", f, EventArgs.Empty)
        Assert.Equal(f.innobox.Text, File.ReadAllText(Path.Combine(dir, "temp/Mi Tema.iss"), Text.Encoding.Default))
        ' The output name comes from OutputBaseFilename, which for os 2 starts with "[Windows 7
        ' Theme]".
        Dim exe = Path.Combine(dir, "setup/[Windows 7 Theme] Mi Tema.exe")
        ' The compiler runs on its own, so the test polls up to 150 times at 200 ms each, about 30
        ' seconds, for the setup file.
        For i = 1 To 150
            If File.Exists(exe) Then Exit For
            Threading.Thread.Sleep(200)
        Next
        Assert.True(File.Exists(exe))
        Assert.Empty(msgs)
    End Sub

    ' Only the theme, style, icon, wallpaper, cursor and sound steps make folderCopy say "no".
    <Theory>
    <InlineData("cursor", "no", "Error al imporartar cursores, revise que los archivos aun existan")>
    <InlineData("screensaver", "ok", "Error al importar Protector de pantalla, revise las rutas nuevamente")>
    Sub Create_AFilePickedThenRemoved_IsReported(ByVal kind As String, ByVal result As String, ByVal message As String)
        ' The screensaver is picked before Theme so that the scripts built there include it.
        f.screensaver.FileName = Pick("s.scr") : f.txtScreenSaver.Text = f.screensaver.FileName
        Theme(2)
        ' The file is removed only after the scripts are built, so the failure comes from the
        ' copy.
        File.Delete(If(kind = "cursor", f.cursor1.FileName, f.screensaver.FileName))
        ' folderCopy answers "ok" or "no". A missing screensaver is reported, but the copy still
        ' answers "ok".
        Assert.Equal(result, Invoke(f, "folderCopy", Path.Combine(dir, "out")))
        Assert.Equal({message}, msgs)
    End Sub

    <Theory>
    <InlineData(0, "no")>
    <InlineData(1, "ok")>
    Sub Create_AStyleWithoutItsShellFolder_TakesTheBundledOne_ButOnXPIsReported(ByVal os As Integer, ByVal result As String)
        f.comboOS.SelectedIndex = os
        f.msstyle.FileName = Pick("luna.msstyles") : f.msstylesBox.Text = f.msstyle.FileName
        Invoke(f, "themebuttonreload_Click", f, EventArgs.Empty)
        ' On XP, Create stays disabled. On Vista the bundled shell folder, which holds
        ' placeholder.txt, is copied in.
        Assert.Equal(result = "ok", f.createFile.Enabled)
        Assert.Equal(result, Invoke(f, "folderCopy", Path.Combine(dir, "out")))
        Assert.Equal(result = "ok", File.Exists(Path.Combine(dir, "out/Themes/Mi Tema/shell/placeholder.txt")))
        ' On XP the missing shell folder is reported twice in all across reload and copy; on Vista
        ' it is never reported.
        Assert.Equal(If(result = "ok", 0, 2), msgs.Where(Function(m) m.StartsWith("No existe la carpeta Shell")).Count())
    End Sub

    <Theory>
    <InlineData(1, False)>
    <InlineData(2, True)>
    Sub InnoScript_WritesTheSystem_AndTheComponentsAndIssiSectionsOnlyWhenChosen(ByVal os As Integer, ByVal options As Boolean)
        f.chkInstallerOptions.Checked = options
        ' Both the components option and the ISSI panel are set before Theme builds the script.
        If options Then Invoke(f, "IssiOptionShow")
        Theme(os)
        Dim s As String = f.innobox.Text
        ' The array maps the index to the system name, so os 1 expects "[Windows Vista Theme] Mi
        ' Tema".
        Assert.Contains("OutputBaseFilename=[Windows " & {"XP", "Vista", "7"}(os) & " Theme] Mi Tema", s)
        Assert.Equal(options, s.StartsWith(";ISSI path"))
        Assert.Equal(options, s.Contains("#define ISSI_IncludePath ""C:\ISSI"""))
        Assert.Equal(options, s.Contains("[CustomMessages]"))
        Assert.Equal(options, s.Contains("[components]" & vbCrLf & "Name: theme;"))
        Assert.Equal(options, s.Contains("Themes\; Components: theme;"))
    End Sub
End Class
