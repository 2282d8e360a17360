' Stand-in for the logon programs of Windows Vista and 7 and their preview, which the theme creator
' looks for in its Logon folder and copies into themes: building the theme creator copies it there as
' LogonApplicationVista.exe, LogonApplicationSeven.exe and LogonApplicationShow.exe. It only logs its
' call (for example "/sp /f <image>") in a .log file of its own name beside itself.
Module LogonStandIn
    Sub Main(ByVal args() As String)
        ' The caller may start this from a path written with backslashes.
        Dim self As String = Reflection.Assembly.GetExecutingAssembly().Location.Replace("\", "/")
        File.AppendAllText(Path.ChangeExtension(self, ".log"), String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
