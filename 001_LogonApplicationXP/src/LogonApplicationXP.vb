' Shows a preview form for six built-in logon screen layouts over a chosen background image, and
' installs the selected layout. Load resolves the background path from a file beside the program,
' the /f argument or an open-file dialog, then sizes the form to half the primary screen and
' places the controls. The Previous and Next buttons move the shared showLogon index between 1 and
' 6 and redraw the preview through showSelectedLogon. Apply saves the background as a bitmap in
' Temp, writes the matching executable into the Windows resources folder, runs BmpResEditor.exe on
' both files, sets the Winlogon UIHost value and locks the workstation. Restore points UIHost back
' to LogonUI.exe and deletes that executable, and languageapp picks Spanish or English text
' throughout.
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Drawing

Public Class LogonApplicationXP
    ''' <summary>
    ''' Set only to "en" or "sp" (by /en and /sp); every piece of text and every message below
    ''' branches on just these two values.
    ''' </summary>
    Public languageapp As String = "en"
    ''' <summary>
    ''' Background image path, filled during Load and read again by applySelectedLogon, which
    ''' reloads the image from it.
    ''' </summary>
    Public logonPath As String
    ''' <summary>
    ''' Set by /o. When the background then fails to load, the program ends with an error instead of
    ''' offering the file dialog.
    ''' </summary>
    Public onlyDtc As Boolean = False
    Public selectedimage As String = ""
    ''' <summary>
    ''' Index of the previewed layout, kept between 1 and 6 by the navigation buttons and passed to
    ''' both showSelectedLogon and applySelectedLogon.
    ''' </summary>
    Public showLogon As Integer = 1
    ''' <summary>
    ''' The order of steps matters. The default background is looked up first so that /f can
    ''' override it, and the image is loaded only after argument parsing, so the final path is the
    ''' one tried.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' A .jpg beside the program wins over a .bmp. If neither exists, logonPath stays Nothing
        ' until /f or the dialog sets it.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\backgroundDefault.jpg") = True Then
            logonPath = IO.Path.Combine(Application.StartupPath, "backgroundDefault.jpg")
        ElseIf My.Computer.FileSystem.FileExists(Application.StartupPath & "\backgroundDefault.bmp") = True Then
            logonPath = IO.Path.Combine(Application.StartupPath, "backgroundDefault.bmp")
        End If

        Dim Count As Integer
        Dim Args() As String
        Dim ArgFlag As Boolean = False
        ' Command() returns the raw argument string, so splitting on spaces breaks a path with
        ' spaces into several tokens, and the Case Else branch joins them again. Example: /f C:\My
        ' Pics\a.jpg gives the tokens /f, C:\My and Pics\a.jpg, and logonPath ends as "C:\My
        ' Pics\a.jpg".
        Args = Split(Command(), " ")

        ' Handle any command line parameters.
        For Count = LBound(Args) To UBound(Args)
            Select Case LCase(Args(Count))
                ' /p leaves a preview only, with nothing to apply or restore.
                Case "/p"
                    apply.Visible = False
                    restore.Visible = False
                Case "/o"
                    onlyDtc = True
                Case "/d"
                Case "/f"
                    ' When /f is the last token, there is no filename left to read.
                    If Count = UBound(Args) Then
                        MsgBox("Filename not specified.")
                        ArgFlag = False
                    Else
                        ArgFlag = True
                        ' Advancing Count here consumes the filename token inside this case, and
                        ' the For loop's own increment then moves past it.
                        Count = Count + 1
                    End If
                    ' After "Filename not specified." there is no token to check. A switch in place
                    ' of the filename is stepped back onto, so the loop still reads it as a switch.
                    If ArgFlag And Strings.Left(Args(Count), 1) = "/" Then
                        MsgBox("Invalid filename.")
                        ArgFlag = False
                        Count = Count - 1
                    ElseIf ArgFlag Then
                        logonPath = Args(Count)
                    End If
                Case "/en"
                    languageapp = "en"
                Case "/sp"
                    languageapp = "sp"
                Case Else
                    ' An unrecognised token is added to the path only while a /f filename is being
                    ' collected. Tokens seen before any /f are dropped, and a token starting with
                    ' / ends collection.
                    If ArgFlag = True Then
                        ' If an option's argument was specified...
                        If Strings.Left(Args(Count), 1) = "/" Then
                            ' Don't allow this kind of syntax for
                            ' options' arguments.
                            ArgFlag = False
                            GoTo SkipMe
                        End If
                        logonPath = logonPath & " " & Args(Count)
SkipMe:
                    End If

            End Select
        Next Count
        ' A path given in quotes, as one with spaces usually is, keeps its quotes in Command().
        logonPath = Replace(logonPath, """", "")

        ' Any exception from this first load is handled in one of two ways: with /o the program
        ' ends after a message, and otherwise logonPath is cleared so that the dialog below is
        ' shown.
        Try
            BackgroundImage = Image.FromFile(logonPath)
        Catch ex As Exception
            ' End stops the whole application at once, so Load never finishes and the form is
            ' never shown.
            If onlyDtc = True Then
                Select Case languageapp
                    Case "sp"
                        MsgBox("Error al buscar el archivo para aplicar, asegurese que backgroundDefault.jpg se encuentre junto a este programa", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
                    Case "en"
                        MsgBox("backgroundDefault.jpg file is missing, please, use this program only with Dot Theme Creator Distribution", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
                End Select
                End
            Else
                logonPath = ""
            End If
        End Try

        ' The dialog appears only when no image has loaded and /o is off. Cancelling, or picking a
        ' file that can't be opened, ends the program, so past this block a background image is in
        ' place.
        If logonPath = "" And onlyDtc = False Then
            Select Case languageapp
                Case "sp"
                    logonFile.Title = "Buscar imagen"
                    logonFile.Filter = "Imagenes|*.jpg;*.bmp"
                    If logonFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                        logonPath = logonFile.FileName
                        Try
                            BackgroundImage = Image.FromFile(logonPath)
                        Catch ex As Exception
                            MsgBox("Error al abrir imagen", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
                            End
                        End Try
                    Else
                        End
                    End If
                Case "en"
                    logonFile.Title = "Search image"
                    logonFile.Filter = "Image|*.jpg;*.bmp"
                    If logonFile.ShowDialog = Windows.Forms.DialogResult.OK Then
                        logonPath = logonFile.FileName
                        Try
                            BackgroundImage = Image.FromFile(logonPath)
                        Catch ex As Exception
                            MsgBox("Opening image error", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Error")
                            End
                        End Try
                    Else
                        End
                    End If
            End Select
        End If

        ' The form takes half the primary screen's width and half its height plus 20. Example: on
        ' a 1024x768 screen it becomes 512 wide and 404 high.
        Width = Screen.PrimaryScreen.Bounds.Width / 2
        Height = Screen.PrimaryScreen.Bounds.Height / 2 + 20

        ' On screens 768 pixels high or less, the first layout's image is stretched to 150x111 and
        ' placed 150 above the form's bottom. Taller screens keep whatever image the control
        ' already holds, 220 above the bottom.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Logoncredential.Image = My.Resources.Logon1.Logon11
            Logoncredential.Location = New System.Drawing.Point(20, Height - 150)
            Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
            Logoncredential.Size = New System.Drawing.Point(150, 111)

        Else
            Logoncredential.Location = New System.Drawing.Point(20, Height - 220)
        End If
        ' The bottom buttons are placed from the computed form size: about is 95 in from the
        ' right, apply 255 in from the right, restore at the left, all 66 above the bottom.
        about.Location = New System.Drawing.Point(Width - 95, Height - 66)
        apply.Location = New System.Drawing.Point(Width - 255, Height - 66)
        restore.Location = New System.Drawing.Point(12, Height - 66)

        ' Only Next is moved to follow the form width; Prev keeps its designer position.
        NextButton.Location = New System.Drawing.Point(Width - 140, 16)

        ' The English branch leaves the Next and Prev texts as set in the designer.
        Select Case languageapp
            Case "sp"
                NextButton.Text = "Siguiente >>"
                PrevButton.Text = "<< Anterior"
                apply.Text = "Usar este Logon"
                about.Text = "Acerca de"
                restore.Text = "Restaurar logon original"
                ' The title carries the assembly version as major.minor.build.
                Text = "Logon XP a usar " & My.Application.Info.Version.Major & "." & _
                My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
            Case "en"
                apply.Text = "Use this logon"
                about.Text = "About"
                restore.Text = "Restore original logon"
                Text = "Logon XP to use " & My.Application.Info.Version.Major & "." & _
            My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        End Select

    End Sub
    Public Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim SAVE_FILE As String = "somefile.exe"
        Dim writer As New BinaryWriter(File.Open(SAVE_FILE, FileMode.Create, FileAccess.Write))
        writer.Write(My.Resources.Logon1.Logon1Data)
        writer.Close()

    End Sub

    ''' <summary>
    ''' Steps showLogon back but never below 1, and disables Prev at 1. Next is always re-enabled,
    ''' because stepping back leaves room to go forward.
    ''' </summary>
    Private Sub PrevButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrevButton.Click
        If showLogon > 1 Then
            showLogon = showLogon - 1
        End If
        If showLogon = 1 Then
            PrevButton.Enabled = False
        Else
            PrevButton.Enabled = True
        End If
        NextButton.Enabled = True
        showSelectedLogon(showLogon)
    End Sub

    ''' <summary>
    ''' Mirror of PrevButton_Click: it never goes past 6, disables Next at 6 and re-enables Prev.
    ''' </summary>
    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        If showLogon < 6 Then
            showLogon = showLogon + 1
        End If
        If showLogon = 6 Then
            NextButton.Enabled = False
        Else
            NextButton.Enabled = True
        End If
        PrevButton.Enabled = True
        showSelectedLogon(showLogon)
    End Sub

    ''' <summary>
    ''' AutoSize is set first so that on tall screens each image shows at its natural size. On
    ''' screens up to 768 high, each case switches to StretchImage with a fixed smaller size.
    ''' Positions come from the form's Width and Height, so Load must have sized the form first.
    ''' Layouts 1 and 3 sit bottom-left, layout 4 near the right edge, and layouts 2, 5 and 6 around
    ''' the centre.
    ''' </summary>
    Private Sub showSelectedLogon(ByVal idnumber As Integer)
        Logoncredential.SizeMode = PictureBoxSizeMode.AutoSize
        Select Case idnumber
            Case 1
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon11
                    Logoncredential.Location = New System.Drawing.Point(20, Height - 150)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New System.Drawing.Point(150, 111)

                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon11
                    Logoncredential.Location = New System.Drawing.Point(20, Height - 220)
                End If
            Case 2
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon21
                    ' Example: on a 1024x768 screen the form is 512x404, so layout 2 lands at
                    ' (111, 92) and is stretched to 280x215.
                    Logoncredential.Location = New System.Drawing.Point(Width / 2 - 145, Height / 2 - 110)

                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New System.Drawing.Point(280, 215)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon21
                    Logoncredential.Location = New System.Drawing.Point(Width / 2 - 160, Height / 2 - 110)
                End If


            Case 3
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon31
                    Logoncredential.Location = New System.Drawing.Point(20, Height - 150)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New System.Drawing.Point(150, 111)

                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon31
                    Logoncredential.Location = New System.Drawing.Point(20, Height - 220)
                End If


            Case 4
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon41
                    ' Example: on a 512-wide form, the 220-wide image at x 282 ends at 502, inside
                    ' the form's width.
                    Logoncredential.Location = New System.Drawing.Point(Width - 230, Height / 2 - 110)

                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New System.Drawing.Point(220, 164)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon41
                    Logoncredential.Location = New System.Drawing.Point(Width - 350, Height / 2 - 110)
                End If


            Case 5
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon51
                    Logoncredential.Location = New System.Drawing.Point(Width / 2 - 120, Height / 2 - 110)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New System.Drawing.Point(250, 208)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon51
                    Logoncredential.Location = New System.Drawing.Point(Width / 2 - 160, Height / 2 - 110)
                End If

            Case 6
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon61
                    Logoncredential.Location = New System.Drawing.Point(Width / 2 - 100, Height / 2 - 110)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New System.Drawing.Point(200, 175)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon61
                    Logoncredential.Location = New System.Drawing.Point(Width / 2 - 160, Height / 2 - 110)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Runs in a fixed order: save the background as Temp\backgroundDefaultXP.bmp, write the chosen
    ''' layout's executable bytes to windir\resources\logonXP.exe, run BmpResEditor.exe with
    ''' arguments naming both files, then register and lock.
    ''' </summary>
    Private Sub applySelectedLogon(ByVal idnumber As Integer)
        ' The image is reloaded from logonPath rather than taken from BackgroundImage; Load has
        ' already opened this path once.
        Dim im1 As Bitmap = Image.FromFile(logonPath)
        Dim respass As String = Environment.GetEnvironmentVariable("windir") & "\resources\logonXP.exe"
        Dim writer As BinaryWriter
        ' Without write access to Temp or the resources folder the apply stops here with a
        ' message, and the program stays open.
        Try
            ' Saving as Bmp converts a .jpg background to bitmap format, whatever the source type.
            im1.Save(Environment.GetEnvironmentVariable("Temp") & "\backgroundDefaultXP.bmp", System.Drawing.Imaging.ImageFormat.Bmp)
            ' FileMode.Create truncates any earlier logonXP.exe, so applying again replaces the
            ' previous layout.
            writer = New BinaryWriter(File.Open(respass, FileMode.Create, FileAccess.Write))
        Catch
            Select Case languageapp
                Case "sp"
                    MsgBox("Error al aplicar.", MsgBoxStyle.Exclamation, "Error")
                Case "en"
                    MsgBox("Apply error.", MsgBoxStyle.Exclamation, "Error")
            End Select
            Exit Sub
        End Try
        ' Each layout has a Spanish and an English resource; any language other than "sp" gets the
        ' English one.
        Select Case idnumber
            Case 1
                If languageapp = "sp" Then
                    writer.Write(My.Resources.Logon1.Logon1Data)
                Else
                    writer.Write(My.Resources.Logon1.Logon1eng)
                End If

            Case 2
                If languageapp = "sp" Then
                    writer.Write(My.Resources.Logon1.Logon2)
                Else
                    writer.Write(My.Resources.Logon1.Logon2eng)
                End If
            Case 3
                If languageapp = "sp" Then
                    writer.Write(My.Resources.Logon1.Logon3)
                Else
                    writer.Write(My.Resources.Logon1.Logon3eng)
                End If


            Case 4
                If languageapp = "sp" Then
                    writer.Write(My.Resources.Logon1.Logon4)
                Else
                    writer.Write(My.Resources.Logon1.Logon4eng)
                End If
            Case 5
                If languageapp = "sp" Then
                    writer.Write(My.Resources.Logon1.Logon5)
                Else
                    writer.Write(My.Resources.Logon1.Logon5eng)
                End If


            Case 6
                If languageapp = "sp" Then
                    writer.Write(My.Resources.Logon1.Logon6)
                Else
                    writer.Write(My.Resources.Logon1.Logon6eng)
                End If
        End Select
        ' File.Open without a share mode holds the file exclusively, so the writer is closed
        ' before the editor process is started.
        writer.Close()
        Dim psiImplants As Process
        Dim parametroImplants As String
        Try
            psiImplants = New Process()
            psiImplants.StartInfo.FileName = App_Path() & "\BmpResEditor.exe"
            ' The arguments are joined with | rather than spaces. Example: with windir C:\WINDOWS
            ' and Temp C:\Temp this gives
            ' /f|C:\WINDOWS\resources\logonXP.exe|/r|C:\Temp\backgroundDefaultXP.bmp|100|1033.
            parametroImplants = "/f|" & respass
            parametroImplants = parametroImplants & "|/r|" & Environment.GetEnvironmentVariable("Temp") & "\backgroundDefaultXP.bmp|100|1033"
            psiImplants.StartInfo.Arguments = parametroImplants
            psiImplants.Start()
            ' The editor gets up to ten seconds. The result of WaitForExit is not checked, so
            ' regApply runs even if the editor is still running.
            psiImplants.WaitForExit(10000)
            ' regApply catches its own errors, so a registry failure doesn't reach the Catch
            ' below, and the workstation is still locked.
            regApply()
        Catch
            Select Case languageapp
                Case "sp"
                    MsgBox("Error al ejecutar comando Res Editor.", MsgBoxStyle.Exclamation, "Ok")
                Case "en"
                    MsgBox("Error executing Res Editor.", MsgBoxStyle.Exclamation, "Ok")
            End Select
            Exit Sub
        End Try
        Dim psiRef As Process
        Try
            psiRef = New Process
            ' rundll32 user32.dll,LockWorkStation locks the session so the logon screen appears.
            ' End then closes the program whether or not the lock started.
            psiRef.StartInfo.FileName = Environment.GetEnvironmentVariable("windir") & "\System32\rundll32.exe"
            psiRef.StartInfo.Arguments = " user32.dll,LockWorkStation"
            psiRef.Start()
        Catch
        End Try
        End
    End Sub
    ''' <summary>
    ''' Encodes the image as a BMP into a memory stream and returns that stream's buffer; Nothing in
    ''' gives Nothing out.
    ''' </summary>
    Public Shared Function Imagen_Bytes(ByVal Foto As System.Drawing.Image) As Byte()
        If Not Foto Is Nothing Then
            Dim ms As New System.IO.MemoryStream
            Foto.Save(ms, System.Drawing.Imaging.ImageFormat.Bmp)
            Return ms.GetBuffer()
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Applies whichever layout is being previewed at the moment.
    ''' </summary>
    Private Sub apply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles apply.Click
        applySelectedLogon(showLogon)
    End Sub

    ''' <summary>
    ''' CreateSubKey opens the Winlogon key for writing, creating it if absent, and UIHost is set to
    ''' the same path applySelectedLogon wrote. Writing under HKEY_LOCAL_MACHINE needs administrator
    ''' rights; any failure shows a message instead of propagating.
    ''' </summary>
    Private Sub regApply()
        Try
            My.Computer.Registry.LocalMachine. _
            CreateSubKey("Software\Microsoft\Windows NT\CurrentVersion\Winlogon"). _
            SetValue("UIHost", Environment.GetEnvironmentVariable("windir") & "\resources\logonXP.exe")

            Select Case languageapp
                Case "sp"

                Case "en"

            End Select
        Catch
            Select Case languageapp
                Case "sp"
                    MsgBox("Error al registrar", MsgBoxStyle.Exclamation, "Error")
                Case "en"
                    MsgBox("Register error.", MsgBoxStyle.Exclamation, "Error")
            End Select
        End Try
    End Sub
    ''' <summary>
    ''' If UIHost already reads LogonUI.exe there is nothing to undo, so it only locks the
    ''' workstation and ends. Any exception while reading the value, such as a missing key, also
    ''' ends the program after a message.
    ''' </summary>
    Private Sub resRestore()
        Dim psid As Process
        Try
            If My.Computer.Registry.LocalMachine. _
            OpenSubKey("Software\Microsoft\Windows NT\CurrentVersion\Winlogon"). _
            GetValue("UIHost") = "LogonUI.exe" Then
                psid = New Process()
                psid.StartInfo.FileName = Environment.GetEnvironmentVariable("windir") & "\System32\rundll32.exe"
                psid.StartInfo.Arguments = " user32.dll,LockWorkStation"
                psid.Start()
                End
            End If
        Catch
            MsgBox("asd")
            End
        End Try
        Dim psi As Process
        Try
            ' The registry is reset before the file is deleted, so if the deletion fails, UIHost
            ' already names LogonUI.exe. The lock and End below follow either way.
            My.Computer.Registry.LocalMachine. _
              CreateSubKey("Software\Microsoft\Windows NT\CurrentVersion\Winlogon"). _
            SetValue("UIHost", "LogonUI.exe")
            My.Computer.FileSystem.DeleteFile(Environment.GetEnvironmentVariable("windir") & "\resources\logonXP.exe")


            Select Case languageapp
                Case "sp"
                Case "en"

            End Select
        Catch
            Select Case languageapp
                Case "sp"
                    MsgBox("Error al restaurar.", MsgBoxStyle.Exclamation, "Error")
                Case "en"
                    MsgBox("Restore error.", MsgBoxStyle.Exclamation, "Error")
            End Select
        End Try
        Try
            psi = New Process()
            psi.StartInfo.FileName = Environment.GetEnvironmentVariable("windir") & "\System32\rundll32.exe"
            psi.StartInfo.Arguments = " user32.dll,LockWorkStation"
            psi.Start()
        Catch
        End Try
        End
    End Sub

    ''' <summary>
    ''' Runs the restore, which ends the program on every path.
    ''' </summary>
    Private Sub restore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles restore.Click
        resRestore()
    End Sub

    Private Sub about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles about.Click
        Select Case languageapp
            Case "sp"
                MsgBox("LogonApplication es un software hecho por obvilix.com, esta es una versión especial que se distribuye con temas hechos con Dot Theme Creator." & vbCrLf & vbCrLf & "Las imágenes mostradas son de exclusiva responsabilidad de quienes comparten estos recursos.")
            Case "en"
                MsgBox("LogonApplication it's a software made by obvilix.com, this is a special version included with Dot Theme Creator." & vbCrLf & vbCrLf & "All images are distributed by own authors.")
        End Select
    End Sub
End Class
