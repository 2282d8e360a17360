' The theme name's typing rule and the ISSI examples, raised through the controls' own events.
Public Class MoreJobsTests

    <Theory>
    <InlineData("a"c, False)>
    <InlineData("Z"c, False)>
    <InlineData("7"c, False)>
    <InlineData(" "c, False)>
    <InlineData(ChrW(8), False)>
    <InlineData("é"c, True)>
    <InlineData("\"c, True)>
    <InlineData("."c, True)>
    Public Sub ThemeNameTakesLettersDigitsSpaceAndBackspaceOnly(key As Char, swallowed As Boolean)
        ' Each case uses a new form, disposed by Using, rather than the shared default instance.
        Using f As New Theme_file_creator.main()
            Dim e As New KeyPressEventArgs(key)
            ' OnKeyPress is protected, so reflection calls it to raise KeyPress on the box as
            ' typing would. Handled set to true means the key was refused. "é" is refused although
            ' it is a letter.
            GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.themeboxname, {e})
            Assert.Equal(swallowed, e.Handled)
        End Using
    End Sub

    ' Each example link opens the ISSI demo on its own example; a timer reads and closes it.
    <Theory>
    <InlineData("urlIssiInfo", "ISSI amplía")>
    <InlineData("LinkLabel6", "Música:")>
    <InlineData("LinkLabel4", "Splash:")>
    <InlineData("LinkLabel7", "Banner pequeño:")>
    <InlineData("LinkLabel5", "Página web:")>
    Public Sub IssiLinksShowTheirExample(link As String, example As String)
        Dim seen As String = Nothing
        ' Ticks need a running message loop, so the click must keep one going until the demo
        ' closes. If no tick reads Label1, seen stays Nothing and the assert fails.
        Using f As New Theme_file_creator.main(), t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   For Each d In Application.OpenForms.OfType(Of Theme_file_creator.issidemo)().Where(Function(o) o.Visible).ToList()
                                       seen = d.Label1.Text : d.Close()
                                   Next
                               End Sub
            t.Start()
            ' The link is looked up as a property, not a field, searching both public and
            ' non-public members.
            Dim l As LinkLabel = f.GetType().GetProperty(link, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(f)
            GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(l, {New LinkLabelLinkClickedEventArgs(l.Links(0))})
        End Using
        Assert.StartsWith(example, seen)
    End Sub
End Class
