' Runs a built program in a child process on an X display of its own (Xvfb), in a scratch folder
' that holds bg.bmp and serves as windir and Temp, and drives it with xdotool.
Friend Class Child
    Implements IDisposable
    Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public Proc As Process
    Private ReadOnly xvfb As Process
    Private ReadOnly display As String

    Sub New()
        Directory.CreateDirectory(Path.Combine(Dir, "resources"))
        Using b As New Bitmap(64, 48)
            b.Save(Path.Combine(Dir, "bg.bmp"), Imaging.ImageFormat.Bmp)
        End Using
        xvfb = Launch("Xvfb", "-displayfd 1 -terminate -screen 0 1280x1024x24")
        display = ":" & xvfb.StandardOutput.ReadLine()
    End Sub

    Private Function Launch(ByVal file As String, ByVal args As String) As Process
        Dim i As New ProcessStartInfo(file, args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = Dir}
        i.EnvironmentVariables("DISPLAY") = display
        i.EnvironmentVariables("MONO_IOMAP") = "all"
        i.EnvironmentVariables("windir") = Dir
        i.EnvironmentVariables("Temp") = Path.Combine(Dir, "temp")
        i.EnvironmentVariables("MONO_REGISTRY_PATH") = Path.Combine(Dir, "registry")
        Return Process.Start(i)
    End Function

    ''' <summary>Starts a program built beside the tests, e.g. Start("LogonApplicationXP.exe", "/f bg.bmp").</summary>
    Sub Start(ByVal program As String, ByVal args As String)
        Proc = Launch("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program) & """ " & args)
    End Sub

    ''' <summary>Runs xdotool on the child's display and returns what it printed, or Nothing when it fails.</summary>
    Function X(ByVal args As String) As String
        Dim t = Launch("xdotool", args)
        Dim out = t.StandardOutput.ReadToEndAsync()
        If Not t.WaitForExit(30000) Then t.Kill() : t.WaitForExit()
        Return If(t.ExitCode = 0, out.Result.Trim(), Nothing)
    End Function

    ''' <summary>Waits for a window whose title matches the pattern and returns its title.</summary>
    Function WaitFor(ByVal title As String) As String
        ' A window can close between being found and being read (a dialog being built), so the
        ' search is made again. It waits with --sync: Xvfb -terminate ends when its last client
        ' leaves, so no search may come and go before the program has connected.
        Dim name As String = Nothing
        For i = 1 To 3
            name = X("search --sync --onlyvisible --name """ & title & """ getwindowname %1")
            If name IsNot Nothing Then Exit For
        Next
        Return name
    End Function

    Sub Click(ByVal title As String)
        X("search --sync --onlyvisible --name """ & title & """ mousemove --window %1 5 5 click 1")
    End Sub

    Function Ended() As Boolean
        Return Proc.WaitForExit(30000)
    End Function

    Sub Dispose() Implements IDisposable.Dispose
        If Proc IsNot Nothing AndAlso Not Proc.HasExited Then Proc.Kill()
        If Not xvfb.HasExited Then xvfb.Kill()
        Directory.Delete(Dir, True)
    End Sub
End Class

Friend Module Handlers
    ''' <summary>Calls a form's Private event handler, e.g. Raise(form, "NextButton_Click").</summary>
    Sub Raise(ByVal f As Form, ByVal handler As String)
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f, EventArgs.Empty})
    End Sub

    ''' <summary>Calls a handler that shows a MsgBox, closes the box from a timer and returns its message.</summary>
    Function MessageOf(ByVal f As Form, ByVal handler As String) As String
        Return Boxes(Sub() Raise(f, handler)).Select(Function(b) b.Text).LastOrDefault()
    End Function

    ''' <summary>Runs act while a timer closes each message box it opens; returns their titles and messages in order.</summary>
    Function Boxes(ByVal act As Action) As List(Of (Title As String, Text As String))
        Dim seen As New List(Of (Title As String, Text As String))
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(b) Not b.InvokeRequired).ToList()
                                       ' Mono's message box form keeps its message in this field.
                                       Dim fi = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                       If fi IsNot Nothing Then seen.Add((box.Text, fi.GetValue(box))) : box.Close()
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
        Return seen
    End Function
End Module
