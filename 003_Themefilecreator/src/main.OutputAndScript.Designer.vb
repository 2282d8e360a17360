Partial Class main

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeOutputAndScript()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnIssiBannerX)
        Me.Panel1.Controls.Add(Me.btnIssiBanner)
        Me.Panel1.Controls.Add(Me.issiBannerBox)
        Me.Panel1.Controls.Add(Me.Label89)
        Me.Panel1.Controls.Add(Me.btnSplashX)
        Me.Panel1.Controls.Add(Me.btnIssiMusicX)
        Me.Panel1.Controls.Add(Me.btnIssiFinishX)
        Me.Panel1.Controls.Add(Me.btnIssiWelcomeX)
        Me.Panel1.Controls.Add(Me.Label86)
        Me.Panel1.Controls.Add(Me.issiSpashBox)
        Me.Panel1.Controls.Add(Me.btnIssiPathX)
        Me.Panel1.Controls.Add(Me.btnSplash)
        Me.Panel1.Controls.Add(Me.btnIssiMusic)
        Me.Panel1.Controls.Add(Me.btnIssiFinish)
        Me.Panel1.Controls.Add(Me.btnIssiWelcome)
        Me.Panel1.Controls.Add(Me.btnIssiPath)
        Me.Panel1.Controls.Add(Me.issiPathBox)
        Me.Panel1.Controls.Add(Me.Label88)
        Me.Panel1.Controls.Add(Me.issiUrlBox)
        Me.Panel1.Controls.Add(Me.Label87)
        Me.Panel1.Controls.Add(Me.issiMusicBox)
        Me.Panel1.Controls.Add(Me.Label85)
        Me.Panel1.Controls.Add(Me.issiFinishBox)
        Me.Panel1.Controls.Add(Me.Label84)
        Me.Panel1.Controls.Add(Me.issiWelcomeBox)
        Me.Panel1.Controls.Add(Me.Label83)
        Me.Panel1.Controls.Add(Me.Label82)
        Me.Panel1.Controls.Add(Me.Label80)
        Me.Panel1.Controls.Add(Me.chkInstallerOptions)
        Me.Panel1.Controls.Add(Me.innoSetupBox)
        Me.Panel1.Controls.Add(Me.InstallPreview)
        Me.Panel1.Controls.Add(Me.innoSaveButton)
        Me.Panel1.Controls.Add(Me.innoLicenceBox)
        Me.Panel1.Controls.Add(Me.innoImageBox)
        Me.Panel1.Controls.Add(Me.innoImage2Box)
        Me.Panel1.Controls.Add(Me.outputX6)
        Me.Panel1.Controls.Add(Me.Label53)
        Me.Panel1.Controls.Add(Me.outputX7)
        Me.Panel1.Controls.Add(Me.Label54)
        Me.Panel1.Controls.Add(Me.outputX3)
        Me.Panel1.Controls.Add(Me.Label55)
        Me.Panel1.Controls.Add(Me.outputX5)
        Me.Panel1.Controls.Add(Me.innoLicenceButton)
        Me.Panel1.Controls.Add(Me.innoIcoButton)
        Me.Panel1.Controls.Add(Me.innoImageButton)
        Me.Panel1.Controls.Add(Me.innoIcoBox)
        Me.Panel1.Controls.Add(Me.innoImage2Button)
        Me.Panel1.Controls.Add(Me.outputX4)
        Me.Panel1.Controls.Add(Me.Label56)
        Me.Panel1.Location = New System.Drawing.Point(6, 270)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(435, 337)
        Me.Panel1.TabIndex = 1
        '
        'issiPasswordField
        '
        Me.issiPasswordField.Location = New System.Drawing.Point(46, 817)
        Me.issiPasswordField.Name = "issiPasswordField"
        Me.issiPasswordField.Size = New System.Drawing.Size(363, 20)
        Me.issiPasswordField.TabIndex = 71
        '
        'Label71
        '
        Me.Label71.Location = New System.Drawing.Point(43, 762)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(366, 52)
        Me.Label71.TabIndex = 70
        Me.Label71.Text = "Contraseña" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Protegerá los instaladores " & _
            "con contraseña, solo los que la posean podrán instalar su contenido."
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(43, 334)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(309, 27)
        Me.Label6.TabIndex = 69
        Me.Label6.Text = "Verifique esta ruta, si no se encuentra en esta ruta, o no se encuentra instalado" & _
            ", la creación del instalador dará un error."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'issiWelcomeHelp
        '
        Me.issiWelcomeHelp.Location = New System.Drawing.Point(258, 392)
        Me.issiWelcomeHelp.Name = "issiWelcomeHelp"
        Me.issiWelcomeHelp.Size = New System.Drawing.Size(15, 20)
        Me.issiWelcomeHelp.TabIndex = 68
        Me.issiWelcomeHelp.Text = "?"
        Me.issiWelcomeHelp.UseVisualStyleBackColor = True
        '
        'issiFinishHelp
        '
        Me.issiFinishHelp.Location = New System.Drawing.Point(258, 447)
        Me.issiFinishHelp.Name = "issiFinishHelp"
        Me.issiFinishHelp.Size = New System.Drawing.Size(15, 20)
        Me.issiFinishHelp.TabIndex = 67
        Me.issiFinishHelp.Text = "?"
        Me.issiFinishHelp.UseVisualStyleBackColor = True
        '
        'LinkLabel7
        '
        Me.LinkLabel7.AutoSize = True
        Me.LinkLabel7.Location = New System.Drawing.Point(286, 594)
        Me.LinkLabel7.Name = "LinkLabel7"
        Me.LinkLabel7.Size = New System.Drawing.Size(44, 13)
        Me.LinkLabel7.TabIndex = 66
        Me.LinkLabel7.TabStop = True
        Me.LinkLabel7.Text = "Ejemplo"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.AutoSize = True
        Me.LinkLabel6.Location = New System.Drawing.Point(285, 499)
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(44, 13)
        Me.LinkLabel6.TabIndex = 65
        Me.LinkLabel6.TabStop = True
        Me.LinkLabel6.Text = "Ejemplo"
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.Location = New System.Drawing.Point(285, 451)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(44, 13)
        Me.LinkLabel5.TabIndex = 64
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Ejemplo"
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Location = New System.Drawing.Point(285, 394)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(44, 13)
        Me.LinkLabel4.TabIndex = 63
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Ejemplo"
        '
        'btnIssiBannerX
        '
        Me.btnIssiBannerX.Location = New System.Drawing.Point(393, 622)
        Me.btnIssiBannerX.Name = "btnIssiBannerX"
        Me.btnIssiBannerX.Size = New System.Drawing.Size(17, 21)
        Me.btnIssiBannerX.TabIndex = 62
        Me.btnIssiBannerX.Text = "X"
        Me.btnIssiBannerX.UseVisualStyleBackColor = True
        '
        'btnIssiBanner
        '
        Me.btnIssiBanner.Location = New System.Drawing.Point(357, 622)
        Me.btnIssiBanner.Name = "btnIssiBanner"
        Me.btnIssiBanner.Size = New System.Drawing.Size(30, 21)
        Me.btnIssiBanner.TabIndex = 61
        Me.btnIssiBanner.Text = "..."
        Me.btnIssiBanner.UseVisualStyleBackColor = True
        '
        'issiBannerBox
        '
        Me.issiBannerBox.Location = New System.Drawing.Point(46, 623)
        Me.issiBannerBox.Name = "issiBannerBox"
        Me.issiBannerBox.ReadOnly = True
        Me.issiBannerBox.Size = New System.Drawing.Size(302, 20)
        Me.issiBannerBox.TabIndex = 60
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(42, 594)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(217, 26)
        Me.Label89.TabIndex = 59
        Me.Label89.Text = "Imagen banner superior (495x58)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta i" & _
            "magen remplazará la imagen de 55x55."
        '
        'btnSplashX
        '
        Me.btnSplashX.Location = New System.Drawing.Point(392, 561)
        Me.btnSplashX.Name = "btnSplashX"
        Me.btnSplashX.Size = New System.Drawing.Size(17, 21)
        Me.btnSplashX.TabIndex = 58
        Me.btnSplashX.Text = "X"
        Me.btnSplashX.UseVisualStyleBackColor = True
        '
        'btnIssiMusicX
        '
        Me.btnIssiMusicX.Location = New System.Drawing.Point(393, 728)
        Me.btnIssiMusicX.Name = "btnIssiMusicX"
        Me.btnIssiMusicX.Size = New System.Drawing.Size(17, 21)
        Me.btnIssiMusicX.TabIndex = 57
        Me.btnIssiMusicX.Text = "X"
        Me.btnIssiMusicX.UseVisualStyleBackColor = True
        '
        'btnIssiFinishX
        '
        Me.btnIssiFinishX.Location = New System.Drawing.Point(393, 469)
        Me.btnIssiFinishX.Name = "btnIssiFinishX"
        Me.btnIssiFinishX.Size = New System.Drawing.Size(17, 21)
        Me.btnIssiFinishX.TabIndex = 56
        Me.btnIssiFinishX.Text = "X"
        Me.btnIssiFinishX.UseVisualStyleBackColor = True
        '
        'btnIssiWelcomeX
        '
        Me.btnIssiWelcomeX.Location = New System.Drawing.Point(393, 415)
        Me.btnIssiWelcomeX.Name = "btnIssiWelcomeX"
        Me.btnIssiWelcomeX.Size = New System.Drawing.Size(17, 21)
        Me.btnIssiWelcomeX.TabIndex = 55
        Me.btnIssiWelcomeX.Text = "X"
        Me.btnIssiWelcomeX.UseVisualStyleBackColor = True
        '
        'Label86
        '
        Me.Label86.Location = New System.Drawing.Point(42, 499)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(363, 61)
        Me.Label86.TabIndex = 43
        Me.Label86.Text = "Imagen Splash (640x480)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta im" & _
            "agen se mostrará antes de comenzar el instalador 2 segundos, es buena idea ponerl" & _
            "a para mostrar su marca personal."
        '
        'issiSpashBox
        '
        Me.issiSpashBox.Location = New System.Drawing.Point(45, 562)
        Me.issiSpashBox.Name = "issiSpashBox"
        Me.issiSpashBox.ReadOnly = True
        Me.issiSpashBox.Size = New System.Drawing.Size(306, 20)
        Me.issiSpashBox.TabIndex = 44
        '
        'btnIssiPathX
        '
        Me.btnIssiPathX.Location = New System.Drawing.Point(393, 370)
        Me.btnIssiPathX.Name = "btnIssiPathX"
        Me.btnIssiPathX.Size = New System.Drawing.Size(17, 21)
        Me.btnIssiPathX.TabIndex = 54
        Me.btnIssiPathX.Text = "X"
        Me.btnIssiPathX.UseVisualStyleBackColor = True
        '
        'btnSplash
        '
        Me.btnSplash.Location = New System.Drawing.Point(356, 561)
        Me.btnSplash.Name = "btnSplash"
        Me.btnSplash.Size = New System.Drawing.Size(30, 21)
        Me.btnSplash.TabIndex = 53
        Me.btnSplash.Text = "..."
        Me.btnSplash.UseVisualStyleBackColor = True
        '
        'btnIssiMusic
        '
        Me.btnIssiMusic.Location = New System.Drawing.Point(357, 728)
        Me.btnIssiMusic.Name = "btnIssiMusic"
        Me.btnIssiMusic.Size = New System.Drawing.Size(30, 21)
        Me.btnIssiMusic.TabIndex = 52
        Me.btnIssiMusic.Text = "..."
        Me.btnIssiMusic.UseVisualStyleBackColor = True
        '
        'btnIssiFinish
        '
        Me.btnIssiFinish.Location = New System.Drawing.Point(357, 469)
        Me.btnIssiFinish.Name = "btnIssiFinish"
        Me.btnIssiFinish.Size = New System.Drawing.Size(30, 21)
        Me.btnIssiFinish.TabIndex = 51
        Me.btnIssiFinish.Text = "..."
        Me.btnIssiFinish.UseVisualStyleBackColor = True
        '
        'btnIssiWelcome
        '
        Me.btnIssiWelcome.Location = New System.Drawing.Point(357, 415)
        Me.btnIssiWelcome.Name = "btnIssiWelcome"
        Me.btnIssiWelcome.Size = New System.Drawing.Size(30, 21)
        Me.btnIssiWelcome.TabIndex = 50
        Me.btnIssiWelcome.Text = "..."
        Me.btnIssiWelcome.UseVisualStyleBackColor = True
        '
        'btnIssiPath
        '
        Me.btnIssiPath.Location = New System.Drawing.Point(357, 370)
        Me.btnIssiPath.Name = "btnIssiPath"
        Me.btnIssiPath.Size = New System.Drawing.Size(30, 21)
        Me.btnIssiPath.TabIndex = 49
        Me.btnIssiPath.Text = "..."
        Me.btnIssiPath.UseVisualStyleBackColor = True
        '
        'issiPathBox
        '
        Me.issiPathBox.Location = New System.Drawing.Point(45, 371)
        Me.issiPathBox.Name = "issiPathBox"
        Me.issiPathBox.ReadOnly = True
        Me.issiPathBox.Size = New System.Drawing.Size(306, 20)
        Me.issiPathBox.TabIndex = 48
        Me.issiPathBox.Text = "c:\issi"
        '
        'Label88
        '
        Me.Label88.Location = New System.Drawing.Point(43, 316)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(362, 14)
        Me.Label88.TabIndex = 47
        Me.Label88.Text = "Ruta de ISSI, normalmente se encuentra en C:\ISSI"
        '
        'issiUrlBox
        '
        Me.issiUrlBox.Location = New System.Drawing.Point(41, 911)
        Me.issiUrlBox.Name = "issiUrlBox"
        Me.issiUrlBox.Size = New System.Drawing.Size(365, 20)
        Me.issiUrlBox.TabIndex = 46
        Me.issiUrlBox.Text = "http://"
        '
        'Label87
        '
        Me.Label87.Location = New System.Drawing.Point(42, 852)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(359, 65)
        Me.Label87.TabIndex = 45
        Me.Label87.Text = "Página Web (no olvidar anteponer http://)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Se pondr" & _
            "á un link en la parte inferior izquierda del instalador cosa que el usuario sepa " & _
            "la procedencia"
        '
        'issiMusicBox
        '
        Me.issiMusicBox.Location = New System.Drawing.Point(45, 729)
        Me.issiMusicBox.Name = "issiMusicBox"
        Me.issiMusicBox.ReadOnly = True
        Me.issiMusicBox.Size = New System.Drawing.Size(307, 20)
        Me.issiMusicBox.TabIndex = 42
        '
        'Label85
        '
        Me.Label85.Location = New System.Drawing.Point(42, 655)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(363, 71)
        Me.Label85.TabIndex = 41
        Me.Label85.Text = "Música de Fondo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Esta se reproducirá una can" & _
            "ción o sonido de fondo, esta tiene que estar en formato Wav, opcionalmente se pu" & _
            "ede elegir si desea que se repita una vez que termine."
        '
        'issiFinishBox
        '
        Me.issiFinishBox.Location = New System.Drawing.Point(45, 470)
        Me.issiFinishBox.Name = "issiFinishBox"
        Me.issiFinishBox.ReadOnly = True
        Me.issiFinishBox.Size = New System.Drawing.Size(307, 20)
        Me.issiFinishBox.TabIndex = 40
        '
        'Label84
        '
        Me.Label84.Location = New System.Drawing.Point(42, 451)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(363, 16)
        Me.Label84.TabIndex = 39
        Me.Label84.Text = "Imagen Tamaño completo Final (495x314)"
        '
        'issiWelcomeBox
        '
        Me.issiWelcomeBox.Location = New System.Drawing.Point(45, 416)
        Me.issiWelcomeBox.Name = "issiWelcomeBox"
        Me.issiWelcomeBox.ReadOnly = True
        Me.issiWelcomeBox.Size = New System.Drawing.Size(307, 20)
        Me.issiWelcomeBox.TabIndex = 38
        '
        'Label83
        '
        Me.Label83.Location = New System.Drawing.Point(42, 394)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(368, 16)
        Me.Label83.TabIndex = 37
        Me.Label83.Text = "Imagen Tamaño completo Básico (495x314)"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(42, 294)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(88, 13)
        Me.Label82.TabIndex = 36
        Me.Label82.Text = "Opciones ISSI"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(3, 1)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(279, 13)
        Me.Label80.TabIndex = 35
        Me.Label80.Text = "Seleccione la carpeta en donde se guardará el instalador."
        '
        'chkInstallerOptions
        '
        Me.chkInstallerOptions.AutoSize = True
        Me.chkInstallerOptions.Location = New System.Drawing.Point(45, 946)
        Me.chkInstallerOptions.Name = "chkInstallerOptions"
        Me.chkInstallerOptions.Size = New System.Drawing.Size(165, 30)
        Me.chkInstallerOptions.TabIndex = 25
        Me.chkInstallerOptions.Text = "Permitir al usuario seleccionar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "lo que se va a instalar."
        Me.chkInstallerOptions.UseVisualStyleBackColor = True
        '
        'innoSetupBox
        '
        Me.innoSetupBox.Location = New System.Drawing.Point(6, 17)
        Me.innoSetupBox.Name = "innoSetupBox"
        Me.innoSetupBox.ReadOnly = True
        Me.innoSetupBox.Size = New System.Drawing.Size(346, 20)
        Me.innoSetupBox.TabIndex = 10
        '
        'InstallPreview
        '
        Me.InstallPreview.Location = New System.Drawing.Point(252, 946)
        Me.InstallPreview.Name = "InstallPreview"
        Me.InstallPreview.Size = New System.Drawing.Size(147, 34)
        Me.InstallPreview.TabIndex = 26
        Me.InstallPreview.Text = "Previsualizar Instalador >>"
        Me.InstallPreview.UseVisualStyleBackColor = True
        '
        'innoSaveButton
        '
        Me.innoSaveButton.Location = New System.Drawing.Point(358, 16)
        Me.innoSaveButton.Name = "innoSaveButton"
        Me.innoSaveButton.Size = New System.Drawing.Size(30, 21)
        Me.innoSaveButton.TabIndex = 11
        Me.innoSaveButton.Text = "..."
        Me.innoSaveButton.UseVisualStyleBackColor = True
        '
        'innoLicenceBox
        '
        Me.innoLicenceBox.Location = New System.Drawing.Point(45, 98)
        Me.innoLicenceBox.Name = "innoLicenceBox"
        Me.innoLicenceBox.ReadOnly = True
        Me.innoLicenceBox.Size = New System.Drawing.Size(307, 20)
        Me.innoLicenceBox.TabIndex = 13
        '
        'innoImageBox
        '
        Me.innoImageBox.Location = New System.Drawing.Point(45, 222)
        Me.innoImageBox.Name = "innoImageBox"
        Me.innoImageBox.ReadOnly = True
        Me.innoImageBox.Size = New System.Drawing.Size(307, 20)
        Me.innoImageBox.TabIndex = 16
        '
        'innoImage2Box
        '
        Me.innoImage2Box.Location = New System.Drawing.Point(45, 271)
        Me.innoImage2Box.Name = "innoImage2Box"
        Me.innoImage2Box.ReadOnly = True
        Me.innoImage2Box.Size = New System.Drawing.Size(307, 20)
        Me.innoImage2Box.TabIndex = 19
        '
        'outputX6
        '
        Me.outputX6.Location = New System.Drawing.Point(393, 270)
        Me.outputX6.Name = "outputX6"
        Me.outputX6.Size = New System.Drawing.Size(17, 21)
        Me.outputX6.TabIndex = 21
        Me.outputX6.Text = "X"
        Me.outputX6.UseVisualStyleBackColor = True
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(42, 52)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(363, 43)
        Me.Label53.TabIndex = 13
        Me.Label53.Text = "Licencia (en formato rtf)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Si desea mostrar alguna licencia con" & _
            " sus términos y condiciones, seleccion" & _
            "e la ruta del archivo." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'outputX7
        '
        Me.outputX7.Location = New System.Drawing.Point(393, 168)
        Me.outputX7.Name = "outputX7"
        Me.outputX7.Size = New System.Drawing.Size(17, 21)
        Me.outputX7.TabIndex = 24
        Me.outputX7.Text = "X"
        Me.outputX7.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.Location = New System.Drawing.Point(42, 192)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(363, 27)
        Me.Label54.TabIndex = 14
        Me.Label54.Text = "Imagen lateral (164x314)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imagen lateral izquierda q" & _
            "ue aparecerá en el instalador." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'outputX3
        '
        Me.outputX3.Location = New System.Drawing.Point(393, 16)
        Me.outputX3.Name = "outputX3"
        Me.outputX3.Size = New System.Drawing.Size(17, 21)
        Me.outputX3.TabIndex = 12
        Me.outputX3.Text = "X"
        Me.outputX3.UseVisualStyleBackColor = True
        '
        'Label55
        '
        Me.Label55.Location = New System.Drawing.Point(42, 245)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(363, 26)
        Me.Label55.TabIndex = 15
        Me.Label55.Text = "Imagen superior (55x55)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Imagen superior derecha que a" & _
            "parecerá en el instalador." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'outputX5
        '
        Me.outputX5.Location = New System.Drawing.Point(393, 221)
        Me.outputX5.Name = "outputX5"
        Me.outputX5.Size = New System.Drawing.Size(17, 21)
        Me.outputX5.TabIndex = 18
        Me.outputX5.Text = "X"
        Me.outputX5.UseVisualStyleBackColor = True
        '
        'innoLicenceButton
        '
        Me.innoLicenceButton.Location = New System.Drawing.Point(357, 98)
        Me.innoLicenceButton.Name = "innoLicenceButton"
        Me.innoLicenceButton.Size = New System.Drawing.Size(30, 21)
        Me.innoLicenceButton.TabIndex = 14
        Me.innoLicenceButton.Text = "..."
        Me.innoLicenceButton.UseVisualStyleBackColor = True
        '
        'innoIcoButton
        '
        Me.innoIcoButton.Location = New System.Drawing.Point(356, 168)
        Me.innoIcoButton.Name = "innoIcoButton"
        Me.innoIcoButton.Size = New System.Drawing.Size(30, 21)
        Me.innoIcoButton.TabIndex = 23
        Me.innoIcoButton.Text = "..."
        Me.innoIcoButton.UseVisualStyleBackColor = True
        '
        'innoImageButton
        '
        Me.innoImageButton.Location = New System.Drawing.Point(357, 221)
        Me.innoImageButton.Name = "innoImageButton"
        Me.innoImageButton.Size = New System.Drawing.Size(30, 21)
        Me.innoImageButton.TabIndex = 17
        Me.innoImageButton.Text = "..."
        Me.innoImageButton.UseVisualStyleBackColor = True
        '
        'innoIcoBox
        '
        Me.innoIcoBox.Location = New System.Drawing.Point(45, 169)
        Me.innoIcoBox.Name = "innoIcoBox"
        Me.innoIcoBox.ReadOnly = True
        Me.innoIcoBox.Size = New System.Drawing.Size(307, 20)
        Me.innoIcoBox.TabIndex = 22
        '
        'innoImage2Button
        '
        Me.innoImage2Button.Location = New System.Drawing.Point(357, 270)
        Me.innoImage2Button.Name = "innoImage2Button"
        Me.innoImage2Button.Size = New System.Drawing.Size(30, 21)
        Me.innoImage2Button.TabIndex = 20
        Me.innoImage2Button.Text = "..."
        Me.innoImage2Button.UseVisualStyleBackColor = True
        '
        'outputX4
        '
        Me.outputX4.Location = New System.Drawing.Point(393, 97)
        Me.outputX4.Name = "outputX4"
        Me.outputX4.Size = New System.Drawing.Size(17, 21)
        Me.outputX4.TabIndex = 15
        Me.outputX4.Text = "X"
        Me.outputX4.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.Location = New System.Drawing.Point(42, 124)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(363, 42)
        Me.Label56.TabIndex = 19
        Me.Label56.Text = "Icono Instalador" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Icono con el cual se identificará el ins" & _
            "talador." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sugerencia: usar uno del tema." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label64
        '
        Me.Label64.Location = New System.Drawing.Point(3, 225)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(422, 39)
        Me.Label64.TabIndex = 32
        Me.Label64.Text = "Esta opción le permitirá hacer un instalador para su tema, es la opción más fácil " & _
            "de distribuirlo, ya que automáticamente se instalará en la carpeta de Windows, y " & _
            "creando accesos directos."
        '
        'Label63
        '
        Me.Label63.Location = New System.Drawing.Point(3, 118)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(422, 44)
        Me.Label63.TabIndex = 30
        Me.Label63.Text = resources.GetString("Label63.Text")
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(3, 32)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(332, 13)
        Me.Label62.TabIndex = 29
        Me.Label62.Text = "Esta opción le permitirá almacenar el tema en un archivo comprimido."
        '
        'outputX1
        '
        Me.outputX1.Location = New System.Drawing.Point(411, 52)
        Me.outputX1.Name = "outputX1"
        Me.outputX1.Size = New System.Drawing.Size(17, 21)
        Me.outputX1.TabIndex = 4
        Me.outputX1.Text = "X"
        Me.outputX1.UseVisualStyleBackColor = True
        '
        'outputX2
        '
        Me.outputX2.Location = New System.Drawing.Point(411, 165)
        Me.outputX2.Name = "outputX2"
        Me.outputX2.Size = New System.Drawing.Size(17, 21)
        Me.outputX2.TabIndex = 8
        Me.outputX2.Text = "X"
        Me.outputX2.UseVisualStyleBackColor = True
        '
        'innoRadio
        '
        Me.innoRadio.AutoSize = True
        Me.innoRadio.Checked = True
        Me.innoRadio.Location = New System.Drawing.Point(3, 205)
        Me.innoRadio.Name = "innoRadio"
        Me.innoRadio.Size = New System.Drawing.Size(95, 17)
        Me.innoRadio.TabIndex = 9
        Me.innoRadio.TabStop = True
        Me.innoRadio.Text = "Instalador Inno"
        Me.innoRadio.UseVisualStyleBackColor = True
        '
        'saveButtonFolder
        '
        Me.saveButtonFolder.Location = New System.Drawing.Point(375, 165)
        Me.saveButtonFolder.Name = "saveButtonFolder"
        Me.saveButtonFolder.Size = New System.Drawing.Size(30, 21)
        Me.saveButtonFolder.TabIndex = 7
        Me.saveButtonFolder.Text = "..."
        Me.saveButtonFolder.UseVisualStyleBackColor = True
        '
        'saveboxfolder
        '
        Me.saveboxfolder.Location = New System.Drawing.Point(6, 166)
        Me.saveboxfolder.Name = "saveboxfolder"
        Me.saveboxfolder.ReadOnly = True
        Me.saveboxfolder.Size = New System.Drawing.Size(366, 20)
        Me.saveboxfolder.TabIndex = 6
        '
        'savebuttonZIP
        '
        Me.savebuttonZIP.Location = New System.Drawing.Point(375, 52)
        Me.savebuttonZIP.Name = "savebuttonZIP"
        Me.savebuttonZIP.Size = New System.Drawing.Size(30, 21)
        Me.savebuttonZIP.TabIndex = 3
        Me.savebuttonZIP.Text = "..."
        Me.savebuttonZIP.UseVisualStyleBackColor = True
        '
        'saveboxzip
        '
        Me.saveboxzip.Location = New System.Drawing.Point(6, 53)
        Me.saveboxzip.Name = "saveboxzip"
        Me.saveboxzip.ReadOnly = True
        Me.saveboxzip.Size = New System.Drawing.Size(367, 20)
        Me.saveboxzip.TabIndex = 2
        '
        'folderRadio
        '
        Me.folderRadio.AutoSize = True
        Me.folderRadio.Location = New System.Drawing.Point(6, 98)
        Me.folderRadio.Name = "folderRadio"
        Me.folderRadio.Size = New System.Drawing.Size(133, 17)
        Me.folderRadio.TabIndex = 5
        Me.folderRadio.Text = "Exportar a una carpeta"
        Me.folderRadio.UseVisualStyleBackColor = True
        '
        'zipRadio
        '
        Me.zipRadio.AutoSize = True
        Me.zipRadio.Location = New System.Drawing.Point(6, 12)
        Me.zipRadio.Name = "zipRadio"
        Me.zipRadio.Size = New System.Drawing.Size(166, 17)
        Me.zipRadio.TabIndex = 1
        Me.zipRadio.Text = "Exportar como un archivo ZIP"
        Me.zipRadio.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label70)
        Me.TabPage2.Controls.Add(Me.Label60)
        Me.TabPage2.Controls.Add(Me.Label59)
        Me.TabPage2.Controls.Add(Me.createFile)
        Me.TabPage2.Controls.Add(Me.Label58)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.innobox)
        Me.TabPage2.Controls.Add(Me.themebox1)
        Me.TabPage2.Controls.Add(Me.themebuttonreload)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(458, 671)
        Me.TabPage2.TabIndex = 5
        Me.TabPage2.Text = "Script & Final"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.Location = New System.Drawing.Point(14, 621)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(437, 32)
        Me.Label70.TabIndex = 10
        Me.Label70.Text = "NOTA: En temas con muchos recursos puede hacer que este programa deje de responde" & _
            "r un par de minutos."
        '
        'Label60
        '
        Me.Label60.Location = New System.Drawing.Point(14, 523)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(437, 53)
        Me.Label60.TabIndex = 9
        Me.Label60.Text = "Después de editar los scripts anteriores, o si desea aceptar la propuesta del pro" & _
            "grama, haga clic en el botón ""¡Crearlo!"" para finalizar con el proceso que selecci" & _
            "onó en el tab ""salida""." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label59
        '
        Me.Label59.Location = New System.Drawing.Point(12, 11)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(440, 51)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = resources.GetString("Label59.Text")
        '
        'createFile
        '
        Me.createFile.Enabled = False
        Me.createFile.Location = New System.Drawing.Point(16, 579)
        Me.createFile.Name = "createFile"
        Me.createFile.Size = New System.Drawing.Size(436, 39)
        Me.createFile.TabIndex = 3
        Me.createFile.Text = "¡Crearlo!"
        Me.createFile.UseVisualStyleBackColor = True
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(12, 308)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(111, 13)
        Me.Label58.TabIndex = 6
        Me.Label58.Text = "Archivo de instalación"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(12, 107)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(79, 13)
        Me.Label57.TabIndex = 5
        Me.Label57.Text = "Archivo Theme"
        '
        'innobox
        '
        Me.innobox.Location = New System.Drawing.Point(14, 324)
        Me.innobox.Multiline = True
        Me.innobox.Name = "innobox"
        Me.innobox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.innobox.Size = New System.Drawing.Size(437, 182)
        Me.innobox.TabIndex = 2
        '
        'themebox1
        '
        Me.themebox1.Location = New System.Drawing.Point(14, 123)
        Me.themebox1.Multiline = True
        Me.themebox1.Name = "themebox1"
        Me.themebox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.themebox1.Size = New System.Drawing.Size(437, 182)
        Me.themebox1.TabIndex = 1
        '
        'themebuttonreload
        '
        Me.themebuttonreload.Location = New System.Drawing.Point(15, 65)
        Me.themebuttonreload.Name = "themebuttonreload"
        Me.themebuttonreload.Size = New System.Drawing.Size(437, 29)
        Me.themebuttonreload.TabIndex = 0
        Me.themebuttonreload.Text = "Crear Scripts"
        Me.themebuttonreload.UseVisualStyleBackColor = True
        '
        'ColorDialog1
        '
        Me.ColorDialog1.AnyColor = True
        Me.ColorDialog1.SolidColorOnly = True
        '
        'issiPath
        '
        Me.issiPath.SelectedPath = "C:\ISSI"
        '
        'main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(485, 697)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dot Theme Creator"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.issiPanelInfo.ResumeLayout(False)
        Me.issiPanelInfo.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        CType(Me.pictureEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureElements, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        CType(Me.PictureNetwork, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictureDocuments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picturePc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupTransparency.ResumeLayout(False)
        Me.GroupTransparency.PerformLayout()
        CType(Me.TransBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelColor.ResumeLayout(False)
        CType(Me.ColorBox0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.SoundPanel.ResumeLayout(False)
        Me.SoundPanel.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.groupBrand.ResumeLayout(False)
        Me.groupBrand.PerformLayout()
        Me.GroupLogon.ResumeLayout(False)
        Me.GroupLogon.PerformLayout()
        Me.groupLogonNotAvailable.ResumeLayout(False)
        Me.groupLogonNotAvailable.PerformLayout()
        Me.GroupLogonSeven.ResumeLayout(False)
        Me.GroupLogonSeven.PerformLayout()
        Me.GroupLogonXP.ResumeLayout(False)
        Me.GroupLogonXP.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
