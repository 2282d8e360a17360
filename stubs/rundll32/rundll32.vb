' Stand-in for Windows' rundll32.exe: only logs the call (for example "user32.dll,LockWorkStation")
' in rundll32.log beside itself.
Module rundll32
    Sub Main(ByVal args() As String)
        ' The caller starts this from a path written with backslashes.
        Dim beside As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location.Replace("\", "/"))
        File.AppendAllText(Path.Combine(beside, "rundll32.log"), String.Join(" ", args) & Environment.NewLine)
    End Sub
End Module
