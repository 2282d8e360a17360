''' <summary>
''' Exercises LogonApplicationXP.exe in two ways. Most tests start it through a Child, so it runs on
''' its own Xvfb display with the scratch folder as windir. They then drive and inspect its windows
''' with xdotool and read what it leaves behind: resources\logonXP.exe, the Winlogon values file
''' under the child's registry folder, and the rundll32.log that Locked looks for beside the copied
''' rundll32.exe. The remaining tests build the form in this process and call its Private handlers
''' through Raise and MessageOf. Each Child is disposed by Using, which kills both processes and
''' deletes the folder.
''' </summary>
Public Class LogonApplicationXPTests
    Private Const Program As String = "LogonApplicationXP.exe"
    Private Shared ReadOnly Bin As String = AppDomain.CurrentDomain.BaseDirectory

    ''' <summary>A child whose windir holds System32\rundll32.exe; the program runs beside BmpResEditor.exe.</summary>
    Private Shared Function NewChild() As Child
        Dim c As New Child()
        Directory.CreateDirectory(Path.Combine(c.Dir, "System32"))
        ' Child points windir at Dir, so a program looking under %windir%\System32 reaches this
        ' copy. Locked later reads rundll32.log from the same folder.
        File.Copy(Path.Combine(Bin, "rundll32.exe"), Path.Combine(c.Dir, "System32", "rundll32.exe"))
        Return c
    End Function

    ''' <summary>The file in which Mono keeps the values of HKLM\Software\Microsoft\Windows NT\CurrentVersion\Winlogon.</summary>
    Private Shared Function Winlogon(ByVal c As Child) As String
        Return Path.Combine(c.Dir, "registry", "LocalMachine", "software", "microsoft", "windows nt", "currentversion", "winlogon", "values.xml")
    End Function

    Private Shared Function UIHost(ByVal c As Child) As String
        ' Load throws when values.xml is missing, and Single throws when it holds no UIHost value
        ' or more than one. A test that reads UIHost therefore fails outright instead of comparing
        ' against Nothing.
        Return XDocument.Load(Winlogon(c)).<values>.<value>.Single(Function(v) v.@name = "UIHost").Value
    End Function

    Private Shared Function Locked(ByVal c As Child) As Boolean
        Dim log = Path.Combine(c.Dir, "System32", "rundll32.log")
        Return File.Exists(log) AndAlso File.ReadAllText(log).Contains("user32.dll,LockWorkStation")
    End Function

    ''' <summary>
    ''' /f and the language switch may come in either order, and when both /sp and /en are given the
    ''' English title is expected. A file name with a space must be found whether or not it is
    ''' quoted.
    ''' </summary>
    <Theory>
    <InlineData("/f bg.bmp /sp", "Logon XP a usar 1.0.0")>
    <InlineData("/sp /f bg.bmp /en", "Logon XP to use 1.0.0")>
    <InlineData("/f my pic.bmp /sp", "Logon XP a usar 1.0.0")>
    <InlineData("/f ""my pic.bmp"" /sp", "Logon XP a usar 1.0.0")>
    Sub Start_ShowsTheImageFromF_InTheLanguageGiven_SizedFromTheScreen(ByVal args As String, ByVal title As String)
        Using c = NewChild()
            File.Copy(Path.Combine(c.Dir, "bg.bmp"), Path.Combine(c.Dir, "my pic.bmp"))
            c.Start(Program, args)
            ' Without a readable image the chooser would open instead of the main window.
            Assert.Equal(title, c.WaitFor("^Logon XP"))
            ' The --shell output is a list of WINDOW=, X=, Y=, WIDTH=, HEIGHT= and SCREEN= lines.
            ' Substring(6) drops "WIDTH=" from index 3 and Substring(7) drops "HEIGHT=" from index
            ' 4. The upper bounds are 1280 / 2 = 640 and 1024 / 2 + 20 = 532.
            Dim size = c.X("search --onlyvisible --name ""^Logon XP"" getwindowgeometry --shell %1").Split(ChrW(10))
            ' Half the 1280x1024 screen, plus 20 pixels of height, less the window frame.
            Assert.InRange(CInt(size(3).Substring(6)), 630, 640)
            Assert.InRange(CInt(size(4).Substring(7)), 502, 532)
            Assert.NotNull(c.X("search --onlyvisible --name ""^(Use this logon|Usar este Logon)$"""))
        End Using
    End Sub

    <Fact>
    Sub Start_WithP_HidesApplyAndRestore()
        Using c = NewChild()
            c.Start(Program, "/f bg.bmp /p")
            c.WaitFor("^About$")
            Assert.Null(c.X("search --onlyvisible --name ""^(Use this logon|Restore original logon)$"""))
        End Using
    End Sub

    ''' <summary>
    ''' /o with no backgroundDefault.jpg beside the program gives an Error box, answered with
    ''' Return. A missing /f file opens the Spanish chooser, closed with Escape. In both cases no
    ''' main window may appear and the program must end.
    ''' </summary>
    <Theory>
    <InlineData("/o", "^Error$", "Return")>
    <InlineData("/f missing.bmp /sp", "^Buscar imagen$", "Escape")>
    Sub Start_WithoutImage_EndsAfterTheMessageWithO_ElseOpensTheChooser(ByVal args As String, ByVal window As String, ByVal key As String)
        Using c = NewChild()
            c.Start(Program, args)
            Assert.NotNull(c.WaitFor(window))
            Assert.Null(c.X("search --onlyvisible --name ""^Logon XP"""))
            c.X("key " & key)
            Assert.True(c.Ended())
        End Using
    End Sub

    <Fact>
    Sub Start_WithO_ShowsBackgroundDefaultBesideTheProgram_AndAppliesWithIt()
        ' Bin is shared by every test, so the picture is deleted in Finally. If it were left
        ' behind, the /o row above would get a main window instead of its Error box.
        Dim beside = Path.Combine(Bin, "backgroundDefault.jpg")
        Using c = NewChild(), b As New Bitmap(64, 48)
            b.Save(beside, Imaging.ImageFormat.Jpeg)
            Try
                c.Start(Program, "/o /sp")
                c.Click("^Usar este Logon$")
                Assert.True(c.Ended())
                Assert.Equal("Logon1 sp", File.ReadAllText(Path.Combine(c.Dir, "resources", "logonXP.exe")))
            Finally
                File.Delete(beside)
            End Try
        End Using
    End Sub

    <Fact>
    Sub NextAndPrevious_MoveOneLayout()
        ' The form is built in this process, so no Child is needed. showLogon, PrevButton and
        ' NextButton are read directly and must stay reachable from the test assembly.
        Using f As New Global.LogonApplicationXP.LogonApplicationXP()
            Raise(f, "NextButton_Click")
            Assert.Equal(2, f.showLogon)
            Assert.True(f.PrevButton.Enabled)
            Raise(f, "PrevButton_Click")
            Assert.Equal(1, f.showLogon)
            Assert.False(f.PrevButton.Enabled)
        End Using
    End Sub

    <Fact>
    Sub NextAndPrevious_StopAtTheFirstAndSixthLayout()
        Using f As New Global.LogonApplicationXP.LogonApplicationXP()
            For i = 1 To 7 : Raise(f, "NextButton_Click") : Next
            Assert.Equal(6, f.showLogon)
            Assert.False(f.NextButton.Enabled)
            For i = 1 To 7 : Raise(f, "PrevButton_Click") : Next
            Assert.Equal(1, f.showLogon)
            Assert.False(f.PrevButton.Enabled)
            Assert.True(f.NextButton.Enabled)
        End Using
    End Sub

    ''' <summary>Pages on with Next, applies, and returns the child after the program has ended.</summary>
    Private Shared Function Apply(ByVal args As String, ByVal nexts As Integer) As Child
        Dim c = NewChild()
        c.Start(Program, "/f bg.bmp " & args)
        ' With nexts = 3, Next is clicked three times, 300 ms apart, so layout 4 is the one
        ' applied. With nexts = 0 no click is sent and layout 1 stays.
        If nexts > 0 Then c.X("search --sync --onlyvisible --name ""^(Next|Siguiente) >>$"" mousemove --window %1 5 5 click --repeat " & nexts & " --delay 300 1")
        c.Click("^(Use this logon|Usar este Logon)$")
        Assert.True(c.Ended())
        Return c
    End Function

    <Fact>
    Sub Apply_WritesTheLayout_CallsTheEditor_SetsUIHost_Locks_AndEnds()
        Using c = Apply("/sp", 0)
            Assert.Equal("Logon1 sp", File.ReadAllText(Path.Combine(c.Dir, "resources", "logonXP.exe")))
            ' The expected path is joined with backslashes onto windir, which is Dir here, so it
            ' reads Dir & "\resources\logonXP.exe" even on this platform.
            Assert.Equal(c.Dir & "\resources\logonXP.exe", UIHost(c))
            Assert.True(Locked(c))
            ' Mono passes the argument string on as a shell would, so the backslashes are gone here.
            Dim edits = File.ReadAllLines(Path.Combine(Bin, "BmpResEditor.log"))
            ' Each line of the editor's log holds its arguments separated by "|": /f with a path
            ' under Dir, then the written program, /r, and a tail ending
            ' backgroundDefaultXP.bmp|100|1033.
            Assert.Contains(edits, Function(l) l.StartsWith("/f|" & c.Dir) AndAlso l.Contains("logonXP.exe|/r|") AndAlso l.EndsWith("backgroundDefaultXP.bmp|100|1033"))
        End Using
    End Sub

    <Fact>
    Sub Apply_ThatCannotWriteTheProgram_ShowsAnError_AndStaysOpen()
        Using c = NewChild()
            ' A folder in the program's place refuses the write, as a resources folder without rights does.
            Directory.CreateDirectory(Path.Combine(c.Dir, "resources", "logonXP.exe"))
            c.Start(Program, "/f bg.bmp")
            c.Click("^Use this logon$")
            Assert.Equal("Error", c.WaitFor("^Error$"))
            Assert.False(c.Proc.HasExited)
            Assert.False(Locked(c))
        End Using
    End Sub

    ''' <summary>
    ''' The payload is "Logon", then nexts + 1, then the language: 0 clicks give Logon1, 3 give
    ''' Logon4, and 5 give Logon6, the last layout.
    ''' </summary>
    <Theory>
    <InlineData("/en", 0, "Logon1 eng")>
    <InlineData("/sp", 3, "Logon4 sp")>
    <InlineData("/en", 5, "Logon6 eng")>
    Sub Apply_WritesTheProgramForTheShownLayoutAndLanguage(ByVal args As String, ByVal nexts As Integer, ByVal payload As String)
        Using c = Apply(args, nexts)
            Assert.Equal(payload, File.ReadAllText(Path.Combine(c.Dir, "resources", "logonXP.exe")))
        End Using
    End Sub

    ''' <summary>
    ''' When the seeded UIHost points elsewhere, Restore deletes resources\logonXP.exe. When it is
    ''' already LogonUI.exe, the file is kept. In both rows UIHost ends as LogonUI.exe and the
    ''' session is locked.
    ''' </summary>
    <Theory>
    <InlineData("C:\WINDOWS\resources\logonXP.exe", False)>
    <InlineData("LogonUI.exe", True)>
    Sub Restore_SetsLogonUI_DeletesTheProgram_Locks_AndEnds_OrOnlyLocksWhenAlreadyLogonUI(ByVal seeded As String, ByVal kept As Boolean)
        Using c = NewChild()
            Dim logon = Path.Combine(c.Dir, "resources", "logonXP.exe")
            File.WriteAllText(logon, "Logon1 sp")
            Directory.CreateDirectory(Path.GetDirectoryName(Winlogon(c)))
            Dim values = <values><value name="UIHost" type="string"><%= seeded %></value></values>
            values.Save(Winlogon(c))
            c.Start(Program, "/f bg.bmp")
            c.Click("^Restore original logon$")
            Assert.True(c.Ended())
            Assert.Equal(kept, File.Exists(logon))
            Assert.Equal("LogonUI.exe", UIHost(c))
            Assert.True(Locked(c))
        End Using
    End Sub

    <Theory>
    <InlineData("sp", "es un software")>
    <InlineData("en", "it's a software")>
    Sub About_ShowsItsMessageInTheChosenLanguage(ByVal lang As String, ByVal text As String)
        Using f As New Global.LogonApplicationXP.LogonApplicationXP()
            f.languageapp = lang
            Assert.Contains(text, MessageOf(f, "about_Click"))
        End Using
    End Sub
End Class
