' The main window as the program opens it (its default instance, shown), the system choice in
' comboOS and the installer preview.
Public Class MainWindowTests
    Implements IDisposable
    ''' <summary>
    ''' Every test uses this default instance. Dispose sets it to Nothing, so the next test's access
    ''' builds a new form instead of reusing one an earlier test changed.
    ''' </summary>
    Private ReadOnly f As Theme_file_creator.main = Theme_file_creator.My.MyProject.Forms.main
    ''' <summary>
    ''' This folder sits beside the test binaries and holds the logon programs. The plug-in test
    ''' renames files in it, and Walk writes the licence into its parent.
    ''' </summary>
    Private ReadOnly logon As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Logon")

    Sub New()
        ' Showing the form lets Seen rely on Visible, which stays false for a control while any of
        ' its parents is hidden.
        f.Show()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Theme_file_creator.My.MyProject.Forms.installPreviewMain = Nothing
        Theme_file_creator.My.MyProject.Forms.main = Nothing
    End Sub

    ''' <summary>Whether a user sees the control once its tab is brought to the front.</summary>
    Private Function Seen(ByVal c As Control) As Boolean
        ' The control must sit inside some TabPage, because the loop climbs parents until it meets
        ' one. That tab is selected first because a control on a tab at the back does not report
        ' Visible as true.
        Dim p As Control = c.Parent
        Do Until TypeOf p Is TabPage : p = p.Parent : Loop
        f.TabControl1.SelectedTab = p
        Return c.Visible
    End Function

    <Fact>
    Sub Start_OpensOnTheFirstTab()
        Assert.Equal(0, f.TabControl1.SelectedIndex)
    End Sub

    <Theory>
    <InlineData(0, "logon sound1")>
    <InlineData(1, "logon colour transparency")>
    <InlineData(2, "logon slideshow colour transparency sound18 brand")>
    <InlineData(3, "notavailable slideshow colour sound18 brand autocolor")>
    <InlineData(4, "notavailable slideshow colour sound18 brand autocolor")>
    Sub ChoosingTheSystem_AdaptsTheForm(ByVal os As Integer, ByVal offered As String)
        f.comboOS.SelectedIndex = os
        ' Groups the form hides are checked with Seen and the rest by Enabled, and each name is
        ' kept only when its flag is true. For os 0, "logon sound1" means only GroupLogonSeven is
        ' seen and only soundbox1 is enabled.
        Dim state = {("logon", Seen(f.GroupLogonSeven)), ("notavailable", Seen(f.groupLogonNotAvailable)),
                     ("slideshow", f.dynamicChk.Enabled), ("colour", f.GroupBox9.Enabled),
                     ("transparency", f.GroupTransparency.Enabled), ("sound1", f.soundbox1.Enabled),
                     ("sound18", f.soundbox18.Enabled), ("brand", Seen(f.groupBrand)), ("autocolor", Seen(f.AutoColor))}
        ' The names are joined in the order of state, so each InlineData string must list them in
        ' that order.
        Assert.Equal(offered, String.Join(" ", state.Where(Function(s) s.Item2).Select(Function(s) s.Item1)))
    End Sub

    <Theory>
    <InlineData(0, "BmpResEditor.exe")>
    <InlineData(0, "LogonApplicationXP.exe")>
    <InlineData(1, "LogonApplicationVista.exe")>
    <InlineData(2, "LogonApplicationSeven.exe")>
    Sub WithoutThePlugInInLogon_TheLogonIsNotAvailable(ByVal os As Integer, ByVal program As String)
        ' The program is renamed rather than deleted, and the Finally renames it back even when an
        ' assert fails, so later tests still find it.
        File.Move(Path.Combine(logon, program), Path.Combine(logon, program & ".off"))
        Try
            f.comboOS.SelectedIndex = os
            Assert.True(Seen(f.groupLogonNotAvailable))
            Assert.False(Seen(f.GroupLogonSeven))
        Finally
            File.Move(Path.Combine(logon, program & ".off"), Path.Combine(logon, program))
        End Try
    End Sub

    <Fact>
    Sub WallpaperLayoutsXpLacks_AreLeftForTheFirst()
        ' Indices follow XP, Vista and 7, as in the script test. RadioWall4 is picked under 7, and
        ' switching to XP must move the choice to RadioWall1 and disable RadioWall4.
        f.comboOS.SelectedIndex = 2
        Assert.True(f.RadioWall4.Checked)
        f.comboOS.SelectedIndex = 0
        Assert.True(f.RadioWall1.Checked)
        Assert.False(f.RadioWall4.Enabled)
    End Sub

    ''' <summary>
    ''' Opens the preview through InstallPreview_Click and walks it from a timer: Next on each page
    ''' (Back once on page 3 when asked), page 5 on its own, Finish on page 6. Returns the pages seen.
    ''' </summary>
    Private Function Walk(ByVal licence As Boolean, ByVal components As Boolean, Optional ByVal back As Boolean = False) As String
        ' A one-line RTF licence is written beside the logon folder and set in both the dialog and
        ' its box.
        If licence Then
            f.innoLicence.FileName = Path.Combine(logon, "..", "licence.rtf")
            File.WriteAllText(f.innoLicence.FileName, "{\rtf1 Licencia}")
            f.innoLicenceBox.Text = f.innoLicence.FileName
        End If
        f.chkInstallerOptions.Checked = components
        ' Vista is chosen because the preview will not open without a system, as
        ' Preview_WithoutSystem_AsksForOne shows.
        f.comboOS.SelectedIndex = 1
        Dim seen As New List(Of String), ticks As Integer
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ticks += 1
                                   ' After 300 ticks, about 30 seconds, the preview is closed so
                                   ' that a stuck walk fails on the page list instead of hanging.
                                   If ticks > 300 Then Theme_file_creator.My.MyProject.Forms.installPreviewMain.Close()
                                   ' The pattern needs a digit right after installPreview, so
                                   ' installPreviewMain never matches. Substring(14) drops those
                                   ' 14 letters, leaving "25" from installPreview25.
                                   Dim page = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(p) p.Visible AndAlso p.GetType().Name Like "installPreview#*")
                                   ' Each page is recorded once; later ticks that still find it
                                   ' open do nothing.
                                   If page Is Nothing OrElse seen.LastOrDefault() = page.GetType().Name.Substring(14) Then Return
                                   seen.Add(page.GetType().Name.Substring(14))
                                   ' IndexOf equals the last position only on the first visit to
                                   ' page 3, so Back is pressed once. In "1 3 1 3 4 5 6" the
                                   ' second 3 goes on with Next.
                                   If back And seen.Last() = "3" And seen.IndexOf("3") = seen.Count - 1 Then
                                       Raise(page, "btnAtras_Click")
                                   ElseIf seen.Last() = "6" Then
                                       Raise(page, "btnFinish_Click")
                                   ElseIf seen.Last() <> "5" Then
                                       Raise(page, "btnNext_Click")
                                   End If
                               End Sub
            ' The click returns only after the preview has closed, as the assert below checks, so
            ' these ticks are what move through the pages.
            t.Start()
            Raise(f, "InstallPreview_Click")
        End Using
        Assert.False(Theme_file_creator.My.MyProject.Forms.installPreviewMain.Visible)
        Return String.Join(" ", seen)
    End Function

    <Fact>
    Sub Preview_WalksFromWelcomeToFinish_EachTimeItOpens()
        Assert.Equal("1 2 25 3 4 5 6", Walk(True, True))
        Assert.Equal("1 2 25 3 4 5 6", Walk(True, True))
    End Sub

    <Theory>
    <InlineData(False, False, "1 3 1 3 4 5 6")>
    <InlineData(True, False, "1 2 3 2 3 4 5 6")>
    <InlineData(False, True, "1 25 3 25 3 4 5 6")>
    Sub Preview_PagesFollowTheLicenceAndComponents(ByVal licence As Boolean, ByVal components As Boolean, ByVal order As String)
        Assert.Equal(order, Walk(licence, components, back:=True))
    End Sub

    ' Mono scales the designer's positions (see the notes); the two controls must still lie clear of
    ' every other shown control on the Salida tab. Started without the compiler, the ISSI options are hidden.
    <Theory>
    <InlineData(False)>
    <InlineData(True)>
    Sub InstallerOptions_LeaveThePreviewButtonAndComponentsBoxClear(ByVal issi As Boolean)
        If issi Then f.GetType().GetMethod("IssiOptionShow", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing) ' as main_Load does with the compiler
        Assert.Equal(issi, Seen(f.issiUrlBox))
        For Each c As Control In {f.InstallPreview, f.chkInstallerOptions}
            Assert.True(Seen(c))
            ' Only controls under the same parent are compared, and the overlapping controls'
            ' names are collected so a failure lists them.
            Assert.Empty(c.Parent.Controls.Cast(Of Control)().Where(Function(o) o IsNot c AndAlso o.Visible AndAlso o.Bounds.IntersectsWith(c.Bounds)).Select(Function(o) o.Name))
        Next
    End Sub

    <Fact>
    Sub Preview_WithoutSystem_AsksForOne()
        ' The fresh form has no system selected, so the click must stop at this message, keep the
        ' first tab and open no preview.
        Assert.Equal("Seleccione algún sistema operativo", MessageOf(f, "InstallPreview_Click"))
        Assert.Same(f.TabPage1, f.TabControl1.SelectedTab)
        Assert.Empty(Application.OpenForms.OfType(Of Theme_file_creator.installPreviewMain)())
    End Sub
End Class
