' Stand-in for the Inno Setup compiler Compil32.exe: for "/cc <script>" it reads OutputDir and
' OutputBaseFilename from the script's [Setup] section and writes <OutputDir>\<OutputBaseFilename>.exe
' holding the script (an empty OutputDir means the folder Output beside the script, as in Inno
' Setup); it exits with 1 when the script is missing. The caller joins the script's
' path with a backslash, which reaches this program intact inside the quotes (MONO_IOMAP=all
' resolves it).
Module Compil32
    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 OrElse args(0).ToLower() <> "/cc" OrElse Not File.Exists(args(1)) Then Return 1
        Dim outputDir As String = Nothing
        Dim outputBase As String = Nothing
        Dim section As String = ""
        For Each line As String In File.ReadAllLines(args(1))
            line = line.Trim()
            If line.StartsWith("[") Then
                section = line.ToLower()
            ElseIf section = "[setup]" And line.Contains("=") Then
                Dim name As String = line.Substring(0, line.IndexOf("=")).Trim().ToLower()
                If name = "outputdir" Then outputDir = line.Substring(line.IndexOf("=") + 1).Trim()
                If name = "outputbasefilename" Then outputBase = line.Substring(line.IndexOf("=") + 1).Trim()
            End If
        Next
        If outputDir = "" Then outputDir = Path.Combine(Path.GetDirectoryName(args(1).Replace("\"c, Path.DirectorySeparatorChar)), "Output")
        Directory.CreateDirectory(outputDir)
        File.Copy(args(1), Path.Combine(outputDir, outputBase & ".exe"), True)
        Return 0
    End Function
End Module
