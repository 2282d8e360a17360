Namespace myLib

    ''' <summary>
    ''' Path and identifier helpers that main's scripts and copy steps read through
    ''' Imports Theme_file_creator.myLib.HelperClass.
    ''' </summary>
    Public Class HelperClass

        ''' <summary>
        ''' The program's folder, ending in a separator, so callers append "Logon\..." or
        ''' "VistaFiles\..." directly.
        ''' </summary>
        Public Shared Function App_Path() As String
            Return AppDomain.CurrentDomain.BaseDirectory.TrimEnd("\"c, "/"c) & IO.Path.DirectorySeparatorChar
        End Function

        ''' <summary>
        ''' The file name of a path: what follows its last "\" or "/".
        ''' </summary>
        Public Shared Function onlyFileName(ByVal path As String) As String
            Return path.Substring(path.LastIndexOfAny(New Char() {"\"c, "/"c}) + 1)
        End Function

        ''' <summary>
        ''' The folder of a path, without the separator before the file name; "" when the path
        ''' has no folder.
        ''' </summary>
        Public Shared Function onlyFolderPath(ByVal path As String) As String
            Dim lastSeparator As Integer = path.LastIndexOfAny(New Char() {"\"c, "/"c})
            If lastSeparator < 0 Then Return ""
            Return path.Substring(0, lastSeparator)
        End Function

        ''' <summary>
        ''' A new GUID in braces, for example {0F2C...}, as ThemeId and AppId take it.
        ''' </summary>
        Public Shared Function getGUID() As String
            Return Guid.NewGuid().ToString("B").ToUpper()
        End Function
    End Class
End Namespace
