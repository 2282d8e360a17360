''' <summary>
''' A Windows Forms window that previews six logon credential layouts over a background picture. On
''' load it picks a default background file beside the executable, lets command-line switches
''' override the image path and the language, then loads the image, falling back to a file dialog or
''' ending the program. It sizes the window to half the primary screen and sets the captions for the
''' chosen language. The Previous and Next buttons step the shared showLogon counter between 1 and 6
''' and pass it to showSelectedLogon, which places the matching credential picture for the current
''' screen height.
''' </summary>
Public Class LogonApplicationXP
    Public languageapp As String = "en"
    Public logonPath As String
    ''' <summary>
    ''' Set by the /o switch; when true, an image that cannot be loaded ends the program instead of
    ''' offering a file dialog.
    ''' </summary>
    Public onlyDtc As Boolean = False
    Public selectedimage As String = ""
    ''' <summary>
    ''' Index of the layout on show, kept within 1 to 6 by the two button handlers; it starts at 1,
    ''' and the load handler places the credential picture where the tall-screen case of layout 1
    ''' does.
    ''' </summary>
    Public showLogon As Integer = 1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The jpg is preferred over the bmp; if neither exists logonPath stays unset, the image
        ' load below fails, and control reaches the Catch.
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\backgroundDefault.jpg") Then
            logonPath = IO.Path.Combine(Application.StartupPath, "backgroundDefault.jpg")
        ElseIf My.Computer.FileSystem.FileExists(Application.StartupPath & "\backgroundDefault.bmp") Then
            logonPath = IO.Path.Combine(Application.StartupPath, "backgroundDefault.bmp")
        End If

        Dim splited As String()
        Dim tempCom As Integer
        Dim bypass As Boolean = False
        ' Splitting on single spaces breaks a path with spaces into several tokens, which Case
        ' Else rejoins; e.g. /f "C:\My Pics\a.jpg" yields the tokens /f, "C:\My and Pics\a.jpg",
        ' which are rejoined to "C:\My Pics\a.jpg" before the quotes are stripped.
        splited = Split(Microsoft.VisualBasic.Command(), " ", -1)
        For tempCom = LBound(splited) To UBound(splited)
            Select Case LCase(splited(tempCom))
                Case "/o"
                    onlyDtc = True
                ' Accepted with no effect.
                Case "/d"
                Case "/f"
                    ' /f as the last token has nothing after it to use as a filename.
                    If tempCom = UBound(splited) Then
                        MsgBox("Filename not specified.")
                        bypass = False
                    Else
                        bypass = True
                        ' Moves past /f onto the filename token; the For's Next then adds one
                        ' more, so that token is not matched again.
                        tempCom = tempCom + 1
                    End If
                    ' After "Filename not specified." there is no token to check. A switch in place
                    ' of the filename is stepped back onto, so the loop still reads it as a switch.
                    If bypass And Microsoft.VisualBasic.Left(splited(tempCom), 1) = "/" Then
                        MsgBox("Invalid filename.")
                        bypass = False
                        tempCom = tempCom - 1
                    ElseIf bypass Then
                        ' Only the first token of the path; any following tokens are appended in
                        ' Case Else while bypass stays on.
                        logonPath = splited(tempCom)
                    End If
                Case "/en"
                    languageapp = "en"
                Case "/sp"
                    languageapp = "sp"
                ' Tokens that are not known switches: while a filename is being read each one is
                ' appended after a space, and one starting with "/" ends the filename. Two spaces
                ' in a row give an empty token, which is appended as an extra space.
                Case Else
                    If bypass Then
                        If Microsoft.VisualBasic.Left(splited(tempCom), 1) = "/" Then
                            bypass = False
                        Else
                            logonPath = logonPath & " " & splited(tempCom)
                        End If
                    End If
            End Select
        Next tempCom
        ' A path given in quotes, as one with spaces usually is, keeps its quotes in Command().
        logonPath = Replace(logonPath, """", "")
        Try
            ' Any failure here, whether a missing file, an unset path or a file that is not a
            ' readable image, lands in the Catch.
            Me.BackgroundImage = Image.FromFile(logonPath)
        Catch
            ' With /o the process ends at once via End; otherwise the path is cleared so the
            ' prompt below runs.
            If onlyDtc = True Then
                Select Case languageapp
                    Case "sp" : MsgBox("Error al buscar el archivo para aplicar, asegurese que backgroundDefault.jpg se encuentre junto a este programa", MsgBoxStyle.Critical, "Error")
                    Case "en" : MsgBox("backgroundDefault.jpg file is missing, please, use this program only with Dot Theme Creator Distribution", MsgBoxStyle.Critical, "Error")
                End Select
                End
            Else
                logonPath = ""
            End If
        End Try
        ' Both language branches follow the same flow: ask, show a dialog limited to jpg and bmp,
        ' then load the file. Declining, cancelling or a failed load all end the program, so past
        ' this block a background image is set.
        If logonPath = "" And onlyDtc = False Then
            Select Case languageapp
                Case "sp" : If MsgBox("No se encontró backgroundDefault.jpg, ¿desea buscar otra imagen en su sistema?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                        logonFile.Title = "Buscar imagen"
                        logonFile.Filter = "Imagenes|*.jpg;*.bmp"
                        If logonFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            logonPath = logonFile.FileName
                            Try
                                Me.BackgroundImage = Image.FromFile(logonPath)
                            Catch ex As Exception
                                MsgBox("Error al abrir imagen", MsgBoxStyle.Critical, "Error")
                                End
                            End Try
                        Else
                            End
                        End If
                    Else
                        End
                    End If
                ' Same flow as the Spanish branch, with English text.
                Case "en" : If MsgBox("No image backgroundDefault.jpg found, do you want select other image on your system?", MsgBoxStyle.YesNo, "Error") = MsgBoxResult.Yes Then
                        logonFile.Title = "Search image"
                        logonFile.Filter = "Image|*.jpg;*.bmp"
                        If logonFile.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            logonPath = logonFile.FileName
                            Try
                                Me.BackgroundImage = Image.FromFile(logonPath)
                            Catch ex As Exception
                                MsgBox("Opening image error", MsgBoxStyle.Critical, "Error")
                                End
                            End Try
                        Else
                            End
                        End If
                    Else
                        End
                    End If
            End Select
        End If

        ' The division gives a Double, which is rounded on assignment; a 1920x1080 screen gives a
        ' 960x560 window, and 1366x768 gives 683x404.
        Me.Width = Screen.PrimaryScreen.Bounds.Width / 2
        Me.Height = Screen.PrimaryScreen.Bounds.Height / 2 + 20
        ' These positions depend on the new size, so they must follow the resize; with a height of
        ' 560 the credential picture sits at y = 340.
        Logoncredential.Location = New Point(20, Me.Height - 220)
        ' Keeps the about button 95 pixels from the right edge and 66 from the bottom.
        about.Location = New Point(Me.Width - 95, Me.Height - 66)
        NextButton.Location = New Point(Me.Width - 140, 16)
        Select Case languageapp
            ' Only Spanish replaces the button captions; English keeps the texts already on the
            ' buttons. The title shows the major, minor and build numbers of the assembly version.
            Case "sp"
                NextButton.Text = "Siguiente >>"
                PrevButton.Text = "<< Anterior"
                about.Text = "Acerca de"
                Me.Text = "Logon XP a usar " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
            Case "en"
                about.Text = "About"
                Me.Text = "Logon XP to use " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        End Select
    End Sub

    Public Function App_Path() As String
        ' Returns the application domain's base directory, the folder from which the program's
        ' assembly was loaded.
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    Private Sub PrevButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrevButton.Click
        ' The counter has a floor of 1. Reaching it disables this button, and Next is re-enabled
        ' because a step back always leaves room to move forward.
        If showLogon > 1 Then
            showLogon -= 1
        End If
        If showLogon = 1 Then
            PrevButton.Enabled = False
        Else
            PrevButton.Enabled = True
        End If
        NextButton.Enabled = True
        showSelectedLogon(showLogon)
    End Sub

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        ' The counter has a ceiling of 6, the last layout handled in showSelectedLogon. Reaching
        ' it disables Next, and Previous is re-enabled because any step forward leaves room to go
        ' back.
        If showLogon < 6 Then
            showLogon += 1
        End If
        If showLogon = 6 Then
            NextButton.Enabled = False
        Else
            NextButton.Enabled = True
        End If
        PrevButton.Enabled = True

        showSelectedLogon(showLogon)
    End Sub

    Private Sub showSelectedLogon(ByVal idnumber As Integer)
        ' Reset on every call so that a stretched size from a short-screen case does not carry
        ' over; in AutoSize mode the box takes the image's own size.
        Logoncredential.SizeMode = PictureBoxSizeMode.AutoSize
        Select Case idnumber
            Case 1
                ' Screens 768 pixels tall or less get a fixed, stretched size and tighter
                ' placement; taller screens show the image at its own size. On a 1366x768 screen
                ' the window is 683x404, so layout 1 sits at y = 254.
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon11
                    Logoncredential.Location = New Point(20, Me.Height - 150)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New Point(150, 111)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon11
                    Logoncredential.Location = New Point(20, Me.Height - 220)
                End If
            Case 2
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon21
                    ' Roughly centres the 280-wide picture; for a window 683 wide, x = 341.5 - 145
                    ' = 196.5, which is rounded to 196.
                    Logoncredential.Location = New Point(Me.Width / 2 - 145, Me.Height / 2 - 110)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New Point(280, 215)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon21
                    Logoncredential.Location = New Point(Me.Width / 2 - 160, Me.Height / 2 - 110)
                End If
            Case 3
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon31
                    Logoncredential.Location = New Point(20, Me.Height - 150)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New Point(150, 111)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon31
                    Logoncredential.Location = New Point(20, Me.Height - 220)
                End If
            Case 4
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon41
                    ' Right-aligned: the 220-wide picture starts 230 pixels from the right edge,
                    ' leaving a 10-pixel margin.
                    Logoncredential.Location = New Point(Me.Width - 230, Me.Height / 2 - 110)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New Point(220, 164)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon41
                    Logoncredential.Location = New Point(Me.Width - 350, Me.Height / 2 - 110)
                End If
            Case 5
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon51
                    Logoncredential.Location = New Point(Me.Width / 2 - 120, Me.Height / 2 - 110)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New Point(250, 208)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon51
                    Logoncredential.Location = New Point(Me.Width / 2 - 160, Me.Height / 2 - 110)
                End If
            Case 6
                If Screen.PrimaryScreen.Bounds.Height <= 768 Then
                    Logoncredential.Image = My.Resources.Logon1.Logon61
                    Logoncredential.Location = New Point(Me.Width / 2 - 100, Me.Height / 2 - 110)
                    Logoncredential.SizeMode = PictureBoxSizeMode.StretchImage
                    Logoncredential.Size = New Point(200, 175)
                Else
                    Logoncredential.Image = My.Resources.Logon1.Logon61
                    Logoncredential.Location = New Point(Me.Width / 2 - 160, Me.Height / 2 - 110)
                End If
        End Select
    End Sub

    Private Sub about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles about.Click
        ' Shows the credits text in the current language; any other language value shows nothing.
        Select Case languageapp
            Case "sp" : MsgBox("LogonApplication es un software hecho por logonapp-author.example, esta es una versión especial que se distribuye con temas hechos con Dot Theme Creator." & vbCrLf & vbCrLf & "Las imágenes mostradas son de exclusiva responsabilidad de quienes comparten estos recursos.")
            Case "en" : MsgBox("LogonApplication it's a software made by logonapp-author.example, this is a special version included with Dot Theme Creator." & vbCrLf & vbCrLf & "All images are distributed by own authors.")
        End Select
    End Sub
End Class
