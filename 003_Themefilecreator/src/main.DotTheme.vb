Partial Public Class main


#Region "Write .theme"
    ''' <summary>
    ''' Builds the .theme text for the OS chosen in comboOS and puts it in themebox1. It returns the
    ''' string "ok" or "no" rather than a typed value.
    ''' </summary>
    Private Function dotTheme()
        ' AllOk is the only value read when the result is chosen at the end, and no statement in
        ' the Select below assigns it.
        Dim AllOk As Boolean = True
        ' Index 0 is XP, 1 Vista, 2 Windows 7, and 3 and 4 are 8 and 8.1. Any other index, such as
        ' -1 with nothing selected, matches no case, and themebox1 keeps whatever text it had
        ' before.
        Select Case comboOS.SelectedIndex
            ' The XP text is built in this order: [Theme] and the Computer icon, the user files,
            ' network and Recycle Bin icon sections, then cursors, desktop, visual style, [boot],
            ' [MasterThemeSelector] and the sound events. Custom paths here are rooted at %WinDir%
            ' or %windir%, and the stock visual style uses %ResourceDir%. %SystemRoot% first
            ' appears in the Vista case.
            Case 0 'WindowsXP
                ' The first assignment in each case replaces everything in themebox1, and every
                ' later statement appends to it. This line must stay first in the case, or
                ' anything appended before it is lost. Repeated calls rebuild the text from
                ' scratch rather than adding to it.
                themebox1.Text = "; Made with dot theme creator " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " http://www.dottheme.example [Windows XP theme]" & vbCrLf & vbCrLf & "[Theme]" & vbCrLf & "DisplayName=" & themeboxname.Text & vbCrLf & vbCrLf & "; Computer - SHIDI_SERVER" & vbCrLf & "[CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon]" & vbCrLf
                ' Worked example with themeboxname "Ocean": an empty icoBox1 keeps the stock
                ' explorer.exe entry. icoBox1 = "C:\icons\pc.ico" is cut by onlyFileName to
                ' "pc.ico" and written as
                ' "DefaultValue=%WinDir%\resources\themes\Ocean\ico\pc.ico,0". Only the file name
                ' survives, so two icons with the same name from different folders would point at
                ' the same path.
                If icoBox1.Text = "" Then
                    ' XP defaults use %WinDir% and point back at the system's own icon files when
                    ' no custom icon is given.
                    themebox1.Text = themebox1.Text & "DefaultValue=%WinDir%explorer.exe,0" & vbCrLf & vbCrLf
                Else
                    ' The path is the theme name as a folder under resources\themes, then \ico\,
                    ' then only the file name from icoBox1. The icon must be copied into that
                    ' folder under the same name for the reference to resolve.
                    themebox1.Text = themebox1.Text & "DefaultValue=%WinDir%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox1.Text) & ",0" & vbCrLf & vbCrLf
                End If
                ' This header is always written, and only the value line under it depends on
                ' icoBox2. The same header-then-value pairing repeats for network and Recycle Bin.
                ' Each icon value line ends with a blank line, which separates it from the next
                ' section.
                themebox1.Text = themebox1.Text & "; UsersFiles (my documents) - SHIDI_USERFILES" & vbCrLf & "[CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\DefaultIcon]" & vbCrLf
                ' An empty icoBox2 falls back to mydocs.dll in System32, icon 0. A filled box is
                ' turned into a path in the theme's ico folder, the same way as icoBox1.
                If icoBox2.Text = "" Then
                    themebox1.Text = themebox1.Text & "DefaultValue=%WinDir%SYSTEM32\mydocs.dll,0" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "DefaultValue=%WinDir%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox2.Text) & ",0" & vbCrLf & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "; Network - SHIDI_MYNETWORK" & vbCrLf & "[CLSID\{208D2C60-3AEA-1069-A2D7-08002B30309D}\DefaultIcon]" & vbCrLf
                ' An empty icoBox3 writes shell32.dll with 17, a position within that file. A
                ' custom network icon keeps only its file name and always uses ",0".
                If icoBox3.Text = "" Then
                    themebox1.Text = themebox1.Text & "DefaultValue=%WinDir%SYSTEM32\shell32.dll,17" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "DefaultValue=%WinDir%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox3.Text) & ",0" & vbCrLf & vbCrLf
                End If
                ' Both Recycle Bin values share this one header, and each reads its own box:
                ' icoBox4 for full and icoBox5 for empty.
                themebox1.Text = themebox1.Text & "; Recycle Bin - SHIDI_RECYCLERFULL SHIDI_RECYCLER" & vbCrLf & "[CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon]" & vbCrLf
                ' The Recycle Bin key takes two values, full and empty. Only the empty line adds
                ' the blank line that ends the block, so full must stay first.
                If icoBox4.Text = "" Then
                    ' XP writes the value names in lower case, "full" and "empty". The Vista/7 and
                    ' 8/8.1 cases write "Full" and "Empty".
                    themebox1.Text = themebox1.Text & "full=%WinDir%SYSTEM32\shell32.dll,32" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "full=%WinDir%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox4.Text) & ",0" & vbCrLf
                End If
                ' Example: icoBox4 = "D:\a\full.ico" with icoBox5 empty gives
                ' "full=%WinDir%\resources\themes\Ocean\ico\full.ico,0", then
                ' "empty=%WinDir%SYSTEM32\shell32.dll,31" and the closing blank line. A theme can
                ' replace one state and keep the stock icon for the other.
                If icoBox5.Text = "" Then
                    themebox1.Text = themebox1.Text & "empty=%WinDir%SYSTEM32\shell32.dll,31" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "empty=%WinDir%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox5.Text) & ",0" & vbCrLf & vbCrLf
                End If
                'Cursor
                themebox1.Text = themebox1.Text & "[Control Panel\Cursors]" & vbCrLf
                ' On XP an empty cursor box writes the key with no value. Only the chosen cursors
                ' get paths.
                If cursorbox1.Text = "" Then
                    themebox1.Text = themebox1.Text & "Arrow=" & vbCrLf
                Else
                    ' Cursor paths use cursorFileName1 to cursorFileName15, not the text of the
                    ' box. The box only decides whether a path is written, so the matching field
                    ' has to be set whenever a box is filled. The same holds in the other cases.
                    themebox1.Text = themebox1.Text & "Arrow=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName1 & vbCrLf
                End If
                ' Box n always pairs with cursorFileName n and one fixed key: 1 Arrow, 2
                ' AppStarting, 3 Help, 4 Wait, 5 Crosshair, 6 IBeam, 7 NWPen, 8 No, 9 SizeNS, 10
                ' SizeWE, 11 SizeNWSE, 12 SizeNESW, 13 SizeAll, 14 UpArrow, 15 Link. Renumbering a
                ' box without moving its key and its field along with it breaks the pairing
                ' without any error.
                If cursorbox2.Text = "" Then
                    themebox1.Text = themebox1.Text & "AppStarting=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "AppStarting=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName2 & vbCrLf
                End If
                If cursorbox3.Text = "" Then
                    themebox1.Text = themebox1.Text & "Help=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Help=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName3 & vbCrLf
                End If
                ' Example: cursorbox4 filled, cursorFileName4 = "busy.ani" and theme "Ocean" give
                ' "Wait=%windir%\resources\themes\Ocean\cursors\busy.ani". The cursor and sound
                ' lines spell the variable %windir% in lower case, unlike the %WinDir% of the
                ' icon, wallpaper and style lines.
                If cursorbox4.Text = "" Then
                    themebox1.Text = themebox1.Text & "Wait=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Wait=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName4 & vbCrLf
                End If
                If cursorbox5.Text = "" Then
                    themebox1.Text = themebox1.Text & "Crosshair=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Crosshair=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName5 & vbCrLf
                End If
                If cursorbox6.Text = "" Then
                    themebox1.Text = themebox1.Text & "IBeam=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "IBeam=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName6 & vbCrLf
                End If
                If cursorbox7.Text = "" Then
                    themebox1.Text = themebox1.Text & "NWPen=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "NWPen=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName7 & vbCrLf
                End If
                If cursorbox8.Text = "" Then
                    themebox1.Text = themebox1.Text & "No=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "No=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName8 & vbCrLf
                End If
                If cursorbox9.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNS=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNS=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName9 & vbCrLf
                End If
                If cursorbox10.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeWE=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeWE=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName10 & vbCrLf
                End If
                If cursorbox11.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNWSE=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNWSE=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName11 & vbCrLf
                End If
                If cursorbox12.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNESW=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNESW=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName12 & vbCrLf
                End If
                If cursorbox13.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeAll=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeAll=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName13 & vbCrLf
                End If
                If cursorbox14.Text = "" Then
                    themebox1.Text = themebox1.Text & "UpArrow=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "UpArrow=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName14 & vbCrLf
                End If
                ' XP writes this cursor as Link. The later cases write the same box as Hand.
                If cursorbox15.Text = "" Then
                    themebox1.Text = themebox1.Text & "Link=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Link=%windir%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName15 & vbCrLf
                End If
                ' DefaultValue names the cursor scheme and uses the theme name. It is written last
                ' so every cursor key above ends up in the same section.
                themebox1.Text = themebox1.Text & "DefaultValue=" & themeboxname.Text & vbCrLf & vbCrLf
                'Desktop
                themebox1.Text = themebox1.Text & "[Control Panel\Desktop]" & vbCrLf
                ' Default wallpapers differ by OS: Bliss.bmp on XP, img24.jpg on Vista, and
                ' Windows\img0.jpg on Windows 7 and 8/8.1.
                If wallbox1.Text = "" Then
                    ' As with the cursors, wallbox1 only chooses which of the two lines is
                    ' written. The file name comes from the wallpaperName field, which has to be
                    ' set before dotTheme runs.
                    themebox1.Text = themebox1.Text & "Wallpaper=%WinDir%web\wallpaper\Bliss.bmp" & vbCrLf
                Else
                    ' Custom wallpapers go in a wallpaper subfolder of the theme folder, under
                    ' wallpaperName.
                    themebox1.Text = themebox1.Text & "Wallpaper=%WinDir%" & "\resources\themes\" & themeboxname.Text & "\wallpaper\" & wallpaperName & vbCrLf
                End If
                ' These Spanish lines start with ";" and so become comment lines inside the .theme
                ' file. "TileWallpaper = " is left open so the next check can add its value and
                ' line break.
                themebox1.Text = themebox1.Text & "; 0: El fondo de escritorio no estará en mosaico " & vbCrLf & "; 1: El fondo estará en mosaico" & vbCrLf & "TileWallpaper = "
                ' TileWallpaper is 1 only for RadioWall2. Combined with WallpaperStyle below:
                ' RadioWall1 gives 0/2 (stretch), RadioWall2 gives 1/0 (tile), and RadioWall3
                ' gives 0/0 (centre).
                If RadioWall2.Checked = True Then
                    ' TileWallpaper and WallpaperStyle are written with spaces around the equals
                    ' sign, while the icon, cursor and wallpaper keys have none, so both forms
                    ' appear in the same file.
                    themebox1.Text = themebox1.Text & "1" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "0" & vbCrLf
                End If
                ' WallpaperStyle is written without a value or line break. Exactly one of the
                ' radio checks below has to add both. In the XP case only RadioWall1 to RadioWall3
                ' are handled, so with RadioWall4 or RadioWall5 checked nothing is added and
                ' "Pattern=" continues on this same line.
                themebox1.Text = themebox1.Text & "; 0:  La imagen se centrará si TileWallpaper=0 o mosaico si TileWallpaper=1" & vbCrLf & "; 2:  La imagen se expanderá al tamaño de la resolución" & vbCrLf & "; 6:  La imagen se expanderá según la resolucón manteniendo el aspecto. (Windows 7)" & vbCrLf & "; 10: La imagen se recortará y se ajustará a la pantalla manteniendo el aspecto. (Windows 7)" & vbCrLf & "WallpaperStyle = "
                ' These are separate Ifs, not an ElseIf chain, so their order decides nothing and
                ' each checked radio appends its own value. RadioWall2 and RadioWall3 both append
                ' "0" here; they differ only in the TileWallpaper value above.
                If RadioWall1.Checked = True Then
                    themebox1.Text = themebox1.Text & "2" & vbCrLf
                End If
                If RadioWall2.Checked = True Then
                    themebox1.Text = themebox1.Text & "0" & vbCrLf
                End If
                If RadioWall3.Checked = True Then
                    themebox1.Text = themebox1.Text & "0" & vbCrLf
                End If
                ' ScreenSaveActive is always 0, whether or not a screensaver file was chosen
                ' above. The same holds in every case.
                themebox1.Text = themebox1.Text & "Pattern=" & vbCrLf & "ScreenSaveActive=0" & vbCrLf & vbCrLf
                'Visual estyle XP
                themebox1.Text = themebox1.Text & "[VisualStyles]" & vbCrLf
                ' XP falls back to the stock Luna style. The later cases fall back to
                ' Aero.msstyles.
                If msstylesBox.Text = "" Then
                    ' An empty msstylesBox writes the stock Luna path. In the other branch,
                    ' msstylesName = "Ocean.msstyles" gives
                    ' "Path=%WinDir%\resources\themes\Ocean\Ocean.msstyles"; the box text itself
                    ' never reaches the path.
                    themebox1.Text = themebox1.Text & "Path=%ResourceDir%\Themes\luna\luna.msstyles" & vbCrLf
                Else
                    ' A custom .msstyles file sits directly in the theme folder, not in a
                    ' subfolder, under msstylesName.
                    themebox1.Text = themebox1.Text & "Path=%WinDir%" & "\resources\themes\" & themeboxname.Text & "\" & msstylesName & vbCrLf
                End If
                ' ColorStyle and Size are written with fixed values whatever style was chosen.
                ' Their trailing blank line closes [VisualStyles].
                themebox1.Text = themebox1.Text & "ColorStyle = NormalColor" & vbCrLf & "Size = NormalSize" & vbCrLf & vbCrLf
                'Screensaver
                themebox1.Text = themebox1.Text & "[boot]" & vbCrLf
                ' When no screensaver is chosen, XP falls back to logon.scr in System32. The later
                ' cases write no key at all and leave [boot] empty.
                If txtScreenSaver.Text <> "" Then
                    ' The file name comes from the screensaver dialog's FileName, while
                    ' txtScreenSaver only decides whether the line is written. The dialog must
                    ' still hold the chosen file when the theme text is built.
                    themebox1.Text = themebox1.Text & "SCRNSAVE.EXE=%WinDir%" & "\resources\themes\" & themeboxname.Text & "\screensaver\" & onlyFileName(screensaver.FileName) & vbCrLf & vbCrLf
                Else
                    ' Example: with a screensaver chosen, screensaver.FileName = "C:\s\stars.scr"
                    ' gives "SCRNSAVE.EXE=%WinDir%\resources\themes\Ocean\screensaver\stars.scr".
                    ' With txtScreenSaver empty, this stock logon.scr line is written instead, so
                    ' XP's [boot] always holds a key.
                    themebox1.Text = themebox1.Text & "SCRNSAVE.EXE=%WinDir%" & "\System32\logon.scr" & vbCrLf & vbCrLf
                End If
                ' The XP [MasterThemeSelector] adds ThemeColorBPP and has no [Sounds] section. The
                ' later cases add [Sounds] with SchemeName instead.
                themebox1.Text = themebox1.Text & "[MasterThemeSelector]" & vbCrLf & "MTSM = DABJDKT" & vbCrLf & "ThemeColorBPP=8" & vbCrLf
                'Sounds
                If soundbox1.Text = "" Then
                Else
                    ' soundbox1, the SystemStart event, is used only by the XP output. Both later
                    ' cases begin their sound list at soundbox2.
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemStart\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName1 & vbCrLf
                End If
                ' From here on, each filled soundbox n appends two lines: an event header and a
                ' DefaultValue built from soundFileName n. The blocks are not separated by blank
                ' lines. An empty box writes nothing for its event, unlike the cursor keys, which
                ' are always present.
                If soundbox2.Text = "" Then
                Else
                    ' Example: soundbox2 filled and soundFileName2 = "bye.wav" give
                    ' "[AppEvents\Schemes\Apps\.Default\SystemExit\.Current]" and then
                    ' "DefaultValue=%windir%\resources\themes\Ocean\sound\bye.wav".
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemExit\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName2 & vbCrLf
                End If
                If soundbox3.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\WindowsLogon\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName3 & vbCrLf
                End If
                If soundbox4.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\WindowsLogoff\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName4 & vbCrLf
                End If
                If soundbox5.Text = "" Then
                Else
                    ' EmptyRecycleBin is the one event filed under Apps\Explorer rather than
                    ' Apps\.Default. The Vista and later lists keep the same difference.
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName5 & vbCrLf
                End If
                If soundbox6.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\.Default\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName6 & vbCrLf
                End If
                If soundbox7.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemExclamation\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName7 & vbCrLf
                End If
                If soundbox8.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceConnect\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName8 & vbCrLf
                End If
                If soundbox9.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceDisconnect\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName9 & vbCrLf
                End If
                If soundbox10.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceFail\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName10 & vbCrLf
                End If
                If soundbox11.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemAsterisk\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName11 & vbCrLf
                End If
                If soundbox12.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Maximize\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName12 & vbCrLf
                End If
                If soundbox13.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\RestoreDown\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName13 & vbCrLf
                End If
                If soundbox14.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Minimize\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName14 & vbCrLf
                End If
                If soundbox15.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Open\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName15 & vbCrLf
                End If
                If soundbox16.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Close\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName16 & vbCrLf
                End If
                ' Navigating, from soundbox17, is the last event XP writes. Nothing follows it in
                ' this case, so the XP text always ends with a single line break, after
                ' ThemeColorBPP or after the last filled sound.
                If soundbox17.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Navigating\.Current]" & vbCrLf & "DefaultValue=%windir%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName17 & vbCrLf
                End If
            ' Vista and Windows 7 share one body. Where the two differ, the code inside checks
            ' comboOS.SelectedIndex: 1 for Vista, 2 for Windows 7.
            Case 1, 2 'Windows Vista and Windows 7
                ' The header comment lines come before [Theme], and DisplayName sits directly
                ' under it. BrandImage, when written, joins the same section.
                themebox1.Text = "; Copyright © Microsoft Corp." & vbCrLf & "; Made with dot theme creator " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " http://www.dottheme.example [Windows Vista and Seven theme]" & vbCrLf & "[Theme]" & vbCrLf & "; Windows Vista & 7 - IDS_THEME_DISPLAYNAME_AERO" & vbCrLf & "DisplayName=" & themeboxname.Text & vbCrLf
                ' BrandImage is written only for Windows 7 (index 2) and only when a brand image
                ' was chosen. The file sits directly in the theme folder, not in a subfolder.
                If txtBrand.Text <> "" And comboOS.SelectedIndex = 2 Then
                    ' Example: theme "Ocean", Windows 7 and brandName = "brand.png" give
                    ' "BrandImage=%SystemRoot%\resources\themes\Ocean\brand.png". txtBrand only
                    ' gates the line and brandName supplies the file, so brandName must be set
                    ' whenever txtBrand is filled.
                    themebox1.Text = themebox1.Text & "BrandImage=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\" & brandName & vbCrLf
                End If
                ' The blank line after [Theme]'s keys is written here, before the first icon
                ' section, so that BrandImage can still be added to [Theme] above.
                themebox1.Text = themebox1.Text & vbCrLf & "; Computer - SHIDI_SERVER" & vbCrLf & vbCrLf & "[CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon]" & vbCrLf
                ' From this case on, stock and custom paths use %SystemRoot% instead of %WinDir%.
                ' The Computer icon key and its default are the same for Vista and Windows 7.
                If icoBox1.Text = "" Then
                    ' A negative number after the comma selects the icon by resource ID in
                    ' imageres.dll, not by its position in the file. A custom icon always uses
                    ' ",0", the first icon in its file.
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%\System32\imageres.dll,-109" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox1.Text) & ",0" & vbCrLf & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "; UsersFiles - SHIDI_USERFILES" & vbCrLf
                ' Vista keeps the XP-era CLSIDs for the user files and network icons. Windows 7
                ' uses newer CLSIDs for both, so the icon goes under a different key depending on
                ' the index.
                If comboOS.SelectedIndex = 1 Then
                    ' Index 1, Vista, reuses the user files key that the XP case writes.
                    themebox1.Text = themebox1.Text & "[CLSID\{450D8FBA-AD25-11D0-98A8-0800361B1103}\DefaultIcon]" & vbCrLf
                Else
                    ' Inside this case the only other index is 2, Windows 7, which gets the newer
                    ' key.
                    themebox1.Text = themebox1.Text & "[CLSID\{59031A47-3F72-44A7-89C5-5595FE6B30EE}\DefaultIcon]" & vbCrLf
                End If
                If icoBox2.Text = "" Then
                    ' With no icon chosen, the user files default is mydocs.dll on Vista and
                    ' imageres.dll resource -123 on Windows 7.
                    If comboOS.SelectedIndex = 1 Then
                        themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%\SYSTEM32\mydocs.dll,0" & vbCrLf & vbCrLf
                    Else
                        themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%\System32\imageres.dll,-123" & vbCrLf & vbCrLf
                    End If
                Else
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox2.Text) & ",0" & vbCrLf & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "; Network - SHIDI_MYNETWORK" & vbCrLf
                If comboOS.SelectedIndex = 1 Then
                    themebox1.Text = themebox1.Text & "[CLSID\{208D2C60-3AEA-1069-A2D7-08002B30309D}\DefaultIcon]" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "[CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\DefaultIcon]" & vbCrLf
                End If
                If icoBox3.Text = "" Then
                    ' Unlike the user files icon, the network default does not depend on the
                    ' index: both Vista and Windows 7 fall back to imageres.dll resource -25.
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%\System32\imageres.dll,-25" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox3.Text) & ",0" & vbCrLf & vbCrLf
                End If
                ' The Recycle Bin is written under the same key in every case of this function, XP
                ' included.
                themebox1.Text = themebox1.Text & "; Recycle Bin - SHIDI_RECYCLERFULL SHIDI_RECYCLER" & vbCrLf & "[CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon]" & vbCrLf
                If icoBox4.Text = "" Then
                    ' Vista and Windows 7 share the stock -54 and -55 resources for the full and
                    ' empty states. As in XP, a custom icon for either state keeps only its file
                    ' name.
                    themebox1.Text = themebox1.Text & "Full=%SystemRoot%\System32\imageres.dll,-54" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Full=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox4.Text) & ",0" & vbCrLf
                End If
                If icoBox5.Text = "" Then
                    themebox1.Text = themebox1.Text & "Empty=%SystemRoot%\System32\imageres.dll,-55" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Empty=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox5.Text) & ",0" & vbCrLf & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "[Control Panel\Cursors]" & vbCrLf
                ' From Vista on, an empty cursor box writes the stock aero cursor path instead of
                ' an empty value.
                If cursorbox1.Text = "" Then
                    ' With all fifteen boxes empty, this section names the aero_ files in
                    ' %SystemRoot%\cursors, except Crosshair and IBeam. Filling cursorbox1 with
                    ' cursorFileName1 = "arrow.cur" changes only this line, to
                    ' "Arrow=%SystemRoot%\resources\themes\Ocean\cursors\arrow.cur".
                    themebox1.Text = themebox1.Text & "Arrow=%SystemRoot%\cursors\aero_arrow.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Arrow=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName1 & vbCrLf
                End If
                ' AppStarting and Wait are the only stock defaults here that name .ani files; the
                ' rest name .cur files.
                If cursorbox2.Text = "" Then
                    themebox1.Text = themebox1.Text & "AppStarting=%SystemRoot%\cursors\aero_working.ani" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "AppStarting=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName2 & vbCrLf
                End If
                If cursorbox3.Text = "" Then
                    themebox1.Text = themebox1.Text & "Help=%SystemRoot%\cursors\aero_helpsel.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Help=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName3 & vbCrLf
                End If
                If cursorbox4.Text = "" Then
                    themebox1.Text = themebox1.Text & "Wait=%SystemRoot%\cursors\aero_busy.ani" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Wait=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName4 & vbCrLf
                End If
                ' Crosshair and IBeam stay empty in every case when no cursor is chosen. They have
                ' no stock default here.
                If cursorbox5.Text = "" Then
                    themebox1.Text = themebox1.Text & "Crosshair=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Crosshair=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName5 & vbCrLf
                End If
                If cursorbox6.Text = "" Then
                    themebox1.Text = themebox1.Text & "IBeam=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "IBeam=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName6 & vbCrLf
                End If
                If cursorbox7.Text = "" Then
                    themebox1.Text = themebox1.Text & "NWPen=%SystemRoot%\cursors\aero_pen.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "NWPen=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName7 & vbCrLf
                End If
                If cursorbox8.Text = "" Then
                    themebox1.Text = themebox1.Text & "No=%SystemRoot%\cursors\aero_unavail.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "No=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName8 & vbCrLf
                End If
                If cursorbox9.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNS=%SystemRoot%\cursors\aero_ns.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNS=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName9 & vbCrLf
                End If
                If cursorbox10.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeWE=%SystemRoot%\cursors\aero_ew.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeWE=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName10 & vbCrLf
                End If
                If cursorbox11.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNWSE=%SystemRoot%\cursors\aero_nwse.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNWSE=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName11 & vbCrLf
                End If
                If cursorbox12.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNESW=%SystemRoot%\cursors\aero_nesw.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNESW=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName12 & vbCrLf
                End If
                If cursorbox13.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeAll=%SystemRoot%\cursors\aero_move.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeAll=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName13 & vbCrLf
                End If
                If cursorbox14.Text = "" Then
                    themebox1.Text = themebox1.Text & "UpArrow=%SystemRoot%\cursors\aero_up.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "UpArrow=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName14 & vbCrLf
                End If
                If cursorbox15.Text = "" Then
                    themebox1.Text = themebox1.Text & "Hand=%SystemRoot%\cursors\aero_link.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Hand=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName15 & vbCrLf
                End If
                ' Same scheme naming as XP: DefaultValue is the theme name, written after all
                ' fifteen cursor keys.
                themebox1.Text = themebox1.Text & "DefaultValue=" & themeboxname.Text & vbCrLf & vbCrLf
                'Desktop
                themebox1.Text = themebox1.Text & "[Control Panel\Desktop]" & vbCrLf
                If wallbox1.Text = "" Then
                    ' Vista and Windows 7 keep their stock wallpapers in different places, so the
                    ' fallback depends on the index.
                    If comboOS.SelectedIndex = 1 Then
                        themebox1.Text = themebox1.Text & "Wallpaper=%SystemRoot%\web\wallpaper\img24.jpg" & vbCrLf
                    Else
                        themebox1.Text = themebox1.Text & "Wallpaper=%SystemRoot%\web\wallpaper\Windows\img0.jpg" & vbCrLf
                    End If
                Else
                    themebox1.Text = themebox1.Text & "Wallpaper=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\wallpaper\" & wallpaperName & vbCrLf
                End If
                ' The same Spanish comment lines as in XP are written into the file. Among them
                ' are the lines describing styles 6 and 10, which in this function only this case
                ' can produce.
                themebox1.Text = themebox1.Text & "; 0: El fondo de escritorio no estará en mosaico " & vbCrLf & "; 1: El fondo estará en mosaico" & vbCrLf & "TileWallpaper = "
                ' Same TileWallpaper rule as XP. With WallpaperStyle, RadioWall4 gives 0/6 and
                ' RadioWall5 gives 0/10, which the comment lines written into the file describe as
                ' fit and crop-to-fill.
                If RadioWall2.Checked = True Then
                    themebox1.Text = themebox1.Text & "1" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "0" & vbCrLf
                End If
                ' As in the XP case, exactly one checked radio has to finish this key. If several
                ' were checked, several values and line breaks would follow it, so these checks
                ' rely on the radios being mutually exclusive.
                themebox1.Text = themebox1.Text & "; 0:  La imagen se centrará si TileWallpaper=0 o mosaico si TileWallpaper=1" & vbCrLf & "; 2:  La imagen se expanderá al tamaño de la resolución" & vbCrLf & "; 6:  La imagen se expanderá según la resolucón manteniendo el aspecto. (Windows 7)" & vbCrLf & "; 10: La imagen se recortará y se ajustará a la pantalla manteniendo el aspecto. (Windows 7)" & vbCrLf & "WallpaperStyle = "
                ' No OS test is made in these checks, so RadioWall4 or RadioWall5 writes 6 or 10
                ' in Vista output just as in Windows 7 output.
                If RadioWall1.Checked = True Then
                    themebox1.Text = themebox1.Text & "2" & vbCrLf
                End If
                ' RadioWall2 and RadioWall3 both end as 0 here and are told apart only by
                ' TileWallpaper: 1 for RadioWall2, 0 for RadioWall3.
                If RadioWall2.Checked = True Then
                    themebox1.Text = themebox1.Text & "0" & vbCrLf
                End If
                If RadioWall3.Checked = True Then
                    themebox1.Text = themebox1.Text & "0" & vbCrLf
                End If
                If RadioWall4.Checked = True Then
                    themebox1.Text = themebox1.Text & "6" & vbCrLf
                End If
                If RadioWall5.Checked = True Then
                    themebox1.Text = themebox1.Text & "10" & vbCrLf
                End If
                ' With one radio checked, the WallpaperStyle line is already complete, so
                ' "Pattern=" starts a new line. ScreenSaveActive and the blank line then close
                ' [Control Panel\Desktop].
                themebox1.Text = themebox1.Text & "Pattern=" & vbCrLf & "ScreenSaveActive=0" & vbCrLf & vbCrLf
                ' The slideshow needs Windows 7 (index 2), the slideshow box ticked, and at least
                ' one extra wallpaper. Vista output never gets a [Slideshow] section.
                If comboOS.SelectedIndex = 2 And dynamicChk.Checked = True And extraWallpaperBox.Text <> "" Then
                    ' Interval takes whatever dynamicTime() returns, turned into text by the
                    ' concatenation; this method neither checks nor scales it. Example with
                    ' RandomChk ticked: [Slideshow], Interval=…, Shuffle=1,
                    ' ImagesRootPath=%SystemRoot%\resources\themes\Ocean\wallpaper\, then a blank
                    ' line.
                    themebox1.Text = themebox1.Text & "[Slideshow]" & vbCrLf & "Interval=" & dynamicTime() & vbCrLf
                    If RandomChk.Checked = True Then
                        themebox1.Text = themebox1.Text & "Shuffle=1" & vbCrLf
                    Else
                        themebox1.Text = themebox1.Text & "Shuffle=0" & vbCrLf
                    End If
                    ' ImagesRootPath names the theme's wallpaper folder, not a list of files. The
                    ' slideshow takes its images from whatever is copied into that folder. The
                    ' trailing backslash is part of the written path.
                    themebox1.Text = themebox1.Text & "ImagesRootPath=%SystemRoot%\resources\themes\" & themeboxname.Text & "\wallpaper\" & vbCrLf & vbCrLf
                End If
                'Visual estyle
                themebox1.Text = themebox1.Text & "[VisualStyles]" & vbCrLf
                ' Example: msstylesName = "Ocean.msstyles" gives
                ' "Path=%SystemRoot%\resources\themes\Ocean\Ocean.msstyles". With the box empty,
                ' Vista and Windows 7 get the same stock Aero path.
                If msstylesBox.Text = "" Then
                    themebox1.Text = themebox1.Text & "Path=%ResourceDir%\Themes\Aero\Aero.msstyles" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Path=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\" & msstylesName & vbCrLf
                End If
                ' The result of transparencyValue(TransBar.Value) is placed before colorTheme, so
                ' it supplies the leading hex digits of ColorizationColor. The colour digits
                ' follow. Swapping the two calls changes which digits mean what.
                themebox1.Text = themebox1.Text & "ColorStyle = NormalColor" & vbCrLf & "Size = NormalSize" & vbCrLf & "ColorizationColor=0x" & transparencyValue(TransBar.Value) & colorTheme & vbCrLf
                ' Transparency only records the checkbox state. The alpha digits in
                ' ColorizationColor above are written either way.
                If transEnable.Checked = True Then
                    ' Example for the ColorizationColor line above: if transparencyValue returned
                    ' "C4" and colorTheme held "1A2B3C", the key would read
                    ' "ColorizationColor=0xC41A2B3C". Neither part's length is checked here, so
                    ' the digit count depends on both.
                    themebox1.Text = themebox1.Text & "Transparency = 1" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Transparency = 0" & vbCrLf & vbCrLf
                End If
                'Screensaver
                themebox1.Text = themebox1.Text & "[boot]" & vbCrLf
                ' With no screensaver chosen, the [boot] header is still written, but it holds no
                ' key.
                If txtScreenSaver.Text <> "" Then
                    ' Example: screensaver.FileName = "C:\s\stars.scr" gives
                    ' "SCRNSAVE.EXE=%SystemRoot%\resources\themes\Ocean\screensaver\stars.scr" and
                    ' a blank line. With none chosen, [MasterThemeSelector] follows the [boot]
                    ' header directly.
                    themebox1.Text = themebox1.Text & "SCRNSAVE.EXE=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\screensaver\" & onlyFileName(screensaver.FileName) & vbCrLf & vbCrLf
                End If
                ' SchemeName is set to the theme name. The sound sections that follow are written
                ' only for sound boxes that are not empty.
                themebox1.Text = themebox1.Text & "[MasterThemeSelector]" & vbCrLf & "MTSM = DABJDKT" & vbCrLf & "[Sounds]" & vbCrLf & vbCrLf & "; IDS_SCHEME_DEFAULT" & vbCrLf & "SchemeName=" & themeboxname.Text & vbCrLf & vbCrLf
                ' Vista writes each event under a "\.Current" subkey. Windows 7 and 8/8.1 write
                ' the bare event key with DefaultValue instead. Vista also skips soundbox1 and
                ' soundbox18.
                If comboOS.SelectedIndex = 1 Then
                    ' Example for Vista: soundbox3 filled and soundFileName3 = "hi.wav" give
                    ' "[AppEvents\Schemes\Apps\.Default\WindowsLogon\.Current]" and
                    ' "DefaultValue=%SystemRoot%\resources\themes\Ocean\sound\hi.wav". The events
                    ' run in XP's order, from SystemExit to Navigating.
                    If soundbox2.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemExit\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName2 & vbCrLf
                    End If
                    If soundbox3.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\WindowsLogon\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName3 & vbCrLf
                    End If
                    If soundbox4.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\WindowsLogoff\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName4 & vbCrLf
                    End If
                    If soundbox5.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName5 & vbCrLf
                    End If
                    If soundbox6.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\.Default\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName6 & vbCrLf
                    End If
                    If soundbox7.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemExclamation\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName7 & vbCrLf
                    End If
                    If soundbox8.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceConnect\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName8 & vbCrLf
                    End If
                    If soundbox9.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceDisconnect\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName9 & vbCrLf
                    End If
                    If soundbox10.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceFail\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName10 & vbCrLf
                    End If
                    If soundbox11.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemAsterisk\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName11 & vbCrLf
                    End If
                    If soundbox12.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Maximize\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName12 & vbCrLf
                    End If
                    If soundbox13.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\RestoreDown\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName13 & vbCrLf
                    End If
                    If soundbox14.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Minimize\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName14 & vbCrLf
                    End If
                    If soundbox15.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Open\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName15 & vbCrLf
                    End If
                    If soundbox16.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Close\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName16 & vbCrLf
                    End If
                    If soundbox17.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Navigating\.Current]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName17 & vbCrLf
                    End If
                Else
                    ' Windows 7 form: the header names the event key itself, without "\.Current".
                    ' This list also includes ChangeTheme from soundbox18.
                    If soundbox2.Text = "" Then
                    Else
                        ' Example for Windows 7: soundbox2 filled and soundFileName2 = "bye.wav"
                        ' give "[AppEvents\Schemes\Apps\.Default\SystemExit]" and
                        ' "DefaultValue=%SystemRoot%\resources\themes\Ocean\sound\bye.wav". The
                        ' event order is the same as Vista's.
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemExit]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName2 & vbCrLf
                    End If
                    If soundbox3.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\WindowsLogon]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName3 & vbCrLf
                    End If
                    If soundbox4.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\WindowsLogoff]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName4 & vbCrLf
                    End If
                    If soundbox5.Text = "" Then
                    Else
                        ' EmptyRecycleBin stays under Apps\Explorer in this form too; only the
                        ' "\.Current" suffix is dropped.
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName5 & vbCrLf
                    End If
                    If soundbox6.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\.Default]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName6 & vbCrLf
                    End If
                    If soundbox7.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemExclamation]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName7 & vbCrLf
                    End If
                    If soundbox8.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceConnect]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName8 & vbCrLf
                    End If
                    If soundbox9.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceDisconnect]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName9 & vbCrLf
                    End If
                    If soundbox10.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceFail]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName10 & vbCrLf
                    End If
                    If soundbox11.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemAsterisk]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName11 & vbCrLf
                    End If
                    If soundbox12.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Maximize]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName12 & vbCrLf
                    End If
                    If soundbox13.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\RestoreDown]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName13 & vbCrLf
                    End If
                    If soundbox14.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Minimize]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName14 & vbCrLf
                    End If
                    If soundbox15.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Open]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName15 & vbCrLf
                    End If
                    If soundbox16.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Close]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName16 & vbCrLf
                    End If
                    If soundbox17.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Navigating]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName17 & vbCrLf
                    End If
                    ' ChangeTheme is written only for Windows 7 and 8/8.1. The XP and Vista lists
                    ' stop at Navigating.
                    If soundbox18.Text = "" Then
                    Else
                        themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\ChangeTheme]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName18 & vbCrLf
                    End If
                End If
            ' Windows 8 and 8.1 produce identical text. Nothing in this case depends on which of
            ' the two is selected.
            Case 3, 4
                ' Only the 8/8.1 header carries ThemeId, taken from getGUID() each time the text
                ' is built.
                themebox1.Text = "; Copyright © Microsoft Corp." & vbCrLf & "; Made with dot theme creator " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " http://www.dottheme.example [Windows 8 and 8.1 theme]" & vbCrLf & "[Theme]" & vbCrLf & "; Windows 8 & 8.1 - IDS_THEME_DISPLAYNAME_AERO" & vbCrLf & "DisplayName=" & themeboxname.Text & vbCrLf & "ThemeId=" & getGUID() & vbCrLf
                ' BrandImage here depends only on txtBrand, with no index test, so both 8 and 8.1
                ' get it when a brand image is chosen. Because ThemeId comes from getGUID on every
                ' call, two builds from the same settings differ in that header line.
                If txtBrand.Text <> "" Then
                    themebox1.Text = themebox1.Text & "BrandImage=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\" & brandName & vbCrLf
                End If
                ' Same layout as the Vista/7 case: [Theme] ends here, and the Computer icon
                ' section follows.
                themebox1.Text = themebox1.Text & vbCrLf & "; Computer - SHIDI_SERVER" & vbCrLf & vbCrLf & "[CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\DefaultIcon]" & vbCrLf
                ' From the Computer icon to the Recycle Bin, the 8/8.1 text matches what Windows 7
                ' writes: imageres.dll resources -109, -123, -25, -54 and -55 for empty boxes, and
                ' %SystemRoot% theme paths for custom icons.
                If icoBox1.Text = "" Then
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%\System32\imageres.dll,-109" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox1.Text) & ",0" & vbCrLf & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "; UsersFiles - SHIDI_USERFILES" & vbCrLf
                ' 8/8.1 always use the newer user files CLSID, the same one as Windows 7.
                themebox1.Text = themebox1.Text & "[CLSID\{59031A47-3F72-44A7-89C5-5595FE6B30EE}\DefaultIcon]" & vbCrLf
                If icoBox2.Text = "" Then
                    If comboOS.SelectedIndex = 1 Then
                        themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%\SYSTEM32\mydocs.dll,0" & vbCrLf & vbCrLf
                    Else
                        themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%\System32\imageres.dll,-123" & vbCrLf & vbCrLf
                    End If
                Else
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox2.Text) & ",0" & vbCrLf & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "; Network - SHIDI_MYNETWORK" & vbCrLf
                If comboOS.SelectedIndex = 1 Then
                    themebox1.Text = themebox1.Text & "[CLSID\{208D2C60-3AEA-1069-A2D7-08002B30309D}\DefaultIcon]" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "[CLSID\{F02C1A0D-BE21-4350-88B0-7367FC96EF3C}\DefaultIcon]" & vbCrLf
                End If
                If icoBox3.Text = "" Then
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%\System32\imageres.dll,-25" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox3.Text) & ",0" & vbCrLf & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "; Recycle Bin - SHIDI_RECYCLERFULL SHIDI_RECYCLER" & vbCrLf & "[CLSID\{645FF040-5081-101B-9F08-00AA002F954E}\DefaultIcon]" & vbCrLf
                If icoBox4.Text = "" Then
                    themebox1.Text = themebox1.Text & "Full=%SystemRoot%\System32\imageres.dll,-54" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Full=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox4.Text) & ",0" & vbCrLf
                End If
                If icoBox5.Text = "" Then
                    themebox1.Text = themebox1.Text & "Empty=%SystemRoot%\System32\imageres.dll,-55" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Empty=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\ico\" & onlyFileName(icoBox5.Text) & ",0" & vbCrLf & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "[Control Panel\Cursors]" & vbCrLf
                ' The cursor section is the same as in the Vista/7 case, key for key. That
                ' includes Hand for the fifteenth box and empty Crosshair and IBeam when their
                ' boxes are empty.
                If cursorbox1.Text = "" Then
                    themebox1.Text = themebox1.Text & "Arrow=%SystemRoot%\cursors\aero_arrow.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Arrow=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName1 & vbCrLf
                End If
                If cursorbox2.Text = "" Then
                    themebox1.Text = themebox1.Text & "AppStarting=%SystemRoot%\cursors\aero_working.ani" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "AppStarting=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName2 & vbCrLf
                End If
                If cursorbox3.Text = "" Then
                    themebox1.Text = themebox1.Text & "Help=%SystemRoot%\cursors\aero_helpsel.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Help=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName3 & vbCrLf
                End If
                If cursorbox4.Text = "" Then
                    themebox1.Text = themebox1.Text & "Wait=%SystemRoot%\cursors\aero_busy.ani" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Wait=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName4 & vbCrLf
                End If
                If cursorbox5.Text = "" Then
                    themebox1.Text = themebox1.Text & "Crosshair=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Crosshair=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName5 & vbCrLf
                End If
                If cursorbox6.Text = "" Then
                    themebox1.Text = themebox1.Text & "IBeam=" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "IBeam=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName6 & vbCrLf
                End If
                If cursorbox7.Text = "" Then
                    themebox1.Text = themebox1.Text & "NWPen=%SystemRoot%\cursors\aero_pen.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "NWPen=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName7 & vbCrLf
                End If
                If cursorbox8.Text = "" Then
                    themebox1.Text = themebox1.Text & "No=%SystemRoot%\cursors\aero_unavail.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "No=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName8 & vbCrLf
                End If
                If cursorbox9.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNS=%SystemRoot%\cursors\aero_ns.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNS=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName9 & vbCrLf
                End If
                If cursorbox10.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeWE=%SystemRoot%\cursors\aero_ew.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeWE=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName10 & vbCrLf
                End If
                If cursorbox11.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNWSE=%SystemRoot%\cursors\aero_nwse.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNWSE=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName11 & vbCrLf
                End If
                If cursorbox12.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeNESW=%SystemRoot%\cursors\aero_nesw.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeNESW=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName12 & vbCrLf
                End If
                If cursorbox13.Text = "" Then
                    themebox1.Text = themebox1.Text & "SizeAll=%SystemRoot%\cursors\aero_move.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "SizeAll=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName13 & vbCrLf
                End If
                If cursorbox14.Text = "" Then
                    themebox1.Text = themebox1.Text & "UpArrow=%SystemRoot%\cursors\aero_up.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "UpArrow=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName14 & vbCrLf
                End If
                If cursorbox15.Text = "" Then
                    themebox1.Text = themebox1.Text & "Hand=%SystemRoot%\cursors\aero_link.cur" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Hand=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\cursors\" & cursorFileName15 & vbCrLf
                End If
                ' The scheme name line closes [Control Panel\Cursors] with a blank line, as in the
                ' other cases. themeboxname is written unchanged, spaces included.
                themebox1.Text = themebox1.Text & "DefaultValue=" & themeboxname.Text & vbCrLf & vbCrLf
                'Desktop
                themebox1.Text = themebox1.Text & "[Control Panel\Desktop]" & vbCrLf
                If wallbox1.Text = "" Then
                    ' 8/8.1 share Windows 7's stock wallpaper, Windows\img0.jpg; this case has no
                    ' per-version fallback.
                    themebox1.Text = themebox1.Text & "Wallpaper=%SystemRoot%\web\wallpaper\Windows\img0.jpg" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Wallpaper=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\wallpaper\" & wallpaperName & vbCrLf
                End If
                ' For 8/8.1, TileWallpaper is always written as 0 and PicturePosition carries the
                ' layout. RadioWall1 maps to 2, RadioWall2 to 1, RadioWall3 to 0, RadioWall4 to 3
                ' and RadioWall5 to 4.
                themebox1.Text = themebox1.Text & "; Windows 8 y 8.1 doesn't use anymore this line, save as legacy code." & vbCrLf & "TileWallpaper = 0" & vbCrLf
                ' PicturePosition is written open-ended, like WallpaperStyle in the other cases.
                ' One of the five radio checks below must finish the line, or "Pattern=" runs onto
                ' it.
                themebox1.Text = themebox1.Text & "; 0:  Centrado / Center" & vbCrLf & "; 1:  Mosaico / Tile" & vbCrLf & "; 2:  Expandido / Stretch" & vbCrLf & "; 3:  Ajustar / Fit" & vbCrLf & "; 4:  Rellenar / Fill" & vbCrLf & "PicturePosition = "
                ' The numbers follow the comment lines written into the file just above: 2
                ' Stretch, 1 Tile, 0 Center, 3 Fit, 4 Fill. Each If stands alone, so with one
                ' radio checked exactly one value and line break follow "PicturePosition = ".
                If RadioWall1.Checked = True Then
                    themebox1.Text = themebox1.Text & "2" & vbCrLf
                End If
                If RadioWall2.Checked = True Then
                    themebox1.Text = themebox1.Text & "1" & vbCrLf
                End If
                If RadioWall3.Checked = True Then
                    themebox1.Text = themebox1.Text & "0" & vbCrLf
                End If
                If RadioWall4.Checked = True Then
                    themebox1.Text = themebox1.Text & "3" & vbCrLf
                End If
                If RadioWall5.Checked = True Then
                    themebox1.Text = themebox1.Text & "4" & vbCrLf
                End If
                themebox1.Text = themebox1.Text & "Pattern=" & vbCrLf & "ScreenSaveActive=0" & vbCrLf & vbCrLf
                ' In this case the section is written only when the slideshow box is ticked and
                ' extra wallpapers were chosen.
                If (comboOS.SelectedIndex = 3 Or comboOS.SelectedIndex = 4) And dynamicChk.Checked = True And extraWallpaperBox.Text <> "" Then
                    ' Example: dynamicChk ticked, RandomChk clear and extraWallpaperBox filled
                    ' give [Slideshow], the Interval from dynamicTime(), "Shuffle=0" and the
                    ' ImagesRootPath line ending in a blank line. If any condition fails, no
                    ' [Slideshow] header is written.
                    themebox1.Text = themebox1.Text & "[Slideshow]" & vbCrLf & "Interval=" & dynamicTime() & vbCrLf
                    If RandomChk.Checked = True Then
                        themebox1.Text = themebox1.Text & "Shuffle=1" & vbCrLf
                    Else
                        themebox1.Text = themebox1.Text & "Shuffle=0" & vbCrLf
                    End If
                    ' Same folder rule as the Windows 7 slideshow: the images come from the
                    ' theme's wallpaper folder, not from a list.
                    themebox1.Text = themebox1.Text & "ImagesRootPath=%SystemRoot%\resources\themes\" & themeboxname.Text & "\wallpaper\" & vbCrLf & vbCrLf
                End If
                'Visual estyle
                themebox1.Text = themebox1.Text & "[VisualStyles]" & vbCrLf
                ' An empty msstylesBox falls back to the stock Aero path, as in the Vista/7 case.
                ' A filled one uses msstylesName directly in the theme folder.
                If msstylesBox.Text = "" Then
                    themebox1.Text = themebox1.Text & "Path=%ResourceDir%\Themes\Aero\Aero.msstyles" & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Path=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\" & msstylesName & vbCrLf
                End If
                ' Same composition as the Vista/7 case: the transparency digits come first, then
                ' colorTheme, after a literal "0x".
                themebox1.Text = themebox1.Text & "ColorStyle = NormalColor" & vbCrLf & "Size = NormalSize" & vbCrLf & "ColorizationColor=0x" & transparencyValue(TransBar.Value) & colorTheme & vbCrLf
                If transEnable.Checked = True Then
                    themebox1.Text = themebox1.Text & "Transparency = 1" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "Transparency = 0" & vbCrLf & vbCrLf
                End If
                ' AutoColorization is written only in this case and only reflects the AutoColor
                ' checkbox; ColorizationColor above is written either way. Each of the three value
                ' lines ends with a blank line, so [VisualStyles] here has a blank line between
                ' Transparency and AutoColorization.
                If AutoColor.Checked = True Then
                    themebox1.Text = themebox1.Text & "AutoColorization = 1" & vbCrLf & vbCrLf
                Else
                    themebox1.Text = themebox1.Text & "AutoColorization = 0" & vbCrLf & vbCrLf
                End If
                'Screensaver
                themebox1.Text = themebox1.Text & "[boot]" & vbCrLf
                ' With no screensaver chosen, [boot] again holds no key, as in the Vista/7 case.
                If txtScreenSaver.Text <> "" Then
                    themebox1.Text = themebox1.Text & "SCRNSAVE.EXE=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\screensaver\" & onlyFileName(screensaver.FileName) & vbCrLf & vbCrLf
                End If
                ' Same trailer as the Vista/7 case: [Sounds] takes the theme name as its scheme,
                ' and each sound block below is written only for a box that is filled.
                themebox1.Text = themebox1.Text & "[MasterThemeSelector]" & vbCrLf & "MTSM = DABJDKT" & vbCrLf & "[Sounds]" & vbCrLf & vbCrLf & "; IDS_SCHEME_DEFAULT" & vbCrLf & "SchemeName=" & themeboxname.Text & vbCrLf & vbCrLf
                ' The sound list uses the Windows 7 form: bare event keys with DefaultValue, from
                ' SystemExit (soundbox2) to Navigating (soundbox17), then ChangeTheme
                ' (soundbox18). soundbox1 is not read in this case.
                If soundbox2.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemExit]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName2 & vbCrLf
                End If
                If soundbox3.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\WindowsLogon]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName3 & vbCrLf
                End If
                If soundbox4.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\WindowsLogoff]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName4 & vbCrLf
                End If
                If soundbox5.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\Explorer\EmptyRecycleBin]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName5 & vbCrLf
                End If
                If soundbox6.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\.Default]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName6 & vbCrLf
                End If
                If soundbox7.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemExclamation]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName7 & vbCrLf
                End If
                If soundbox8.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceConnect]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName8 & vbCrLf
                End If
                If soundbox9.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceDisconnect]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName9 & vbCrLf
                End If
                If soundbox10.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\DeviceFail]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName10 & vbCrLf
                End If
                If soundbox11.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\SystemAsterisk]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName11 & vbCrLf
                End If
                If soundbox12.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Maximize]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName12 & vbCrLf
                End If
                If soundbox13.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\RestoreDown]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName13 & vbCrLf
                End If
                If soundbox14.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Minimize]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName14 & vbCrLf
                End If
                If soundbox15.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Open]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName15 & vbCrLf
                End If
                If soundbox16.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Close]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName16 & vbCrLf
                End If
                If soundbox17.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\Navigating]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName17 & vbCrLf
                End If
                ' Example: soundbox18 filled and soundFileName18 = "swap.wav" give
                ' "[AppEvents\Schemes\Apps\.Default\ChangeTheme]" and
                ' "DefaultValue=%SystemRoot%\resources\themes\Ocean\sound\swap.wav" as the last
                ' two lines of the text.
                If soundbox18.Text = "" Then
                Else
                    themebox1.Text = themebox1.Text & "[AppEvents\Schemes\Apps\.Default\ChangeTheme]" & vbCrLf & "DefaultValue=%SystemRoot%" & "\resources\themes\" & themeboxname.Text & "\sound\" & soundFileName18 & vbCrLf
                End If
        End Select
        ' Callers get only "ok" or "no"; the theme text itself stays in themebox1 for them to
        ' read. An index outside 0 to 4 also reaches this point and returns "ok", with themebox1
        ' not rebuilt.
        If AllOk = False Then
            Return "no"
        Else
            Return "ok"
        End If
    End Function

#End Region
End Class
