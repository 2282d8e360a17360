' The handlers of main's controls, raised through the controls' own events (so the Handles
' joins are part of what is tested). File dialogs are answered through Mono's own dialog
' (PickWith); elsewhere a pick is set up as the pick handlers leave it (dialog, box, name field).
Public Class ControlHandlersTests

    ''' <summary>
    ''' Looks up a non-public instance method by name (such as OnClick or OnResizeEnd) on the
    ''' object's runtime type and invokes it with EventArgs.Empty. The control then raises its own
    ''' event, so any handler joined with Handles runs just as it would for a real click.
    ''' </summary>
    Private Shared Sub Raise(c As Object, onEvent As String)
        Dim m = c.GetType().GetMethod(onEvent, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        m.Invoke(c, New Object() {EventArgs.Empty})
    End Sub

    ' Runs act while a timer closes the message boxes it opens; returns the last one's title.
    Private Shared Function ClosingMsgBox(act As Action) As String
        ' Boxes runs act and yields the boxes it opened; LastOrDefault gives Nothing when no box
        ' opened, so a title check then fails instead of throwing.
        Return Boxes(act).Select(Function(b) b.Title).LastOrDefault()
    End Function

    ' Clicks the button and, as a user would, answers the file dialog it opens with file (the
    ' dialog's own name box and Open button).
    Private Shared Sub PickWith(button As Control, dlg As FileDialog, file As String)
        ' The click opens a modal dialog that blocks until it closes, so the answer has to come
        ' from a timer whose Tick runs inside the dialog's own message loop.
        Dim bf = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        Dim t As New Timer With {.Interval = 100}
        ' Stopping first makes the tick fire once. It writes the file into the dialog's private
        ' name combo box and then invokes its private Open/Save click routine, the same path a
        ' user's typing and click would take.
        AddHandler t.Tick, Sub()
                               t.Stop()
                               CType(GetType(FileDialog).GetField("fileNameComboBox", bf).GetValue(dlg), ComboBox).Text = file
                               GetType(FileDialog).GetMethod("OnClickOpenSaveButton", bf).Invoke(dlg, New Object() {Nothing, EventArgs.Empty})
                           End Sub
        ' The timer must be started before the click, because Raise does not return until the
        ' dialog has closed.
        t.Start()
        Raise(button, "OnClick")
        ' Reached only after the dialog has been answered and closed, so disposing here cannot cut
        ' the tick short.
        t.Dispose()
    End Sub

    ''' <summary>
    ''' os is the comboOS index; the theories pair 0 to 4 with XP, Vista, 7, 8 and 8.1, and -1
    ''' leaves no system selected.
    ''' </summary>
    Private Shared Function NewForm(os As Integer, name As String) As Theme_file_creator.main
        Dim f As New Theme_file_creator.main()
        f.comboOS.SelectedIndex = os
        f.themeboxname.Text = name
        Return f
    End Function

    ''' <summary>
    ''' The reload button is the one the tests treat as Create scripts. It fills themebox1 with the
    ''' .theme text and innobox with the setup script.
    ''' </summary>
    Private Shared Sub CreateScripts(f As Theme_file_creator.main)
        Raise(f.themebuttonreload, "OnClick")
    End Sub

    ' Each kind of pick fills the dialog, the box and the name field the scripts read.
    <Fact>
    Public Sub PickingFillsBoxDialogAndName()
        ' The temp folder is fixed and reused; CreateDirectory does nothing if it already exists.
        Dim dir = Path.Combine(Path.GetTempPath(), "themes-pick")
        Directory.CreateDirectory(dir)
        ' Only the names matter for these picks, so each file just holds "x". The logon image
        ' below is a real 8x8 JPEG because that pick has to read it as an image.
        For Each n In {"s.msstyles", "i.ico", "w.jpg", "c.ani", "d.wav", "b.wav", "m.png", "p.scr", "k.cmf", "l.rtf"}
            File.WriteAllText(Path.Combine(dir, n), "x")
        Next
        Using b As New Bitmap(8, 8)
            b.Save(Path.Combine(dir, "logon.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        ' Removes any out.zip left by an earlier run so the save pick starts without an existing
        ' file; File.Delete does not throw when the file is absent.
        File.Delete(Path.Combine(dir, "out.zip"))
        Using f = NewForm(2, "T")
            ' Showing the form and selecting the logon tab matter because a control's Visible
            ' reads false while any parent is hidden, and the link check below depends on it.
            f.Show()
            f.TabControl1.SelectedTab = f.TabPage8
            ' Kept so that the check at the end can show the wallpaper pick replaced the preview
            ' image.
            Dim preview = f.picturePc.Image
            PickWith(f.Button1, f.msstyle, Path.Combine(dir, "s.msstyles"))
            PickWith(f.icobutton1, f.ico1, Path.Combine(dir, "i.ico"))
            PickWith(f.wall1, f.wallpaper1, Path.Combine(dir, "w.jpg"))
            PickWith(f.cursorbutton15, f.cursor15, Path.Combine(dir, "c.ani"))
            PickWith(f.soundButton2, f.sound2, Path.Combine(dir, "d.wav"))
            PickWith(f.soundButton18, f.sound18, Path.Combine(dir, "b.wav"))
            PickWith(f.savebuttonZIP, f.SaveFileZIP, Path.Combine(dir, "out.zip"))
            PickWith(f.btnBrandSeven, f.Brand, Path.Combine(dir, "m.png"))
            PickWith(f.btnScreenSaver, f.screensaver, Path.Combine(dir, "p.scr"))
            PickWith(f.btnCMF1, f.CMF1, Path.Combine(dir, "k.cmf"))
            PickWith(f.innoLicenceButton, f.innoLicence, Path.Combine(dir, "l.rtf"))
            PickWith(f.btnLogonSeven, f.logonSeven, Path.Combine(dir, "logon.jpg"))
            ' Name fields hold only the file name, while the boxes below hold the dialog's full
            ' path.
            Assert.Equal({"s.msstyles", "i.ico", "w.jpg", "c.ani", "d.wav", "b.wav", "m.png"},
                         {f.msstylesName, f.icoFileName1, f.wallpaperName, f.cursorFileName15, f.soundFileName2, f.soundFileName18, f.brandName})
            ' logonSeven's FileName appears twice, checked once against its text box and once
            ' against logonSevenPath.
            Assert.Equal({f.msstyle.FileName, f.ico1.FileName, f.wallpaper1.FileName, f.cursor15.FileName, f.sound2.FileName, f.sound18.FileName, f.SaveFileZIP.FileName,
                          f.Brand.FileName, f.screensaver.FileName, f.CMF1.FileName, f.innoLicence.FileName, f.logonSeven.FileName, f.logonSeven.FileName},
                         {f.msstylesBox.Text, f.icoBox1.Text, f.wallbox1.Text, f.cursorbox15.Text, f.soundbox2.Text, f.soundbox18.Text, f.saveboxzip.Text,
                          f.txtBrand.Text, f.txtScreenSaver.Text, f.txtCMF1.Text, f.innoLicenceBox.Text, f.txtLogonSeven.Text, f.logonSevenPath})
            ' These three picks have no name field, so only the file part of each box is compared.
            Assert.Equal({"p.scr", "k.cmf", "l.rtf"}, {f.txtScreenSaver.Text, f.txtCMF1.Text, f.innoLicenceBox.Text}.Select(AddressOf Path.GetFileName))
            ' The logon image's test link shows once a small image is taken.
            Assert.True(f.LinkLabel8.Visible)
            ' Clearing the logon pick must empty both its dialog and its box and hide the test
            ' link. The next checks show other picks, such as cursor15, are left untouched.
            Raise(f.XLogonSeven, "OnClick")
            Assert.Equal("", f.logonSeven.FileName & f.txtLogonSeven.Text)
            Assert.False(f.LinkLabel8.Visible)
            Assert.Equal(Path.Combine(dir, "c.ani"), f.cursor15.FileName)
            Assert.NotSame(preview, f.picturePc.Image)
            ' Picking a zip save target also leaves the zip output radio checked.
            Assert.True(f.zipRadio.Checked)
        End Using
    End Sub

    <Fact>
    Public Sub XButtonsClearBoxDialogAndName()
        Using f = NewForm(2, "T")
            ' Dialog, box and name field are set directly to the state the pick handlers leave, so
            ' no dialog has to be answered.
            f.msstyle.FileName = "a.msstyles" : f.msstylesBox.Text = "a.msstyles" : f.msstylesName = "a.msstyles"
            f.ico3.FileName = "c.ico" : f.icoBox3.Text = "c.ico" : f.icoFileName3 = "c.ico"
            f.wallpaper1.FileName = "w.jpg" : f.wallbox1.Text = "w.jpg" : f.wallpaperName = "w.jpg"
            f.cursor15.FileName = "h.cur" : f.cursorbox15.Text = "h.cur" : f.cursorFileName15 = "h.cur"
            f.sound17.FileName = "n.wav" : f.soundbox17.Text = "n.wav" : f.soundFileName17 = "n.wav"
            ' Only the box and name field are set for sound 18, so SX18 is checked on those two
            ' alone.
            f.soundbox18.Text = "t.wav" : f.soundFileName18 = "t.wav"
            f.SaveFileZIP.FileName = "o.zip" : f.saveboxzip.Text = "o.zip"
            f.innoIco.FileName = "s.ico" : f.innoIcoBox.Text = "s.ico"
            f.Brand.FileName = "m.png" : f.txtBrand.Text = "m.png" : f.brandName = "m.png"
            f.screensaver.FileName = "p.scr" : f.txtScreenSaver.Text = "p.scr"
            f.CMF1.FileName = "k.cmf" : f.txtCMF1.Text = "k.cmf"
            ' Each X button is clicked through its own event; the two output buttons between them
            ' have to clear the zip target and the setup icon.
            For Each b As Control In {f.stylesX, f.TX3, f.WX1, f.CX15, f.SX17, f.SX18, f.outputX1, f.outputX7, f.XBrandSeven, f.XbtnScreenSaver, f.XbtnCMF1}
                Raise(b, "OnClick")
            Next
            ' Every value set above must come back empty, dialog names included.
            For Each v In {f.msstyle.FileName, f.msstylesBox.Text, f.msstylesName, f.ico3.FileName, f.icoBox3.Text, f.icoFileName3,
                           f.wallpaper1.FileName, f.wallbox1.Text, f.wallpaperName, f.cursor15.FileName, f.cursorbox15.Text, f.cursorFileName15,
                           f.sound17.FileName, f.soundbox17.Text, f.soundFileName17, f.soundbox18.Text, f.soundFileName18,
                           f.SaveFileZIP.FileName, f.saveboxzip.Text, f.innoIco.FileName, f.innoIcoBox.Text,
                           f.Brand.FileName, f.txtBrand.Text, f.brandName, f.screensaver.FileName, f.txtScreenSaver.Text, f.CMF1.FileName, f.txtCMF1.Text}
                Assert.Equal("", v)
            Next
        End Using
    End Sub

    ' Picked files as the pick handlers leave them appear in both scripts under the theme's
    ' folders, with each system's root and keys.
    <Theory>
    <InlineData(0, "%windir%", "\SystemExit\.Current]", "Windows XP Theme")>
    <InlineData(1, "%SystemRoot%", "\SystemExit\.Current]", "Windows Vista Theme")>
    <InlineData(2, "%SystemRoot%", "\SystemExit]", "Windows 7 Theme")>
    <InlineData(3, "%SystemRoot%", "\SystemExit]", "Windows 8 Theme")>
    <InlineData(4, "%SystemRoot%", "\SystemExit]", "Windows 8.1 Theme")>
    Public Sub CreateScriptsNamesPickedFiles(os As Integer, root As String, exitKey As String, app As String)
        ' Each system gets its own folder so theory cases share nothing. The shell subfolder sits
        ' beside s.msstyles, which lets XP's style build with Create enabled.
        Dim dir = Path.Combine(Path.GetTempPath(), "themes-" & os)
        Directory.CreateDirectory(Path.Combine(dir, "shell"))
        Using f = NewForm(os, "Blue Sky")
            ' The dialog and box get the full path and the name field only the file name. The
            ' files themselves never need to exist.
            f.cursor1.FileName = Path.Combine(dir, "arrow.cur") : f.cursorbox1.Text = f.cursor1.FileName : f.cursorFileName1 = "arrow.cur"
            f.sound2.FileName = Path.Combine(dir, "exit.wav") : f.soundbox2.Text = f.sound2.FileName : f.soundFileName2 = "exit.wav"
            f.wallpaper1.FileName = Path.Combine(dir, "w.jpg") : f.wallbox1.Text = f.wallpaper1.FileName : f.wallpaperName = "w.jpg"
            f.ico1.FileName = Path.Combine(dir, "pc.ico") : f.icoBox1.Text = f.ico1.FileName : f.icoFileName1 = "pc.ico"
            f.msstyle.FileName = Path.Combine(dir, "s.msstyles") : f.msstylesBox.Text = f.msstyle.FileName : f.msstylesName = "s.msstyles"
            CreateScripts(f)
            ' theme is the install folder as written in the .theme; for os 2 it is
            ' "%SystemRoot%\resources\themes\Blue Sky\".
            Dim t = f.themebox1.Text, iss = f.innobox.Text, theme = root & "\resources\themes\Blue Sky\"
            Assert.Contains("DisplayName=Blue Sky", t)
            Assert.Contains("Arrow=" & theme & "cursors\arrow.cur", t)
            ' The exit sound's DefaultValue must sit on the line right after its key. XP and Vista
            ' write that key ending in \.Current], while 7 and later do not.
            Assert.Contains(exitKey & vbCrLf & "DefaultValue=" & theme & "sound\exit.wav", t)
            ' XP writes these three under %WinDir%.
            Assert.Contains("Wallpaper=" & theme & "wallpaper\w.jpg", t, StringComparison.OrdinalIgnoreCase)
            Assert.Contains(theme & "ico\pc.ico,0", t, StringComparison.OrdinalIgnoreCase)
            Assert.Contains("Path=" & theme & "s.msstyles", t, StringComparison.OrdinalIgnoreCase)
            ' A ThemeId entry is written only for 8 and 8.1 (os 3 and 4).
            Assert.Equal(os >= 3, t.Contains("ThemeId={"))
            Assert.Contains("AppName=" & app, iss)
            Assert.Contains("OutputBaseFilename=[" & app & "] Blue Sky", iss)
            ' The setup script's Source takes the dialog's full path, and DestDir is under {win}
            ' for every system.
            Assert.Contains("Source:" & f.cursor1.FileName & "; DestDir: {win}\Resources\Themes\Blue Sky\cursors;", iss)
            Assert.Contains("Source:" & f.sound2.FileName & "; DestDir: {win}\Resources\Themes\Blue Sky\sound;", iss)
            ' A build with a style whose shell folder exists leaves Create on.
            Assert.True(f.createFile.Enabled)
        End Using
    End Sub

    ' Without a system or a name Create scripts says so, goes back to the first tab and builds
    ' nothing. XP's style without its shell folder builds but leaves Create off.
    <Fact>
    Public Sub CreateScriptsRefusesMissingSystemOrNameOrShell()
        ' Index -1 means no system is chosen.
        Using f = NewForm(-1, "T")
            ' Starting on the second tab makes the return to the first tab observable.
            f.TabControl1.SelectedTab = f.TabPage2
            Assert.Equal("Falta Sistema Operativo", ClosingMsgBox(Sub() CreateScripts(f)))
            Assert.Same(f.TabPage1, f.TabControl1.SelectedTab)
            f.comboOS.SelectedIndex = 1
            f.themeboxname.Text = ""
            Assert.Equal("Falta Nombre del tema", ClosingMsgBox(Sub() CreateScripts(f)))
            ' Neither script is built after a refusal.
            Assert.Equal("", f.themebox1.Text & f.innobox.Text)
            Assert.False(f.createFile.Enabled)
            f.comboOS.SelectedIndex = 0
            f.themeboxname.Text = "T"
            ' The style sits in a folder with no shell subfolder; the path need not exist.
            f.msstyle.FileName = Path.Combine(Path.GetTempPath(), "noshell", "x.msstyles") : f.msstylesBox.Text = f.msstyle.FileName
            ' Any box's title is ignored here; only what gets built matters.
            ClosingMsgBox(Sub() CreateScripts(f))
            Assert.Contains("[Setup]", f.innobox.Text)
            Assert.False(f.createFile.Enabled)
        End Using
    End Sub

    ' A swatch sets the colour and its preset strength, marks itself only, and the .theme
    ' writes both; the transparency box swaps the labels and writes its state.
    <Fact>
    Public Sub ColourSwatchAndTransparency()
        Using f = NewForm(1, "T")
            ' Clicking swatch 0 before swatch 7 lets the test show the earlier mark is removed,
            ' with only the last swatch marked.
            Raise(f.ColorBox0, "OnClick")
            Raise(f.ColorBox7, "OnClick")
            Assert.Equal("CE0F0F", f.colorTheme)
            ' Swatch 7 sets both the colour and the TransBar preset strength.
            Assert.Equal(29, f.TransBar.Value)
            Assert.Equal(Drawing.Color.CornflowerBlue, f.ColorBox7.BackColor)
            Assert.Equal(Drawing.Color.Transparent, f.ColorBox0.BackColor)
            ' Unchecking transparency swaps the label text without a build.
            f.transEnable.Checked = False
            Assert.Equal("Color Menos intenso", f.lblTransMore.Text)
            CreateScripts(f)
            ' The colour is written in an 0x-prefixed form, and the Transparency state must follow
            ' on the very next line.
            Assert.Contains("ColorizationColor=0xA6CE0F0F" & vbCrLf & "Transparency = 0", f.themebox1.Text)
            f.transEnable.Checked = True
            Assert.Equal("Más Transparente", f.lblTransMore.Text)
            CreateScripts(f)
            Assert.Contains("Transparency = 1", f.themebox1.Text)
        End Using
    End Sub

    ' On 8 and 8.1 the automatic colour box locks the palette and is written to the .theme.
    <Fact>
    Public Sub AutomaticColourLocksPaletteOnEight()
        Using f = NewForm(3, "T")
            ' Checking automatic colour disables the palette panel and sets its back colour.
            f.AutoColor.Checked = True
            Assert.False(f.PanelColor.Enabled)
            Assert.Equal(Drawing.Color.CornflowerBlue, f.PanelColor.BackColor)
            CreateScripts(f)
            Assert.Contains("AutoColorization = 1", f.themebox1.Text)
            ' Unchecking it re-enables the palette, and the next build writes 0.
            f.AutoColor.Checked = False
            Assert.True(f.PanelColor.Enabled)
            CreateScripts(f)
            Assert.Contains("AutoColorization = 0", f.themebox1.Text)
        End Using
    End Sub

    ' The layout radios (or their pictures) give each system's wallpaper values.
    <Theory>
    <InlineData(0, 1, "TileWallpaper = 0", "WallpaperStyle = 2")>
    <InlineData(0, 2, "TileWallpaper = 1", "WallpaperStyle = 0")>
    <InlineData(1, 3, "TileWallpaper = 0", "WallpaperStyle = 0")>
    <InlineData(2, 4, "TileWallpaper = 0", "WallpaperStyle = 6")>
    <InlineData(2, 5, "TileWallpaper = 0", "WallpaperStyle = 10")>
    <InlineData(3, 1, "TileWallpaper = 0", "PicturePosition = 2")>
    <InlineData(4, 2, "TileWallpaper = 0", "PicturePosition = 1")>
    <InlineData(3, 3, "TileWallpaper = 0", "PicturePosition = 0")>
    <InlineData(4, 4, "TileWallpaper = 0", "PicturePosition = 3")>
    <InlineData(3, 5, "TileWallpaper = 0", "PicturePosition = 4")>
    Public Sub WallpaperLayoutValues(os As Integer, radio As Integer, tile As String, style As String)
        Using f = NewForm(os, "T")
            ' radio is 1-based and picks PictureBox1 to 5; clicking the picture selects its
            ' layout. For example, os 2 with radio 5 clicks PictureBox5 and expects WallpaperStyle
            ' = 10, while 8 and 8.1 write PicturePosition instead.
            Raise({f.PictureBox1, f.PictureBox2, f.PictureBox3, f.PictureBox4, f.PictureBox5}(radio - 1), "OnClick")
            CreateScripts(f)
            ' Appending vbCrLf keeps the tile value from matching the start of a longer number.
            ' Requiring Pattern= after the style pins where the style line is written.
            Assert.Contains(tile & vbCrLf, f.themebox1.Text)
            Assert.Contains(style & vbCrLf & "Pattern=", f.themebox1.Text)
        End Using
    End Sub

    ' Activating the logon plug-in finds it in the Logon folder beside the program (XP, Vista,
    ' 7) and opens the image group; 8 and 8.1 have none yet.
    <Theory>
    <InlineData(0, "Logon activado correctamente")>
    <InlineData(1, "Logon activado correctamente")>
    <InlineData(2, "Logon activado correctamente")>
    <InlineData(3, "Logon aun no implementado en windows 8.")>
    <InlineData(4, "Logon aun no implementado en windows 8.1.")>
    Public Sub LogonPlugInActivation(os As Integer, message As String)
        Using f = NewForm(os, "T")
            f.Show()
            f.TabControl1.SelectedTab = f.TabPage8
            ' The image group is hidden first, so any visibility afterwards comes from the
            ' handler.
            f.GroupLogonSeven.Visible = False
            ' The handler is named as text, and its message is compared with the one expected for
            ' the system.
            Assert.Equal(message, Handlers.MessageOf(f, "btnActiveLogon_Click"))
            ' The image group shows only for XP, Vista and 7, and the not-available group only for
            ' 8 and 8.1.
            Assert.Equal(os < 3, f.GroupLogonSeven.Visible)
            Assert.Equal(os >= 3, f.groupLogonNotAvailable.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ResizeEndKeepsWindowInBounds()
        Using f = NewForm(-1, "")
            f.Size = New Drawing.Size(700, 900)
            ' After a resize ends the window is brought back within bounds: 700x900 comes back as
            ' 490x740.
            Raise(f, "OnResizeEnd")
            Assert.Equal(New Drawing.Size(490, 740), f.Size)
            f.Size = New Drawing.Size(700, 200)
            ' 700x200 comes back as 510x300, so the width set depends on more than the width asked
            ' for.
            Raise(f, "OnResizeEnd")
            Assert.Equal(New Drawing.Size(510, 300), f.Size)
        End Using
    End Sub
End Class
