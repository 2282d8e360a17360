' Stand-in for the resource editor BmpResEditor.exe: checks that the program and the bitmap in
' "/f|<program>|/r|<bitmap>|100|1033" exist, logs the call in BmpResEditor.log beside itself, and
' exits with 1 when one of them is missing.
Module BmpResEditor
    Function Main(ByVal args() As String) As Integer
        Dim line As String = String.Join(" ", args)
        Dim parts() As String = line.Split("|"c)
        ' The caller may start this from a path written with backslashes.
        Dim beside As String = Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location.Replace("\", "/"))
        File.AppendAllText(Path.Combine(beside, "BmpResEditor.log"), line & Environment.NewLine)
        If parts.Length < 4 OrElse Not File.Exists(parts(1)) OrElse Not File.Exists(parts(3)) Then Return 1
        Return 0
    End Function
End Module
