''' <summary>
''' Tests LogonApplicationXPShow.exe the same way as the XP tests, but with a plain Child that has
''' no rundll32 copy. It checks the window title and size at start-up, then builds the form in
''' process to test layout paging and About. Unlike LogonApplicationXP, a start without a readable
''' image first shows an Error question, and only accepting it opens the chooser.
''' </summary>
Public Class LogonApplicationXPShowTests
    Private Const Program As String = "LogonApplicationXPShow.exe"

    <Theory>
    <InlineData("/f bg.bmp /sp", "Logon XP a usar 1.0.0")>
    <InlineData("/sp /f bg.bmp /en", "Logon XP to use 1.0.0")>
    <InlineData("/f ""my pic.bmp"" /sp", "Logon XP a usar 1.0.0")>
    Sub Start_ShowsTheImageFromF_InTheLanguageGiven_SizedFromTheScreen(ByVal args As String, ByVal title As String)
        Using c As New Child()
            File.Copy(Path.Combine(c.Dir, "bg.bmp"), Path.Combine(c.Dir, "my pic.bmp"))
            c.Start(Program, args)
            ' Without a readable image the question and the chooser would come first.
            Assert.Equal(title, c.WaitFor("^Logon XP"))
            Dim size = c.X("search --onlyvisible --name ""^Logon XP"" getwindowgeometry --shell %1").Split(ChrW(10))
            ' Half the 1280x1024 screen, plus 20 pixels of height, less the window frame.
            Assert.InRange(CInt(size(3).Substring(6)), 630, 640)
            Assert.InRange(CInt(size(4).Substring(7)), 502, 532)
        End Using
    End Sub

    <Fact>
    Sub Start_ShowsBackgroundDefaultBesideTheProgram_WithoutAsking()
        Dim beside = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "backgroundDefault.jpg")
        Using c As New Child(), b As New Bitmap(64, 48)
            b.Save(beside, Imaging.ImageFormat.Jpeg)
            Try
                c.Start(Program, "")
                ' With no arguments, the program is expected to pick up backgroundDefault.jpg from
                ' beside itself. The pattern also matches Error, so a missing picture makes the
                ' wait return a wrong title rather than time out.
                Assert.Equal("Logon XP to use 1.0.0", c.WaitFor("^(Logon XP|Error$)"))
            Finally
                File.Delete(beside)
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Return presses the focused answer and leads to the Spanish chooser, which Escape then
    ''' closes. Tab Return moves to the other answer and declines, and the program must end without
    ''' a chooser.
    ''' </summary>
    <Theory>
    <InlineData("Return", "^Buscar imagen$")>
    <InlineData("Tab Return", Nothing)>
    Sub Start_WithoutImage_AsksBeforeOpeningTheChooser_AndEndsWhenDeclined(ByVal answer As String, ByVal chooser As String)
        Using c As New Child()
            c.Start(Program, "/sp")
            Assert.Equal("Error", c.WaitFor("^Error$"))
            ' This search has no --sync, so it sees only what is open right now. The chooser must
            ' not appear before the question is answered.
            Assert.Null(c.X("search --onlyvisible --name ""^Buscar imagen$"""))
            c.X("key " & answer)
            If chooser IsNot Nothing Then
                Assert.NotNull(c.WaitFor(chooser))
                c.X("key Escape")
            End If
            Assert.True(c.Ended())
        End Using
    End Sub

    <Fact>
    Sub NextAndPrevious_MoveOneLayout()
        Using f As New Global.LogonApplicationXPShow.LogonApplicationXP()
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
        Using f As New Global.LogonApplicationXPShow.LogonApplicationXP()
            For i = 1 To 7 : Raise(f, "NextButton_Click") : Next
            Assert.Equal(6, f.showLogon)
            Assert.False(f.NextButton.Enabled)
            For i = 1 To 7 : Raise(f, "PrevButton_Click") : Next
            Assert.Equal(1, f.showLogon)
            Assert.False(f.PrevButton.Enabled)
            Assert.True(f.NextButton.Enabled)
        End Using
    End Sub

    <Theory>
    <InlineData("sp", "es un software")>
    <InlineData("en", "it's a software")>
    Sub About_ShowsItsMessageInTheChosenLanguage(ByVal lang As String, ByVal text As String)
        Using f As New Global.LogonApplicationXPShow.LogonApplicationXP()
            f.languageapp = lang
            Assert.Contains(text, MessageOf(f, "about_Click"))
        End Using
    End Sub
End Class
