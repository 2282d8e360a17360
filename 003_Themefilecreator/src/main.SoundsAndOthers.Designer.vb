Partial Class main

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeSoundsAndOthers()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.SoundPanel.Controls.Add(Me.SX13)
        Me.SoundPanel.Controls.Add(Me.Label32)
        Me.SoundPanel.Controls.Add(Me.SX12)
        Me.SoundPanel.Controls.Add(Me.Label33)
        Me.SoundPanel.Controls.Add(Me.SX11)
        Me.SoundPanel.Controls.Add(Me.Label34)
        Me.SoundPanel.Controls.Add(Me.SX10)
        Me.SoundPanel.Controls.Add(Me.Label35)
        Me.SoundPanel.Controls.Add(Me.SX9)
        Me.SoundPanel.Controls.Add(Me.Label36)
        Me.SoundPanel.Controls.Add(Me.SX8)
        Me.SoundPanel.Controls.Add(Me.Label37)
        Me.SoundPanel.Controls.Add(Me.SX7)
        Me.SoundPanel.Controls.Add(Me.Label38)
        Me.SoundPanel.Controls.Add(Me.SX6)
        Me.SoundPanel.Controls.Add(Me.soundbox1)
        Me.SoundPanel.Controls.Add(Me.SX5)
        Me.SoundPanel.Controls.Add(Me.soundbox2)
        Me.SoundPanel.Controls.Add(Me.SX4)
        Me.SoundPanel.Controls.Add(Me.soundbox3)
        Me.SoundPanel.Controls.Add(Me.SX3)
        Me.SoundPanel.Controls.Add(Me.soundbox4)
        Me.SoundPanel.Controls.Add(Me.SX2)
        Me.SoundPanel.Controls.Add(Me.soundbox5)
        Me.SoundPanel.Controls.Add(Me.SX1)
        Me.SoundPanel.Controls.Add(Me.soundbox6)
        Me.SoundPanel.Controls.Add(Me.soundButton17)
        Me.SoundPanel.Controls.Add(Me.soundbox7)
        Me.SoundPanel.Controls.Add(Me.soundButton16)
        Me.SoundPanel.Controls.Add(Me.soundbox8)
        Me.SoundPanel.Controls.Add(Me.soundButton15)
        Me.SoundPanel.Controls.Add(Me.soundbox9)
        Me.SoundPanel.Controls.Add(Me.soundButton14)
        Me.SoundPanel.Controls.Add(Me.soundbox10)
        Me.SoundPanel.Controls.Add(Me.soundButton13)
        Me.SoundPanel.Controls.Add(Me.soundbox11)
        Me.SoundPanel.Controls.Add(Me.soundButton12)
        Me.SoundPanel.Controls.Add(Me.Label39)
        Me.SoundPanel.Controls.Add(Me.soundButton11)
        Me.SoundPanel.Controls.Add(Me.soundbox12)
        Me.SoundPanel.Controls.Add(Me.soundButton10)
        Me.SoundPanel.Controls.Add(Me.Label40)
        Me.SoundPanel.Controls.Add(Me.soundButton9)
        Me.SoundPanel.Controls.Add(Me.soundbox13)
        Me.SoundPanel.Controls.Add(Me.soundButton8)
        Me.SoundPanel.Controls.Add(Me.Label41)
        Me.SoundPanel.Controls.Add(Me.soundButton7)
        Me.SoundPanel.Controls.Add(Me.soundbox14)
        Me.SoundPanel.Controls.Add(Me.soundButton6)
        Me.SoundPanel.Controls.Add(Me.Label42)
        Me.SoundPanel.Controls.Add(Me.soundButton5)
        Me.SoundPanel.Controls.Add(Me.soundbox15)
        Me.SoundPanel.Controls.Add(Me.soundbox17)
        Me.SoundPanel.Controls.Add(Me.Label43)
        Me.SoundPanel.Controls.Add(Me.soundButton4)
        Me.SoundPanel.Controls.Add(Me.soundbox16)
        Me.SoundPanel.Controls.Add(Me.soundButton3)
        Me.SoundPanel.Controls.Add(Me.Label44)
        Me.SoundPanel.Controls.Add(Me.soundButton2)
        Me.SoundPanel.Controls.Add(Me.soundButton1)
        Me.SoundPanel.Location = New System.Drawing.Point(3, 3)
        Me.SoundPanel.Name = "SoundPanel"
        Me.SoundPanel.Size = New System.Drawing.Size(452, 662)
        Me.SoundPanel.TabIndex = 2
        '
        'SX18
        '
        Me.SX18.Enabled = False
        Me.SX18.Location = New System.Drawing.Point(410, 681)
        Me.SX18.Name = "SX18"
        Me.SX18.Size = New System.Drawing.Size(17, 21)
        Me.SX18.TabIndex = 55
        Me.SX18.Text = "X"
        Me.SX18.UseVisualStyleBackColor = True
        '
        'soundButton18
        '
        Me.soundButton18.Enabled = False
        Me.soundButton18.Location = New System.Drawing.Point(377, 681)
        Me.soundButton18.Name = "soundButton18"
        Me.soundButton18.Size = New System.Drawing.Size(28, 21)
        Me.soundButton18.TabIndex = 54
        Me.soundButton18.Text = "..."
        Me.soundButton18.UseVisualStyleBackColor = True
        '
        'soundbox18
        '
        Me.soundbox18.Enabled = False
        Me.soundbox18.Location = New System.Drawing.Point(9, 682)
        Me.soundbox18.Name = "soundbox18"
        Me.soundbox18.ReadOnly = True
        Me.soundbox18.Size = New System.Drawing.Size(352, 20)
        Me.soundbox18.TabIndex = 53
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(3, 666)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(167, 13)
        Me.Label92.TabIndex = 52
        Me.Label92.Text = "Cambio de tema (solo Windows 7)"
        '
        'SX17
        '
        Me.SX17.Location = New System.Drawing.Point(410, 639)
        Me.SX17.Name = "SX17"
        Me.SX17.Size = New System.Drawing.Size(17, 21)
        Me.SX17.TabIndex = 51
        Me.SX17.Text = "X"
        Me.SX17.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Enabled = False
        Me.Label12.Location = New System.Drawing.Point(3, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(174, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Iniciar Windows (solo Windows XP)"
        '
        'SX16
        '
        Me.SX16.Location = New System.Drawing.Point(410, 600)
        Me.SX16.Name = "SX16"
        Me.SX16.Size = New System.Drawing.Size(17, 21)
        Me.SX16.TabIndex = 48
        Me.SX16.Text = "X"
        Me.SX16.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(3, 39)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(397, 13)
        Me.Label29.TabIndex = 1
        Me.Label29.Text = "Apagar / Reiniciar Windows [Sugerencia: NO usar sonidos de más de 5 segundos]"
        '
        'SX15
        '
        Me.SX15.Location = New System.Drawing.Point(410, 561)
        Me.SX15.Name = "SX15"
        Me.SX15.Size = New System.Drawing.Size(17, 21)
        Me.SX15.TabIndex = 45
        Me.SX15.Text = "X"
        Me.SX15.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(3, 78)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(112, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Iniciar sesión windows"
        '
        'SX14
        '
        Me.SX14.Location = New System.Drawing.Point(410, 522)
        Me.SX14.Name = "SX14"
        Me.SX14.Size = New System.Drawing.Size(17, 21)
        Me.SX14.TabIndex = 42
        Me.SX14.Text = "X"
        Me.SX14.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(4, 117)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(120, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Cerrar / bloquear sesión"
        '
        'SX13
        '
        Me.SX13.Location = New System.Drawing.Point(410, 483)
        Me.SX13.Name = "SX13"
        Me.SX13.Size = New System.Drawing.Size(17, 21)
        Me.SX13.TabIndex = 39
        Me.SX13.Text = "X"
        Me.SX13.UseVisualStyleBackColor = True
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 156)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(138, 13)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Vaciar papelera de reciclaje"
        '
        'SX12
        '
        Me.SX12.Location = New System.Drawing.Point(410, 444)
        Me.SX12.Name = "SX12"
        Me.SX12.Size = New System.Drawing.Size(17, 21)
        Me.SX12.TabIndex = 36
        Me.SX12.Text = "X"
        Me.SX12.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(4, 195)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(98, 13)
        Me.Label33.TabIndex = 5
        Me.Label33.Text = "Bip predeterminado"
        '
        'SX11
        '
        Me.SX11.Location = New System.Drawing.Point(410, 405)
        Me.SX11.Name = "SX11"
        Me.SX11.Size = New System.Drawing.Size(17, 21)
        Me.SX11.TabIndex = 33
        Me.SX11.Text = "X"
        Me.SX11.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(4, 234)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 13)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Exclamación"
        '
        'SX10
        '
        Me.SX10.Location = New System.Drawing.Point(410, 366)
        Me.SX10.Name = "SX10"
        Me.SX10.Size = New System.Drawing.Size(17, 21)
        Me.SX10.TabIndex = 30
        Me.SX10.Text = "X"
        Me.SX10.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(4, 273)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(118, 13)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "Conexión de dispositivo"
        '
        'SX9
        '
        Me.SX9.Location = New System.Drawing.Point(410, 327)
        Me.SX9.Name = "SX9"
        Me.SX9.Size = New System.Drawing.Size(17, 21)
        Me.SX9.TabIndex = 27
        Me.SX9.Text = "X"
        Me.SX9.UseVisualStyleBackColor = True
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(3, 312)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(136, 13)
        Me.Label36.TabIndex = 8
        Me.Label36.Text = "Desconexión de dispositivo"
        '
        'SX8
        '
        Me.SX8.Location = New System.Drawing.Point(410, 288)
        Me.SX8.Name = "SX8"
        Me.SX8.Size = New System.Drawing.Size(17, 21)
        Me.SX8.TabIndex = 24
        Me.SX8.Text = "X"
        Me.SX8.UseVisualStyleBackColor = True
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(3, 351)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(137, 13)
        Me.Label37.TabIndex = 9
        Me.Label37.Text = "Error al conectar dispositivo"
        '
        'SX7
        '
        Me.SX7.Location = New System.Drawing.Point(410, 249)
        Me.SX7.Name = "SX7"
        Me.SX7.Size = New System.Drawing.Size(17, 21)
        Me.SX7.TabIndex = 21
        Me.SX7.Text = "X"
        Me.SX7.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(3, 390)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 13)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "Error de windows"
        '
        'SX6
        '
        Me.SX6.Location = New System.Drawing.Point(410, 210)
        Me.SX6.Name = "SX6"
        Me.SX6.Size = New System.Drawing.Size(17, 21)
        Me.SX6.TabIndex = 18
        Me.SX6.Text = "X"
        Me.SX6.UseVisualStyleBackColor = True
        '
        'soundbox1
        '
        Me.soundbox1.Enabled = False
        Me.soundbox1.Location = New System.Drawing.Point(6, 16)
        Me.soundbox1.Name = "soundbox1"
        Me.soundbox1.ReadOnly = True
        Me.soundbox1.Size = New System.Drawing.Size(356, 20)
        Me.soundbox1.TabIndex = 1
        '
        'SX5
        '
        Me.SX5.Location = New System.Drawing.Point(410, 171)
        Me.SX5.Name = "SX5"
        Me.SX5.Size = New System.Drawing.Size(17, 21)
        Me.SX5.TabIndex = 15
        Me.SX5.Text = "X"
        Me.SX5.UseVisualStyleBackColor = True
        '
        'soundbox2
        '
        Me.soundbox2.Location = New System.Drawing.Point(6, 55)
        Me.soundbox2.Name = "soundbox2"
        Me.soundbox2.ReadOnly = True
        Me.soundbox2.Size = New System.Drawing.Size(355, 20)
        Me.soundbox2.TabIndex = 4
        '
        'SX4
        '
        Me.SX4.Location = New System.Drawing.Point(410, 132)
        Me.SX4.Name = "SX4"
        Me.SX4.Size = New System.Drawing.Size(17, 21)
        Me.SX4.TabIndex = 12
        Me.SX4.Text = "X"
        Me.SX4.UseVisualStyleBackColor = True
        '
        'soundbox3
        '
        Me.soundbox3.Location = New System.Drawing.Point(7, 94)
        Me.soundbox3.Name = "soundbox3"
        Me.soundbox3.ReadOnly = True
        Me.soundbox3.Size = New System.Drawing.Size(354, 20)
        Me.soundbox3.TabIndex = 7
        '
        'SX3
        '
        Me.SX3.Location = New System.Drawing.Point(410, 93)
        Me.SX3.Name = "SX3"
        Me.SX3.Size = New System.Drawing.Size(17, 21)
        Me.SX3.TabIndex = 9
        Me.SX3.Text = "X"
        Me.SX3.UseVisualStyleBackColor = True
        '
        'soundbox4
        '
        Me.soundbox4.Location = New System.Drawing.Point(5, 133)
        Me.soundbox4.Name = "soundbox4"
        Me.soundbox4.ReadOnly = True
        Me.soundbox4.Size = New System.Drawing.Size(356, 20)
        Me.soundbox4.TabIndex = 10
        '
        'SX2
        '
        Me.SX2.Location = New System.Drawing.Point(410, 54)
        Me.SX2.Name = "SX2"
        Me.SX2.Size = New System.Drawing.Size(17, 21)
        Me.SX2.TabIndex = 6
        Me.SX2.Text = "X"
        Me.SX2.UseVisualStyleBackColor = True
        '
        'soundbox5
        '
        Me.soundbox5.Location = New System.Drawing.Point(6, 172)
        Me.soundbox5.Name = "soundbox5"
        Me.soundbox5.ReadOnly = True
        Me.soundbox5.Size = New System.Drawing.Size(355, 20)
        Me.soundbox5.TabIndex = 13
        '
        'SX1
        '
        Me.SX1.Enabled = False
        Me.SX1.Location = New System.Drawing.Point(410, 15)
        Me.SX1.Name = "SX1"
        Me.SX1.Size = New System.Drawing.Size(17, 21)
        Me.SX1.TabIndex = 3
        Me.SX1.Text = "X"
        Me.SX1.UseVisualStyleBackColor = True
        '
        'soundbox6
        '
        Me.soundbox6.Location = New System.Drawing.Point(6, 211)
        Me.soundbox6.Name = "soundbox6"
        Me.soundbox6.ReadOnly = True
        Me.soundbox6.Size = New System.Drawing.Size(356, 20)
        Me.soundbox6.TabIndex = 16
        '
        'soundButton17
        '
        Me.soundButton17.Location = New System.Drawing.Point(377, 639)
        Me.soundButton17.Name = "soundButton17"
        Me.soundButton17.Size = New System.Drawing.Size(28, 21)
        Me.soundButton17.TabIndex = 50
        Me.soundButton17.Text = "..."
        Me.soundButton17.UseVisualStyleBackColor = True
        '
        'soundbox7
        '
        Me.soundbox7.Location = New System.Drawing.Point(7, 250)
        Me.soundbox7.Name = "soundbox7"
        Me.soundbox7.ReadOnly = True
        Me.soundbox7.Size = New System.Drawing.Size(356, 20)
        Me.soundbox7.TabIndex = 19
        '
        'soundButton16
        '
        Me.soundButton16.Location = New System.Drawing.Point(377, 600)
        Me.soundButton16.Name = "soundButton16"
        Me.soundButton16.Size = New System.Drawing.Size(28, 21)
        Me.soundButton16.TabIndex = 47
        Me.soundButton16.Text = "..."
        Me.soundButton16.UseVisualStyleBackColor = True
        '
        'soundbox8
        '
        Me.soundbox8.Location = New System.Drawing.Point(5, 289)
        Me.soundbox8.Name = "soundbox8"
        Me.soundbox8.ReadOnly = True
        Me.soundbox8.Size = New System.Drawing.Size(355, 20)
        Me.soundbox8.TabIndex = 22
        '
        'soundButton15
        '
        Me.soundButton15.Location = New System.Drawing.Point(377, 561)
        Me.soundButton15.Name = "soundButton15"
        Me.soundButton15.Size = New System.Drawing.Size(28, 21)
        Me.soundButton15.TabIndex = 44
        Me.soundButton15.Text = "..."
        Me.soundButton15.UseVisualStyleBackColor = True
        '
        'soundbox9
        '
        Me.soundbox9.Location = New System.Drawing.Point(6, 328)
        Me.soundbox9.Name = "soundbox9"
        Me.soundbox9.ReadOnly = True
        Me.soundbox9.Size = New System.Drawing.Size(356, 20)
        Me.soundbox9.TabIndex = 25
        '
        'soundButton14
        '
        Me.soundButton14.Location = New System.Drawing.Point(377, 522)
        Me.soundButton14.Name = "soundButton14"
        Me.soundButton14.Size = New System.Drawing.Size(28, 21)
        Me.soundButton14.TabIndex = 41
        Me.soundButton14.Text = "..."
        Me.soundButton14.UseVisualStyleBackColor = True
        '
        'soundbox10
        '
        Me.soundbox10.Location = New System.Drawing.Point(6, 367)
        Me.soundbox10.Name = "soundbox10"
        Me.soundbox10.ReadOnly = True
        Me.soundbox10.Size = New System.Drawing.Size(356, 20)
        Me.soundbox10.TabIndex = 28
        '
        'soundButton13
        '
        Me.soundButton13.Location = New System.Drawing.Point(377, 483)
        Me.soundButton13.Name = "soundButton13"
        Me.soundButton13.Size = New System.Drawing.Size(28, 21)
        Me.soundButton13.TabIndex = 38
        Me.soundButton13.Text = "..."
        Me.soundButton13.UseVisualStyleBackColor = True
        '
        'soundbox11
        '
        Me.soundbox11.Location = New System.Drawing.Point(6, 406)
        Me.soundbox11.Name = "soundbox11"
        Me.soundbox11.ReadOnly = True
        Me.soundbox11.Size = New System.Drawing.Size(355, 20)
        Me.soundbox11.TabIndex = 31
        '
        'soundButton12
        '
        Me.soundButton12.Location = New System.Drawing.Point(377, 444)
        Me.soundButton12.Name = "soundButton12"
        Me.soundButton12.Size = New System.Drawing.Size(28, 21)
        Me.soundButton12.TabIndex = 35
        Me.soundButton12.Text = "..."
        Me.soundButton12.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(4, 429)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(53, 13)
        Me.Label39.TabIndex = 22
        Me.Label39.Text = "Maximizar"
        '
        'soundButton11
        '
        Me.soundButton11.Location = New System.Drawing.Point(377, 405)
        Me.soundButton11.Name = "soundButton11"
        Me.soundButton11.Size = New System.Drawing.Size(28, 21)
        Me.soundButton11.TabIndex = 32
        Me.soundButton11.Text = "..."
        Me.soundButton11.UseVisualStyleBackColor = True
        '
        'soundbox12
        '
        Me.soundbox12.Location = New System.Drawing.Point(7, 445)
        Me.soundbox12.Name = "soundbox12"
        Me.soundbox12.ReadOnly = True
        Me.soundbox12.Size = New System.Drawing.Size(354, 20)
        Me.soundbox12.TabIndex = 34
        '
        'soundButton10
        '
        Me.soundButton10.Location = New System.Drawing.Point(377, 366)
        Me.soundButton10.Name = "soundButton10"
        Me.soundButton10.Size = New System.Drawing.Size(28, 21)
        Me.soundButton10.TabIndex = 29
        Me.soundButton10.Text = "..."
        Me.soundButton10.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(4, 468)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(134, 13)
        Me.Label40.TabIndex = 24
        Me.Label40.Text = "Restaurar a tamaño normal"
        '
        'soundButton9
        '
        Me.soundButton9.Location = New System.Drawing.Point(377, 327)
        Me.soundButton9.Name = "soundButton9"
        Me.soundButton9.Size = New System.Drawing.Size(28, 21)
        Me.soundButton9.TabIndex = 26
        Me.soundButton9.Text = "..."
        Me.soundButton9.UseVisualStyleBackColor = True
        '
        'soundbox13
        '
        Me.soundbox13.Location = New System.Drawing.Point(6, 484)
        Me.soundbox13.Name = "soundbox13"
        Me.soundbox13.ReadOnly = True
        Me.soundbox13.Size = New System.Drawing.Size(356, 20)
        Me.soundbox13.TabIndex = 37
        '
        'soundButton8
        '
        Me.soundButton8.Location = New System.Drawing.Point(377, 288)
        Me.soundButton8.Name = "soundButton8"
        Me.soundButton8.Size = New System.Drawing.Size(28, 21)
        Me.soundButton8.TabIndex = 23
        Me.soundButton8.Text = "..."
        Me.soundButton8.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(4, 546)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(75, 13)
        Me.Label41.TabIndex = 26
        Me.Label41.Text = "Abrir programa"
        '
        'soundButton7
        '
        Me.soundButton7.Location = New System.Drawing.Point(377, 249)
        Me.soundButton7.Name = "soundButton7"
        Me.soundButton7.Size = New System.Drawing.Size(28, 21)
        Me.soundButton7.TabIndex = 20
        Me.soundButton7.Text = "..."
        Me.soundButton7.UseVisualStyleBackColor = True
        '
        'soundbox14
        '
        Me.soundbox14.Location = New System.Drawing.Point(7, 523)
        Me.soundbox14.Name = "soundbox14"
        Me.soundbox14.ReadOnly = True
        Me.soundbox14.Size = New System.Drawing.Size(354, 20)
        Me.soundbox14.TabIndex = 40
        '
        'soundButton6
        '
        Me.soundButton6.Location = New System.Drawing.Point(377, 210)
        Me.soundButton6.Name = "soundButton6"
        Me.soundButton6.Size = New System.Drawing.Size(28, 21)
        Me.soundButton6.TabIndex = 17
        Me.soundButton6.Text = "..."
        Me.soundButton6.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(4, 585)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(82, 13)
        Me.Label42.TabIndex = 28
        Me.Label42.Text = "Cerrar programa"
        '
        'soundButton5
        '
        Me.soundButton5.Location = New System.Drawing.Point(377, 171)
        Me.soundButton5.Name = "soundButton5"
        Me.soundButton5.Size = New System.Drawing.Size(28, 21)
        Me.soundButton5.TabIndex = 14
        Me.soundButton5.Text = "..."
        Me.soundButton5.UseVisualStyleBackColor = True
        '
        'soundbox15
        '
        Me.soundbox15.Location = New System.Drawing.Point(6, 562)
        Me.soundbox15.Name = "soundbox15"
        Me.soundbox15.ReadOnly = True
        Me.soundbox15.Size = New System.Drawing.Size(356, 20)
        Me.soundbox15.TabIndex = 43
        '
        'soundbox17
        '
        Me.soundbox17.Location = New System.Drawing.Point(9, 640)
        Me.soundbox17.Name = "soundbox17"
        Me.soundbox17.ReadOnly = True
        Me.soundbox17.Size = New System.Drawing.Size(352, 20)
        Me.soundbox17.TabIndex = 49
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(4, 507)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(50, 13)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "Minimizar"
        '
        'soundButton4
        '
        Me.soundButton4.Location = New System.Drawing.Point(377, 133)
        Me.soundButton4.Name = "soundButton4"
        Me.soundButton4.Size = New System.Drawing.Size(28, 21)
        Me.soundButton4.TabIndex = 11
        Me.soundButton4.Text = "..."
        Me.soundButton4.UseVisualStyleBackColor = True
        '
        'soundbox16
        '
        Me.soundbox16.Location = New System.Drawing.Point(5, 601)
        Me.soundbox16.Name = "soundbox16"
        Me.soundbox16.ReadOnly = True
        Me.soundbox16.Size = New System.Drawing.Size(357, 20)
        Me.soundbox16.TabIndex = 46
        '
        'soundButton3
        '
        Me.soundButton3.Location = New System.Drawing.Point(377, 93)
        Me.soundButton3.Name = "soundButton3"
        Me.soundButton3.Size = New System.Drawing.Size(28, 21)
        Me.soundButton3.TabIndex = 8
        Me.soundButton3.Text = "..."
        Me.soundButton3.UseVisualStyleBackColor = True
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(3, 624)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(93, 13)
        Me.Label44.TabIndex = 32
        Me.Label44.Text = "Iniciar Exploración"
        '
        'soundButton2
        '
        Me.soundButton2.Location = New System.Drawing.Point(377, 54)
        Me.soundButton2.Name = "soundButton2"
        Me.soundButton2.Size = New System.Drawing.Size(28, 21)
        Me.soundButton2.TabIndex = 5
        Me.soundButton2.Text = "..."
        Me.soundButton2.UseVisualStyleBackColor = True
        '
        'soundButton1
        '
        Me.soundButton1.Enabled = False
        Me.soundButton1.Location = New System.Drawing.Point(377, 15)
        Me.soundButton1.Name = "soundButton1"
        Me.soundButton1.Size = New System.Drawing.Size(28, 21)
        Me.soundButton1.TabIndex = 2
        Me.soundButton1.Text = "..."
        Me.soundButton1.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.groupBrand)
        Me.TabPage8.Controls.Add(Me.GroupLogon)
        Me.TabPage8.Controls.Add(Me.GroupBox12)
        Me.TabPage8.Controls.Add(Me.GroupBox11)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(458, 671)
        Me.TabPage8.TabIndex = 8
        Me.TabPage8.Text = "Otros"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'groupBrand
        '
        Me.groupBrand.Controls.Add(Me.XBrandSeven)
        Me.groupBrand.Controls.Add(Me.txtBrand)
        Me.groupBrand.Controls.Add(Me.btnBrandSeven)
        Me.groupBrand.Controls.Add(Me.Label91)
        Me.groupBrand.Location = New System.Drawing.Point(3, 592)
        Me.groupBrand.Name = "groupBrand"
        Me.groupBrand.Size = New System.Drawing.Size(448, 72)
        Me.groupBrand.TabIndex = 4
        Me.groupBrand.TabStop = False
        Me.groupBrand.Text = "Marca"
        Me.groupBrand.Visible = False
        '
        'XBrandSeven
        '
        Me.XBrandSeven.Location = New System.Drawing.Point(426, 45)
        Me.XBrandSeven.Name = "XBrandSeven"
        Me.XBrandSeven.Size = New System.Drawing.Size(17, 21)
        Me.XBrandSeven.TabIndex = 21
        Me.XBrandSeven.Text = "X"
        Me.XBrandSeven.UseVisualStyleBackColor = True
        '
        'txtBrand
        '
        Me.txtBrand.Location = New System.Drawing.Point(12, 47)
        Me.txtBrand.Name = "txtBrand"
        Me.txtBrand.ReadOnly = True
        Me.txtBrand.Size = New System.Drawing.Size(371, 20)
        Me.txtBrand.TabIndex = 1
        '
        'btnBrandSeven
        '
        Me.btnBrandSeven.Location = New System.Drawing.Point(391, 45)
        Me.btnBrandSeven.Name = "btnBrandSeven"
        Me.btnBrandSeven.Size = New System.Drawing.Size(28, 21)
        Me.btnBrandSeven.TabIndex = 20
        Me.btnBrandSeven.Text = "..."
        Me.btnBrandSeven.UseVisualStyleBackColor = True
        '
        'Label91
        '
        Me.Label91.Location = New System.Drawing.Point(6, 16)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(427, 28)
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "En Windows Seven es posible agregar una imagen adjunta a la pre visualización del" & _
    " tema en forma de icono para distinguir su marca. (Formato PNG 50x50)"
        '
        'GroupLogon
        '
        Me.GroupLogon.Controls.Add(Me.groupLogonNotAvailable)
        Me.GroupLogon.Controls.Add(Me.LogonsLink)
        Me.GroupLogon.Controls.Add(Me.LblKnow)
        Me.GroupLogon.Controls.Add(Me.LblLogonNotice)
        Me.GroupLogon.Controls.Add(Me.GroupLogonSeven)
        Me.GroupLogon.Controls.Add(Me.GroupLogonXP)
        Me.GroupLogon.Location = New System.Drawing.Point(3, 362)
        Me.GroupLogon.Name = "GroupLogon"
        Me.GroupLogon.Size = New System.Drawing.Size(449, 230)
        Me.GroupLogon.TabIndex = 3
        Me.GroupLogon.TabStop = False
        Me.GroupLogon.Text = "Logons"
        Me.GroupLogon.Visible = False
        '
        'groupLogonNotAvailable
        '
        Me.groupLogonNotAvailable.BackColor = System.Drawing.Color.Maroon
        Me.groupLogonNotAvailable.Controls.Add(Me.btnActiveLogon)
        Me.groupLogonNotAvailable.Controls.Add(Me.LblLinkActiveLogon)
        Me.groupLogonNotAvailable.Controls.Add(Me.lblInfoXPVista)
        Me.groupLogonNotAvailable.Controls.Add(Me.Label75)
        Me.groupLogonNotAvailable.Location = New System.Drawing.Point(5, 81)
        Me.groupLogonNotAvailable.Name = "groupLogonNotAvailable"
        Me.groupLogonNotAvailable.Size = New System.Drawing.Size(441, 118)
        Me.groupLogonNotAvailable.TabIndex = 5
        Me.groupLogonNotAvailable.TabStop = False
        Me.groupLogonNotAvailable.Visible = False
        '
        'btnActiveLogon
        '
        Me.btnActiveLogon.Location = New System.Drawing.Point(150, 85)
        Me.btnActiveLogon.Name = "btnActiveLogon"
        Me.btnActiveLogon.Size = New System.Drawing.Size(119, 23)
        Me.btnActiveLogon.TabIndex = 3
        Me.btnActiveLogon.Text = "Activar Logon"
        Me.btnActiveLogon.UseVisualStyleBackColor = True
        Me.btnActiveLogon.Visible = False
        '
        'LblLinkActiveLogon
        '
        Me.LblLinkActiveLogon.AutoSize = True
        Me.LblLinkActiveLogon.ForeColor = System.Drawing.Color.White
        Me.LblLinkActiveLogon.LinkColor = System.Drawing.Color.Blue
        Me.LblLinkActiveLogon.Location = New System.Drawing.Point(319, 55)
        Me.LblLinkActiveLogon.Name = "LblLinkActiveLogon"
        Me.LblLinkActiveLogon.Size = New System.Drawing.Size(39, 13)
        Me.LblLinkActiveLogon.TabIndex = 2
        Me.LblLinkActiveLogon.TabStop = True
        Me.LblLinkActiveLogon.Text = "Plug-in"
        '
        'lblInfoXPVista
        '
        Me.lblInfoXPVista.AutoSize = True
        Me.lblInfoXPVista.ForeColor = System.Drawing.Color.White
        Me.lblInfoXPVista.Location = New System.Drawing.Point(8, 55)
        Me.lblInfoXPVista.Name = "lblInfoXPVista"
        Me.lblInfoXPVista.Size = New System.Drawing.Size(314, 13)
        Me.lblInfoXPVista.TabIndex = 1
        Me.lblInfoXPVista.Text = "Para activar esta función para Windows XP y Vista siga este link:"
        '
        'Label75
        '
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(8, 20)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(433, 35)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "Los logons no están activados por defecto para Windows XP y Vista." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Para Windows 8 / 8.1 aun no e" & _
    "stán implementados."
        '
        'LogonsLink
        '
        Me.LogonsLink.AutoSize = True
        Me.LogonsLink.Location = New System.Drawing.Point(285, 55)
        Me.LogonsLink.Name = "LogonsLink"
        Me.LogonsLink.Size = New System.Drawing.Size(42, 13)
        Me.LogonsLink.TabIndex = 2
        Me.LogonsLink.TabStop = True
        Me.LogonsLink.Text = "Logons"
        '
        'LblKnow
        '
        Me.LblKnow.AutoSize = True
        Me.LblKnow.Location = New System.Drawing.Point(8, 55)
        Me.LblKnow.Name = "LblKnow"
        Me.LblKnow.Size = New System.Drawing.Size(280, 13)
        Me.LblKnow.TabIndex = 1
        Me.LblKnow.Text = "Si no tiene conocimiento acerca de estas pantallas, visite:"
        '
        'LblLogonNotice
        '
        Me.LblLogonNotice.Location = New System.Drawing.Point(8, 20)
        Me.LblLogonNotice.Name = "LblLogonNotice"
        Me.LblLogonNotice.Size = New System.Drawing.Size(433, 35)
        Me.LblLogonNotice.TabIndex = 0
        Me.LblLogonNotice.Text = "Logon es la pantalla de bienvenida al usuario en Windows, cada usuario debe selecc" & _
    "ionar su usuario e ingresar su contraseña personal."
        '
        'GroupLogonSeven
        '
        Me.GroupLogonSeven.Controls.Add(Me.LinkLabel8)
        Me.GroupLogonSeven.Controls.Add(Me.Label79)
        Me.GroupLogonSeven.Controls.Add(Me.txtLogonSeven)
        Me.GroupLogonSeven.Controls.Add(Me.XLogonSeven)
        Me.GroupLogonSeven.Controls.Add(Me.btnLogonSeven)
        Me.GroupLogonSeven.Controls.Add(Me.ProgressBar1)
        Me.GroupLogonSeven.Location = New System.Drawing.Point(6, 86)
        Me.GroupLogonSeven.Name = "GroupLogonSeven"
        Me.GroupLogonSeven.Size = New System.Drawing.Size(440, 138)
        Me.GroupLogonSeven.TabIndex = 18
        Me.GroupLogonSeven.TabStop = False
        '
        'LinkLabel8
        '
        Me.LinkLabel8.AutoSize = True
        Me.LinkLabel8.Location = New System.Drawing.Point(386, 116)
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(38, 13)
        Me.LinkLabel8.TabIndex = 19
        Me.LinkLabel8.TabStop = True
        Me.LinkLabel8.Text = "Probar"
        Me.LinkLabel8.Visible = False
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(2, 16)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(432, 74)
        Me.Label79.TabIndex = 18
        Me.Label79.Text = resources.GetString("Label79.Text")
        '
        'txtLogonSeven
        '
        Me.txtLogonSeven.Location = New System.Drawing.Point(5, 94)
        Me.txtLogonSeven.Name = "txtLogonSeven"
        Me.txtLogonSeven.ReadOnly = True
        Me.txtLogonSeven.Size = New System.Drawing.Size(373, 20)
        Me.txtLogonSeven.TabIndex = 1
        '
        'XLogonSeven
        '
        Me.XLogonSeven.Location = New System.Drawing.Point(420, 93)
        Me.XLogonSeven.Name = "XLogonSeven"
        Me.XLogonSeven.Size = New System.Drawing.Size(17, 21)
        Me.XLogonSeven.TabIndex = 3
        Me.XLogonSeven.Text = "X"
        Me.XLogonSeven.UseVisualStyleBackColor = True
        '
        'btnLogonSeven
        '
        Me.btnLogonSeven.Location = New System.Drawing.Point(385, 93)
        Me.btnLogonSeven.Name = "btnLogonSeven"
        Me.btnLogonSeven.Size = New System.Drawing.Size(28, 21)
        Me.btnLogonSeven.TabIndex = 2
        Me.btnLogonSeven.Text = "..."
        Me.btnLogonSeven.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(5, 119)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(373, 10)
        Me.ProgressBar1.TabIndex = 3
        Me.ProgressBar1.Visible = False
        '
        'GroupLogonXP
        '
        Me.GroupLogonXP.Controls.Add(Me.XbtnLogonXP)
        Me.GroupLogonXP.Controls.Add(Me.txtLogonXP)
        Me.GroupLogonXP.Controls.Add(Me.btnLogonXP)
        Me.GroupLogonXP.Controls.Add(Me.LinkLabel3)
        Me.GroupLogonXP.Controls.Add(Me.Label78)
        Me.GroupLogonXP.Location = New System.Drawing.Point(6, 86)
        Me.GroupLogonXP.Name = "GroupLogonXP"
        Me.GroupLogonXP.Size = New System.Drawing.Size(440, 66)
        Me.GroupLogonXP.TabIndex = 19
        Me.GroupLogonXP.TabStop = False
        Me.GroupLogonXP.Text = "Windows XP"
        '
        'XbtnLogonXP
        '
        Me.XbtnLogonXP.Location = New System.Drawing.Point(420, 31)
        Me.XbtnLogonXP.Name = "XbtnLogonXP"
        Me.XbtnLogonXP.Size = New System.Drawing.Size(17, 21)
        Me.XbtnLogonXP.TabIndex = 3
        Me.XbtnLogonXP.Text = "X"
        Me.XbtnLogonXP.UseVisualStyleBackColor = True
        '
        'txtLogonXP
        '
        Me.txtLogonXP.Location = New System.Drawing.Point(6, 32)
        Me.txtLogonXP.Name = "txtLogonXP"
        Me.txtLogonXP.ReadOnly = True
        Me.txtLogonXP.Size = New System.Drawing.Size(373, 20)
        Me.txtLogonXP.TabIndex = 1
        '
        'btnLogonXP
        '
        Me.btnLogonXP.Location = New System.Drawing.Point(385, 31)
        Me.btnLogonXP.Name = "btnLogonXP"
        Me.btnLogonXP.Size = New System.Drawing.Size(28, 21)
        Me.btnLogonXP.TabIndex = 2
        Me.btnLogonXP.Text = "..."
        Me.btnLogonXP.UseVisualStyleBackColor = True
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(215, 16)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(27, 13)
        Me.LinkLabel3.TabIndex = 5
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "aqui"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(8, 16)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(334, 13)
        Me.Label78.TabIndex = 4
        Me.Label78.Text = "Seleccione carpeta contenedora (haga clic         para ver un ejemplo)"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.XbtnCMF5)
        Me.GroupBox12.Controls.Add(Me.XbtnCMF4)
        Me.GroupBox12.Controls.Add(Me.XbtnCMF3)
        Me.GroupBox12.Controls.Add(Me.XbtnCMF2)
        Me.GroupBox12.Controls.Add(Me.XbtnCMF1)
        Me.GroupBox12.Controls.Add(Me.btnCMF5)
        Me.GroupBox12.Controls.Add(Me.btnCMF4)
        Me.GroupBox12.Controls.Add(Me.btnCMF3)
        Me.GroupBox12.Controls.Add(Me.btnCMF2)
        Me.GroupBox12.Controls.Add(Me.btnCMF1)
        Me.GroupBox12.Controls.Add(Me.txtCMF5)
        Me.GroupBox12.Controls.Add(Me.txtCMF4)
        Me.GroupBox12.Controls.Add(Me.txtCMF3)
        Me.GroupBox12.Controls.Add(Me.txtCMF2)
        Me.GroupBox12.Controls.Add(Me.txtCMF1)
        Me.GroupBox12.Controls.Add(Me.CMLink)
        Me.GroupBox12.Controls.Add(Me.Label77)
        Me.GroupBox12.Controls.Add(Me.Label76)
        Me.GroupBox12.Location = New System.Drawing.Point(3, 143)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(449, 213)
        Me.GroupBox12.TabIndex = 2
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Menús Contextuales"
        '
        'XbtnCMF5
        '
        Me.XbtnCMF5.Location = New System.Drawing.Point(426, 186)
        Me.XbtnCMF5.Name = "XbtnCMF5"
        Me.XbtnCMF5.Size = New System.Drawing.Size(17, 21)
        Me.XbtnCMF5.TabIndex = 15
        Me.XbtnCMF5.Text = "X"
        Me.XbtnCMF5.UseVisualStyleBackColor = True
        '
        'XbtnCMF4
        '
        Me.XbtnCMF4.Location = New System.Drawing.Point(426, 160)
        Me.XbtnCMF4.Name = "XbtnCMF4"
        Me.XbtnCMF4.Size = New System.Drawing.Size(17, 21)
        Me.XbtnCMF4.TabIndex = 12
        Me.XbtnCMF4.Text = "X"
        Me.XbtnCMF4.UseVisualStyleBackColor = True
        '
        'XbtnCMF3
        '
        Me.XbtnCMF3.Location = New System.Drawing.Point(426, 134)
        Me.XbtnCMF3.Name = "XbtnCMF3"
        Me.XbtnCMF3.Size = New System.Drawing.Size(17, 21)
        Me.XbtnCMF3.TabIndex = 9
        Me.XbtnCMF3.Text = "X"
        Me.XbtnCMF3.UseVisualStyleBackColor = True
        '
        'XbtnCMF2
        '
        Me.XbtnCMF2.Location = New System.Drawing.Point(426, 108)
        Me.XbtnCMF2.Name = "XbtnCMF2"
        Me.XbtnCMF2.Size = New System.Drawing.Size(17, 21)
        Me.XbtnCMF2.TabIndex = 6
        Me.XbtnCMF2.Text = "X"
        Me.XbtnCMF2.UseVisualStyleBackColor = True
        '
        'XbtnCMF1
        '
        Me.XbtnCMF1.Location = New System.Drawing.Point(426, 82)
        Me.XbtnCMF1.Name = "XbtnCMF1"
        Me.XbtnCMF1.Size = New System.Drawing.Size(17, 21)
        Me.XbtnCMF1.TabIndex = 3
        Me.XbtnCMF1.Text = "X"
        Me.XbtnCMF1.UseVisualStyleBackColor = True
        '
        'btnCMF5
        '
        Me.btnCMF5.Location = New System.Drawing.Point(391, 186)
        Me.btnCMF5.Name = "btnCMF5"
        Me.btnCMF5.Size = New System.Drawing.Size(28, 21)
        Me.btnCMF5.TabIndex = 14
        Me.btnCMF5.Text = "..."
        Me.btnCMF5.UseVisualStyleBackColor = True
        '
        'btnCMF4
        '
        Me.btnCMF4.Location = New System.Drawing.Point(391, 160)
        Me.btnCMF4.Name = "btnCMF4"
        Me.btnCMF4.Size = New System.Drawing.Size(28, 21)
        Me.btnCMF4.TabIndex = 11
        Me.btnCMF4.Text = "..."
        Me.btnCMF4.UseVisualStyleBackColor = True
        '
        'btnCMF3
        '
        Me.btnCMF3.Location = New System.Drawing.Point(391, 134)
        Me.btnCMF3.Name = "btnCMF3"
        Me.btnCMF3.Size = New System.Drawing.Size(28, 21)
        Me.btnCMF3.TabIndex = 8
        Me.btnCMF3.Text = "..."
        Me.btnCMF3.UseVisualStyleBackColor = True
        '
        'btnCMF2
        '
        Me.btnCMF2.Location = New System.Drawing.Point(391, 108)
        Me.btnCMF2.Name = "btnCMF2"
        Me.btnCMF2.Size = New System.Drawing.Size(28, 21)
        Me.btnCMF2.TabIndex = 5
        Me.btnCMF2.Text = "..."
        Me.btnCMF2.UseVisualStyleBackColor = True
        '
        'btnCMF1
        '
        Me.btnCMF1.Location = New System.Drawing.Point(391, 82)
        Me.btnCMF1.Name = "btnCMF1"
        Me.btnCMF1.Size = New System.Drawing.Size(28, 21)
        Me.btnCMF1.TabIndex = 2
        Me.btnCMF1.Text = "..."
        Me.btnCMF1.UseVisualStyleBackColor = True
        '
        'txtCMF5
        '
        Me.txtCMF5.Location = New System.Drawing.Point(14, 187)
        Me.txtCMF5.Name = "txtCMF5"
        Me.txtCMF5.ReadOnly = True
        Me.txtCMF5.Size = New System.Drawing.Size(374, 20)
        Me.txtCMF5.TabIndex = 13
        '
        'txtCMF4
        '
        Me.txtCMF4.Location = New System.Drawing.Point(14, 161)
        Me.txtCMF4.Name = "txtCMF4"
        Me.txtCMF4.ReadOnly = True
        Me.txtCMF4.Size = New System.Drawing.Size(375, 20)
        Me.txtCMF4.TabIndex = 10
        '
        'txtCMF3
        '
        Me.txtCMF3.Location = New System.Drawing.Point(14, 135)
        Me.txtCMF3.Name = "txtCMF3"
        Me.txtCMF3.ReadOnly = True
        Me.txtCMF3.Size = New System.Drawing.Size(375, 20)
        Me.txtCMF3.TabIndex = 7
        '
        'txtCMF2
        '
        Me.txtCMF2.Location = New System.Drawing.Point(14, 109)
        Me.txtCMF2.Name = "txtCMF2"
        Me.txtCMF2.ReadOnly = True
        Me.txtCMF2.Size = New System.Drawing.Size(375, 20)
        Me.txtCMF2.TabIndex = 4
        '
        'txtCMF1
        '
        Me.txtCMF1.Location = New System.Drawing.Point(14, 83)
        Me.txtCMF1.Name = "txtCMF1"
        Me.txtCMF1.ReadOnly = True
        Me.txtCMF1.Size = New System.Drawing.Size(375, 20)
        Me.txtCMF1.TabIndex = 1
        '
        'CMLink
        '
        Me.CMLink.AutoSize = True
        Me.CMLink.Location = New System.Drawing.Point(287, 56)
        Me.CMLink.Name = "CMLink"
        Me.CMLink.Size = New System.Drawing.Size(103, 13)
        Me.CMLink.TabIndex = 16
        Me.CMLink.TabStop = True
        Me.CMLink.Text = "Menús Contextuales"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(14, 56)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(267, 13)
        Me.Label77.TabIndex = 1
        Me.Label77.Text = "Si no tiene conocimientos acerca de este tópico, visite:"
        '
        'Label76
        '
        Me.Label76.Location = New System.Drawing.Point(12, 23)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(430, 33)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "Un Menú contextual pondrá una imagen en el menú contextual que aparece al hacer cl" & _
    "ic secundario sobre un archivo por ejemplo."
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label73)
        Me.GroupBox11.Controls.Add(Me.XbtnScreenSaver)
        Me.GroupBox11.Controls.Add(Me.btnScreenSaver)
        Me.GroupBox11.Controls.Add(Me.txtScreenSaver)
        Me.GroupBox11.Controls.Add(Me.Label72)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 12)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(449, 125)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Protector de pantalla (Screensaver)"
        '
        'Label73
        '
        Me.Label73.Location = New System.Drawing.Point(14, 75)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(428, 47)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = resources.GetString("Label73.Text")
        '
        'XbtnScreenSaver
        '
        Me.XbtnScreenSaver.Location = New System.Drawing.Point(426, 45)
        Me.XbtnScreenSaver.Name = "XbtnScreenSaver"
        Me.XbtnScreenSaver.Size = New System.Drawing.Size(17, 21)
        Me.XbtnScreenSaver.TabIndex = 3
        Me.XbtnScreenSaver.Text = "X"
        Me.XbtnScreenSaver.UseVisualStyleBackColor = True
        '
        'btnScreenSaver
        '
        Me.btnScreenSaver.Location = New System.Drawing.Point(395, 45)
        Me.btnScreenSaver.Name = "btnScreenSaver"
        Me.btnScreenSaver.Size = New System.Drawing.Size(28, 21)
        Me.btnScreenSaver.TabIndex = 2
        Me.btnScreenSaver.Text = "..."
        Me.btnScreenSaver.UseVisualStyleBackColor = True
        '
        'txtScreenSaver
        '
        Me.txtScreenSaver.Location = New System.Drawing.Point(14, 46)
        Me.txtScreenSaver.Name = "txtScreenSaver"
        Me.txtScreenSaver.ReadOnly = True
        Me.txtScreenSaver.Size = New System.Drawing.Size(375, 20)
        Me.txtScreenSaver.TabIndex = 1
        '
        'Label72
        '
        Me.Label72.Location = New System.Drawing.Point(11, 24)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(412, 19)
        Me.Label72.TabIndex = 0
        Me.Label72.Text = "Con esta opción podrá integrar un protector de pantalla a su tema."
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label61)
        Me.TabPage6.Controls.Add(Me.GroupBox7)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(458, 671)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Salida"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.Location = New System.Drawing.Point(15, 17)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(437, 31)
        Me.Label61.TabIndex = 1
        Me.Label61.Text = "Acá podrá elegir el método como desea distribuir su tema, puede ser en un instalad" & _
    "or autoejecutable, en un archivo ZIP, o guardar la estructura en una carpeta."
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Panel1)
        Me.GroupBox7.Controls.Add(Me.Label64)
        Me.GroupBox7.Controls.Add(Me.Label63)
        Me.GroupBox7.Controls.Add(Me.Label62)
        Me.GroupBox7.Controls.Add(Me.outputX1)
        Me.GroupBox7.Controls.Add(Me.outputX2)
        Me.GroupBox7.Controls.Add(Me.innoRadio)
        Me.GroupBox7.Controls.Add(Me.saveButtonFolder)
        Me.GroupBox7.Controls.Add(Me.saveboxfolder)
        Me.GroupBox7.Controls.Add(Me.savebuttonZIP)
        Me.GroupBox7.Controls.Add(Me.saveboxzip)
        Me.GroupBox7.Controls.Add(Me.folderRadio)
        Me.GroupBox7.Controls.Add(Me.zipRadio)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 51)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(446, 613)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Salida"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.issiPasswordField)
        Me.Panel1.Controls.Add(Me.Label71)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.issiWelcomeHelp)
        Me.Panel1.Controls.Add(Me.issiFinishHelp)
        Me.Panel1.Controls.Add(Me.LinkLabel7)
        Me.Panel1.Controls.Add(Me.LinkLabel6)
        Me.Panel1.Controls.Add(Me.LinkLabel5)
        Me.Panel1.Controls.Add(Me.LinkLabel4)
    End Sub

End Class
