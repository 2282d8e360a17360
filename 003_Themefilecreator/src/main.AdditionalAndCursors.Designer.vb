Partial Class main

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAdditionalAndCursors()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Me.icoBox1.ReadOnly = True
        Me.icoBox1.Size = New System.Drawing.Size(10, 20)
        Me.icoBox1.TabIndex = 1
        Me.icoBox1.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(191, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Red"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(80, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Mis Documentos"
        '
        'icobutton3
        '
        Me.icobutton3.Location = New System.Drawing.Point(172, 89)
        Me.icobutton3.Name = "icobutton3"
        Me.icobutton3.Size = New System.Drawing.Size(30, 21)
        Me.icobutton3.TabIndex = 8
        Me.icobutton3.Text = "..."
        Me.icobutton3.UseVisualStyleBackColor = True
        '
        'icobutton2
        '
        Me.icobutton2.Location = New System.Drawing.Point(92, 89)
        Me.icobutton2.Name = "icobutton2"
        Me.icobutton2.Size = New System.Drawing.Size(30, 21)
        Me.icobutton2.TabIndex = 5
        Me.icobutton2.Text = "..."
        Me.icobutton2.UseVisualStyleBackColor = True
        '
        'icobutton1
        '
        Me.icobutton1.Location = New System.Drawing.Point(13, 89)
        Me.icobutton1.Name = "icobutton1"
        Me.icobutton1.Size = New System.Drawing.Size(30, 21)
        Me.icobutton1.TabIndex = 2
        Me.icobutton1.Text = "..."
        Me.icobutton1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(422, 50)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = resources.GetString("Label10.Text")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.themeboxname)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 91)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(443, 124)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Nombre del tema"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(6, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(419, 79)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'themeboxname
        '
        Me.themeboxname.Location = New System.Drawing.Point(9, 98)
        Me.themeboxname.MaxLength = 30
        Me.themeboxname.Name = "themeboxname"
        Me.themeboxname.Size = New System.Drawing.Size(214, 20)
        Me.themeboxname.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.comboOS)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(443, 77)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sistema operativo"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(419, 28)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Seleccione el sistema operativo para el cual está dirigido el tema, de esto depen" & _
            "derá el formato de salida y la disposición de carpetas."
        '
        'comboOS
        '
        Me.comboOS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboOS.FormattingEnabled = True
        Me.comboOS.Items.AddRange(New Object() {"Windows XP/2003", "Windows Vista", "Windows 7", "Windows 8", "Windows 8.1"})
        Me.comboOS.Location = New System.Drawing.Point(9, 47)
        Me.comboOS.Name = "comboOS"
        Me.comboOS.Size = New System.Drawing.Size(214, 21)
        Me.comboOS.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.stylesX)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.msstylesBox)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 220)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(443, 101)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Archivo de estilo"
        '
        'stylesX
        '
        Me.stylesX.Location = New System.Drawing.Point(125, 73)
        Me.stylesX.Name = "stylesX"
        Me.stylesX.Size = New System.Drawing.Size(17, 21)
        Me.stylesX.TabIndex = 4
        Me.stylesX.Text = "X"
        Me.stylesX.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(9, 73)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(113, 20)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "Buscar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(419, 32)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Selecciona el archivo en donde está el estilo que fabricaste. Procura que se encu" & _
            "entre con su respectiva carpeta Shell."
        '
        'msstylesBox
        '
        Me.msstylesBox.Location = New System.Drawing.Point(9, 51)
        Me.msstylesBox.Name = "msstylesBox"
        Me.msstylesBox.ReadOnly = True
        Me.msstylesBox.Size = New System.Drawing.Size(419, 20)
        Me.msstylesBox.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.GroupBox10)
        Me.TabPage7.Controls.Add(Me.GroupBox9)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(458, 671)
        Me.TabPage7.TabIndex = 7
        Me.TabPage7.Text = "Adicionales"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.extraWallpapersX)
        Me.GroupBox10.Controls.Add(Me.extrawallpaperButton)
        Me.GroupBox10.Controls.Add(Me.extraWallpaperBox)
        Me.GroupBox10.Controls.Add(Me.Label69)
        Me.GroupBox10.Controls.Add(Me.Label68)
        Me.GroupBox10.Controls.Add(Me.RandomChk)
        Me.GroupBox10.Controls.Add(Me.dynamicChk)
        Me.GroupBox10.Controls.Add(Me.timeCmb)
        Me.GroupBox10.Controls.Add(Me.Label67)
        Me.GroupBox10.Location = New System.Drawing.Point(9, 371)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(444, 293)
        Me.GroupBox10.TabIndex = 10
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Wallpaper Extras"
        '
        'extraWallpapersX
        '
        Me.extraWallpapersX.Location = New System.Drawing.Point(418, 179)
        Me.extraWallpapersX.Name = "extraWallpapersX"
        Me.extraWallpapersX.Size = New System.Drawing.Size(17, 21)
        Me.extraWallpapersX.TabIndex = 3
        Me.extraWallpapersX.Text = "X"
        Me.extraWallpapersX.UseVisualStyleBackColor = True
        '
        'extrawallpaperButton
        '
        Me.extrawallpaperButton.Location = New System.Drawing.Point(376, 178)
        Me.extrawallpaperButton.Name = "extrawallpaperButton"
        Me.extrawallpaperButton.Size = New System.Drawing.Size(36, 22)
        Me.extrawallpaperButton.TabIndex = 2
        Me.extrawallpaperButton.Text = "..."
        Me.extrawallpaperButton.UseVisualStyleBackColor = True
        '
        'extraWallpaperBox
        '
        Me.extraWallpaperBox.Location = New System.Drawing.Point(9, 180)
        Me.extraWallpaperBox.Name = "extraWallpaperBox"
        Me.extraWallpaperBox.ReadOnly = True
        Me.extraWallpaperBox.Size = New System.Drawing.Size(361, 20)
        Me.extraWallpaperBox.TabIndex = 1
        '
        'Label69
        '
        Me.Label69.Location = New System.Drawing.Point(6, 148)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(432, 29)
        Me.Label69.TabIndex = 5
        Me.Label69.Text = "Guarde los wallpaper en una carpeta y especifique la ruta en donde los guardó (so" & _
            "lo se aceptan archivos .bmp .jpg .png .gif):"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(6, 16)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(433, 118)
        Me.Label68.TabIndex = 4
        Me.Label68.Text = resources.GetString("Label68.Text")
        '
        'RandomChk
        '
        Me.RandomChk.AutoSize = True
        Me.RandomChk.Enabled = False
        Me.RandomChk.Location = New System.Drawing.Point(9, 229)
        Me.RandomChk.Name = "RandomChk"
        Me.RandomChk.Size = New System.Drawing.Size(99, 17)
        Me.RandomChk.TabIndex = 5
        Me.RandomChk.Text = "Orden Aleatorio"
        Me.RandomChk.UseVisualStyleBackColor = True
        '
        'dynamicChk
        '
        Me.dynamicChk.AutoSize = True
        Me.dynamicChk.Checked = True
        Me.dynamicChk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.dynamicChk.Enabled = False
        Me.dynamicChk.Location = New System.Drawing.Point(9, 206)
        Me.dynamicChk.Name = "dynamicChk"
        Me.dynamicChk.Size = New System.Drawing.Size(131, 17)
        Me.dynamicChk.TabIndex = 4
        Me.dynamicChk.Text = "Wallpapers Dinámicos"
        Me.dynamicChk.UseVisualStyleBackColor = True
        '
        'timeCmb
        '
        Me.timeCmb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.timeCmb.Enabled = False
        Me.timeCmb.FormattingEnabled = True
        Me.timeCmb.Items.AddRange(New Object() {"10 Segundos", "30 Segundos", "1 Minutos", "3 Minutos", "5 Minutos", "10 Minutos", "15 Minutos", "20 Minutos", "30 Minutos", "1 Hora", "2 Horas", "3 Horas", "4 Horas", "6 Horas", "12 Horas", "1 Día"})
        Me.timeCmb.Location = New System.Drawing.Point(9, 266)
        Me.timeCmb.Name = "timeCmb"
        Me.timeCmb.Size = New System.Drawing.Size(136, 21)
        Me.timeCmb.TabIndex = 6
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Enabled = False
        Me.Label67.Location = New System.Drawing.Point(6, 249)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(153, 13)
        Me.Label67.TabIndex = 0
        Me.Label67.Text = "Intervalo de tiempo de rotación"
        '
        'GroupBox9
        '
        Me.GroupBox9.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox9.Controls.Add(Me.GroupTransparency)
        Me.GroupBox9.Controls.Add(Me.PanelColor)
        Me.GroupBox9.Controls.Add(Me.AutoColor)
        Me.GroupBox9.Controls.Add(Me.Label65)
        Me.GroupBox9.Enabled = False
        Me.GroupBox9.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(448, 362)
        Me.GroupBox9.TabIndex = 9
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Estilo Avanzado (Windows Vista y Windows Seven)"
        '
        'GroupTransparency
        '
        Me.GroupTransparency.Controls.Add(Me.Label66)
        Me.GroupTransparency.Controls.Add(Me.transEnable)
        Me.GroupTransparency.Controls.Add(Me.TransBar)
        Me.GroupTransparency.Controls.Add(Me.lblTransMore)
        Me.GroupTransparency.Controls.Add(Me.lblTransLess)
        Me.GroupTransparency.Location = New System.Drawing.Point(2, 219)
        Me.GroupTransparency.Name = "GroupTransparency"
        Me.GroupTransparency.Size = New System.Drawing.Size(441, 139)
        Me.GroupTransparency.TabIndex = 1
        Me.GroupTransparency.TabStop = False
        Me.GroupTransparency.Text = "Transparencia / Intensidad"
        '
        'Label66
        '
        Me.Label66.Location = New System.Drawing.Point(6, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(422, 31)
        Me.Label66.TabIndex = 23
        Me.Label66.Text = "Seleccione si desea que las ventanas tengan el contorno y la barra de título tran" & _
            "sparente, en caso contrario será de un color sólido."
        '
        'transEnable
        '
        Me.transEnable.AutoSize = True
        Me.transEnable.Checked = True
        Me.transEnable.CheckState = System.Windows.Forms.CheckState.Checked
        Me.transEnable.Location = New System.Drawing.Point(20, 50)
        Me.transEnable.Name = "transEnable"
        Me.transEnable.Size = New System.Drawing.Size(191, 17)
        Me.transEnable.TabIndex = 1
        Me.transEnable.Text = "Habilitar Transparencia en el estilo."
        Me.transEnable.UseVisualStyleBackColor = True
        '
        'TransBar
        '
        Me.TransBar.Location = New System.Drawing.Point(13, 88)
        Me.TransBar.Maximum = 40
        Me.TransBar.Name = "TransBar"
        Me.TransBar.Size = New System.Drawing.Size(422, 45)
        Me.TransBar.TabIndex = 2
        Me.TransBar.Value = 15
        '
        'lblTransMore
        '
        Me.lblTransMore.AutoSize = True
        Me.lblTransMore.Location = New System.Drawing.Point(17, 72)
        Me.lblTransMore.Name = "lblTransMore"
        Me.lblTransMore.Size = New System.Drawing.Size(93, 13)
        Me.lblTransMore.TabIndex = 2
        Me.lblTransMore.Text = "Más Transparente"
        '
        'lblTransLess
        '
        Me.lblTransLess.AutoSize = True
        Me.lblTransLess.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTransLess.Location = New System.Drawing.Point(329, 72)
        Me.lblTransLess.Name = "lblTransLess"
        Me.lblTransLess.Size = New System.Drawing.Size(105, 13)
        Me.lblTransLess.TabIndex = 3
        Me.lblTransLess.Text = "Menos Transparente"
        Me.lblTransLess.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelColor
        '
        Me.PanelColor.Controls.Add(Me.ColorBox0)
        Me.PanelColor.Controls.Add(Me.ColorBox1)
        Me.PanelColor.Controls.Add(Me.ColorBox2)
        Me.PanelColor.Controls.Add(Me.ColorBox15)
        Me.PanelColor.Controls.Add(Me.ColorBox3)
        Me.PanelColor.Controls.Add(Me.ColorBox14)
        Me.PanelColor.Controls.Add(Me.ColorBox4)
        Me.PanelColor.Controls.Add(Me.ColorBox13)
        Me.PanelColor.Controls.Add(Me.ColorBox5)
        Me.PanelColor.Controls.Add(Me.ColorBox12)
        Me.PanelColor.Controls.Add(Me.ColorBox6)
        Me.PanelColor.Controls.Add(Me.ColorBox11)
        Me.PanelColor.Controls.Add(Me.ColorBox7)
        Me.PanelColor.Controls.Add(Me.ColorBox10)
        Me.PanelColor.Controls.Add(Me.ColorBox8)
        Me.PanelColor.Controls.Add(Me.ColorBox9)
        Me.PanelColor.Location = New System.Drawing.Point(2, 103)
        Me.PanelColor.Name = "PanelColor"
        Me.PanelColor.Size = New System.Drawing.Size(445, 116)
        Me.PanelColor.TabIndex = 2
        '
        'ColorBox0
        '
        Me.ColorBox0.BackColor = System.Drawing.Color.CornflowerBlue
        Me.ColorBox0.Image = CType(resources.GetObject("ColorBox0.Image"), System.Drawing.Image)
        Me.ColorBox0.Location = New System.Drawing.Point(0, 2)
        Me.ColorBox0.Name = "ColorBox0"
        Me.ColorBox0.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox0.TabIndex = 6
        Me.ColorBox0.TabStop = False
        Me.ColorBox0.Tag = "Cielo"
        '
        'ColorBox1
        '
        Me.ColorBox1.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox1.Image = CType(resources.GetObject("ColorBox1.Image"), System.Drawing.Image)
        Me.ColorBox1.Location = New System.Drawing.Point(56, 2)
        Me.ColorBox1.Name = "ColorBox1"
        Me.ColorBox1.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox1.TabIndex = 7
        Me.ColorBox1.TabStop = False
        '
        'ColorBox2
        '
        Me.ColorBox2.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox2.Image = CType(resources.GetObject("ColorBox2.Image"), System.Drawing.Image)
        Me.ColorBox2.Location = New System.Drawing.Point(112, 2)
        Me.ColorBox2.Name = "ColorBox2"
        Me.ColorBox2.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox2.TabIndex = 8
        Me.ColorBox2.TabStop = False
        '
        'ColorBox15
        '
        Me.ColorBox15.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox15.Image = CType(resources.GetObject("ColorBox15.Image"), System.Drawing.Image)
        Me.ColorBox15.Location = New System.Drawing.Point(392, 58)
        Me.ColorBox15.Name = "ColorBox15"
        Me.ColorBox15.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox15.TabIndex = 21
        Me.ColorBox15.TabStop = False
        '
        'ColorBox3
        '
        Me.ColorBox3.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox3.Image = CType(resources.GetObject("ColorBox3.Image"), System.Drawing.Image)
        Me.ColorBox3.Location = New System.Drawing.Point(168, 2)
        Me.ColorBox3.Name = "ColorBox3"
        Me.ColorBox3.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox3.TabIndex = 9
        Me.ColorBox3.TabStop = False
        '
        'ColorBox14
        '
        Me.ColorBox14.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox14.Image = CType(resources.GetObject("ColorBox14.Image"), System.Drawing.Image)
        Me.ColorBox14.Location = New System.Drawing.Point(336, 58)
        Me.ColorBox14.Name = "ColorBox14"
        Me.ColorBox14.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox14.TabIndex = 20
        Me.ColorBox14.TabStop = False
        '
        'ColorBox4
        '
        Me.ColorBox4.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox4.Image = CType(resources.GetObject("ColorBox4.Image"), System.Drawing.Image)
        Me.ColorBox4.Location = New System.Drawing.Point(224, 2)
        Me.ColorBox4.Name = "ColorBox4"
        Me.ColorBox4.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox4.TabIndex = 10
        Me.ColorBox4.TabStop = False
        '
        'ColorBox13
        '
        Me.ColorBox13.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox13.Image = CType(resources.GetObject("ColorBox13.Image"), System.Drawing.Image)
        Me.ColorBox13.Location = New System.Drawing.Point(280, 58)
        Me.ColorBox13.Name = "ColorBox13"
        Me.ColorBox13.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox13.TabIndex = 19
        Me.ColorBox13.TabStop = False
        '
        'ColorBox5
        '
        Me.ColorBox5.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox5.Image = CType(resources.GetObject("ColorBox5.Image"), System.Drawing.Image)
        Me.ColorBox5.Location = New System.Drawing.Point(280, 2)
        Me.ColorBox5.Name = "ColorBox5"
        Me.ColorBox5.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox5.TabIndex = 11
        Me.ColorBox5.TabStop = False
        '
        'ColorBox12
        '
        Me.ColorBox12.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox12.Image = CType(resources.GetObject("ColorBox12.Image"), System.Drawing.Image)
        Me.ColorBox12.Location = New System.Drawing.Point(224, 58)
        Me.ColorBox12.Name = "ColorBox12"
        Me.ColorBox12.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox12.TabIndex = 18
        Me.ColorBox12.TabStop = False
        '
        'ColorBox6
        '
        Me.ColorBox6.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox6.Image = CType(resources.GetObject("ColorBox6.Image"), System.Drawing.Image)
        Me.ColorBox6.Location = New System.Drawing.Point(336, 2)
        Me.ColorBox6.Name = "ColorBox6"
        Me.ColorBox6.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox6.TabIndex = 12
        Me.ColorBox6.TabStop = False
        '
        'ColorBox11
        '
        Me.ColorBox11.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox11.Image = CType(resources.GetObject("ColorBox11.Image"), System.Drawing.Image)
        Me.ColorBox11.Location = New System.Drawing.Point(168, 58)
        Me.ColorBox11.Name = "ColorBox11"
        Me.ColorBox11.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox11.TabIndex = 17
        Me.ColorBox11.TabStop = False
        '
        'ColorBox7
        '
        Me.ColorBox7.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox7.Image = CType(resources.GetObject("ColorBox7.Image"), System.Drawing.Image)
        Me.ColorBox7.Location = New System.Drawing.Point(392, 2)
        Me.ColorBox7.Name = "ColorBox7"
        Me.ColorBox7.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox7.TabIndex = 13
        Me.ColorBox7.TabStop = False
        '
        'ColorBox10
        '
        Me.ColorBox10.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox10.Image = CType(resources.GetObject("ColorBox10.Image"), System.Drawing.Image)
        Me.ColorBox10.Location = New System.Drawing.Point(112, 58)
        Me.ColorBox10.Name = "ColorBox10"
        Me.ColorBox10.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox10.TabIndex = 16
        Me.ColorBox10.TabStop = False
        '
        'ColorBox8
        '
        Me.ColorBox8.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox8.Image = CType(resources.GetObject("ColorBox8.Image"), System.Drawing.Image)
        Me.ColorBox8.Location = New System.Drawing.Point(0, 58)
        Me.ColorBox8.Name = "ColorBox8"
        Me.ColorBox8.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox8.TabIndex = 14
        Me.ColorBox8.TabStop = False
        '
        'ColorBox9
        '
        Me.ColorBox9.BackColor = System.Drawing.Color.Transparent
        Me.ColorBox9.Image = CType(resources.GetObject("ColorBox9.Image"), System.Drawing.Image)
        Me.ColorBox9.Location = New System.Drawing.Point(56, 58)
        Me.ColorBox9.Name = "ColorBox9"
        Me.ColorBox9.Size = New System.Drawing.Size(50, 50)
        Me.ColorBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ColorBox9.TabIndex = 15
        Me.ColorBox9.TabStop = False
        '
        'AutoColor
        '
        Me.AutoColor.AutoSize = True
        Me.AutoColor.Location = New System.Drawing.Point(8, 80)
        Me.AutoColor.Name = "AutoColor"
        Me.AutoColor.Size = New System.Drawing.Size(313, 17)
        Me.AutoColor.TabIndex = 26
        Me.AutoColor.Text = "Habilitar color automático según wallpaper (Windows 8 / 8.1)"
        Me.AutoColor.UseVisualStyleBackColor = True
        Me.AutoColor.Visible = False
        '
        'Label65
        '
        Me.Label65.Location = New System.Drawing.Point(5, 27)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(410, 42)
        Me.Label65.TabIndex = 25
        Me.Label65.Text = "Seleccione el color que van a tener los contornos y la barra de título de las ven" & _
            "tanas. En Windows 8 / 8.1 se puede optar por color autómatico determinado por el" & _
            " wallpaper." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(458, 671)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Cursores"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.GroupBox5.Controls.Add(Me.CX15)
        Me.GroupBox5.Controls.Add(Me.CX14)
        Me.GroupBox5.Controls.Add(Me.CX13)
        Me.GroupBox5.Controls.Add(Me.CX12)
        Me.GroupBox5.Controls.Add(Me.CX11)
        Me.GroupBox5.Controls.Add(Me.CX9)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.CX10)
        Me.GroupBox5.Controls.Add(Me.cursorbutton15)
        Me.GroupBox5.Controls.Add(Me.cursorbutton14)
        Me.GroupBox5.Controls.Add(Me.CX7)
        Me.GroupBox5.Controls.Add(Me.CX8)
        Me.GroupBox5.Controls.Add(Me.cursorbutton13)
        Me.GroupBox5.Controls.Add(Me.cursorbutton12)
        Me.GroupBox5.Controls.Add(Me.cursorbutton11)
        Me.GroupBox5.Controls.Add(Me.cursorbutton10)
        Me.GroupBox5.Controls.Add(Me.cursorbutton9)
        Me.GroupBox5.Controls.Add(Me.cursorbutton8)
        Me.GroupBox5.Controls.Add(Me.CX6)
        Me.GroupBox5.Controls.Add(Me.cursorbutton7)
        Me.GroupBox5.Controls.Add(Me.cursorbutton6)
        Me.GroupBox5.Controls.Add(Me.CX5)
        Me.GroupBox5.Controls.Add(Me.cursorbutton5)
        Me.GroupBox5.Controls.Add(Me.CX4)
        Me.GroupBox5.Controls.Add(Me.cursorbutton4)
        Me.GroupBox5.Controls.Add(Me.CX3)
        Me.GroupBox5.Controls.Add(Me.cursorbutton3)
        Me.GroupBox5.Controls.Add(Me.CX2)
        Me.GroupBox5.Controls.Add(Me.cursorbutton2)
        Me.GroupBox5.Controls.Add(Me.CX1)
        Me.GroupBox5.Controls.Add(Me.cursorbox15)
        Me.GroupBox5.Controls.Add(Me.cursorbox14)
        Me.GroupBox5.Controls.Add(Me.cursorbox13)
        Me.GroupBox5.Controls.Add(Me.cursorbox12)
        Me.GroupBox5.Controls.Add(Me.cursorbox11)
        Me.GroupBox5.Controls.Add(Me.cursorbox10)
        Me.GroupBox5.Controls.Add(Me.cursorbox9)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.Label21)
        Me.GroupBox5.Controls.Add(Me.cursorbox8)
        Me.GroupBox5.Controls.Add(Me.cursorbox7)
        Me.GroupBox5.Controls.Add(Me.cursorbox6)
        Me.GroupBox5.Controls.Add(Me.cursorbox5)
        Me.GroupBox5.Controls.Add(Me.cursorbox4)
        Me.GroupBox5.Controls.Add(Me.cursorbox3)
        Me.GroupBox5.Controls.Add(Me.cursorbox2)
        Me.GroupBox5.Controls.Add(Me.cursorbox1)
        Me.GroupBox5.Controls.Add(Me.cursorbutton1)
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(446, 655)
        Me.GroupBox5.TabIndex = 11
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Cursores del mouse"
        '
        'CX15
        '
        Me.CX15.Location = New System.Drawing.Point(424, 612)
        Me.CX15.Name = "CX15"
        Me.CX15.Size = New System.Drawing.Size(17, 21)
        Me.CX15.TabIndex = 45
        Me.CX15.Text = "X"
        Me.CX15.UseVisualStyleBackColor = True
        '
        'CX14
        '
        Me.CX14.Location = New System.Drawing.Point(424, 570)
        Me.CX14.Name = "CX14"
        Me.CX14.Size = New System.Drawing.Size(17, 21)
        Me.CX14.TabIndex = 42
        Me.CX14.Text = "X"
        Me.CX14.UseVisualStyleBackColor = True
        '
        'CX13
        '
        Me.CX13.Location = New System.Drawing.Point(424, 528)
        Me.CX13.Name = "CX13"
        Me.CX13.Size = New System.Drawing.Size(17, 21)
        Me.CX13.TabIndex = 39
        Me.CX13.Text = "X"
        Me.CX13.UseVisualStyleBackColor = True
        '
        'CX12
        '
        Me.CX12.Location = New System.Drawing.Point(425, 489)
        Me.CX12.Name = "CX12"
        Me.CX12.Size = New System.Drawing.Size(17, 21)
        Me.CX12.TabIndex = 36
        Me.CX12.Text = "X"
        Me.CX12.UseVisualStyleBackColor = True
        '
        'CX11
        '
        Me.CX11.Location = New System.Drawing.Point(425, 449)
        Me.CX11.Name = "CX11"
        Me.CX11.Size = New System.Drawing.Size(17, 21)
        Me.CX11.TabIndex = 33
        Me.CX11.Text = "X"
        Me.CX11.UseVisualStyleBackColor = True
        '
        'CX9
        '
        Me.CX9.Location = New System.Drawing.Point(425, 371)
        Me.CX9.Name = "CX9"
        Me.CX9.Size = New System.Drawing.Size(17, 21)
        Me.CX9.TabIndex = 27
        Me.CX9.Text = "X"
        Me.CX9.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(93, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(337, 15)
        Me.Label28.TabIndex = 56
        Me.Label28.Text = "Posiciónate encima de los botones ... para ver el cursor a remplazar."
        '
        'CX10
        '
        Me.CX10.Location = New System.Drawing.Point(425, 410)
        Me.CX10.Name = "CX10"
        Me.CX10.Size = New System.Drawing.Size(17, 21)
        Me.CX10.TabIndex = 30
        Me.CX10.Text = "X"
        Me.CX10.UseVisualStyleBackColor = True
        '
        'cursorbutton15
        '
        Me.cursorbutton15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cursorbutton15.Location = New System.Drawing.Point(389, 612)
        Me.cursorbutton15.Name = "cursorbutton15"
        Me.cursorbutton15.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton15.TabIndex = 44
        Me.cursorbutton15.Text = "..."
        Me.cursorbutton15.UseVisualStyleBackColor = True
        '
        'cursorbutton14
        '
        Me.cursorbutton14.Cursor = System.Windows.Forms.Cursors.UpArrow
        Me.cursorbutton14.Location = New System.Drawing.Point(389, 571)
        Me.cursorbutton14.Name = "cursorbutton14"
        Me.cursorbutton14.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton14.TabIndex = 41
        Me.cursorbutton14.Text = "..."
        Me.cursorbutton14.UseVisualStyleBackColor = True
        '
        'CX7
        '
        Me.CX7.Location = New System.Drawing.Point(425, 293)
        Me.CX7.Name = "CX7"
        Me.CX7.Size = New System.Drawing.Size(17, 21)
        Me.CX7.TabIndex = 21
        Me.CX7.Text = "X"
        Me.CX7.UseVisualStyleBackColor = True
        '
        'CX8
        '
        Me.CX8.Location = New System.Drawing.Point(425, 332)
        Me.CX8.Name = "CX8"
        Me.CX8.Size = New System.Drawing.Size(17, 21)
        Me.CX8.TabIndex = 24
        Me.CX8.Text = "X"
        Me.CX8.UseVisualStyleBackColor = True
        '
        'cursorbutton13
        '
        Me.cursorbutton13.Cursor = System.Windows.Forms.Cursors.SizeAll
        Me.cursorbutton13.Location = New System.Drawing.Point(388, 529)
        Me.cursorbutton13.Name = "cursorbutton13"
        Me.cursorbutton13.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton13.TabIndex = 38
        Me.cursorbutton13.Text = "..."
        Me.cursorbutton13.UseVisualStyleBackColor = True
        '
        'cursorbutton12
        '
        Me.cursorbutton12.Cursor = System.Windows.Forms.Cursors.SizeNESW
        Me.cursorbutton12.Location = New System.Drawing.Point(388, 490)
        Me.cursorbutton12.Name = "cursorbutton12"
        Me.cursorbutton12.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton12.TabIndex = 35
        Me.cursorbutton12.Text = "..."
        Me.cursorbutton12.UseVisualStyleBackColor = True
        '
        'cursorbutton11
        '
        Me.cursorbutton11.Cursor = System.Windows.Forms.Cursors.SizeNWSE
        Me.cursorbutton11.Location = New System.Drawing.Point(388, 450)
        Me.cursorbutton11.Name = "cursorbutton11"
        Me.cursorbutton11.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton11.TabIndex = 32
        Me.cursorbutton11.Text = "..."
        Me.cursorbutton11.UseVisualStyleBackColor = True
        '
        'cursorbutton10
        '
        Me.cursorbutton10.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.cursorbutton10.Location = New System.Drawing.Point(389, 411)
        Me.cursorbutton10.Name = "cursorbutton10"
        Me.cursorbutton10.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton10.TabIndex = 29
        Me.cursorbutton10.Text = "..."
        Me.cursorbutton10.UseVisualStyleBackColor = True
        '
        'cursorbutton9
        '
        Me.cursorbutton9.Cursor = System.Windows.Forms.Cursors.SizeNS
        Me.cursorbutton9.Location = New System.Drawing.Point(389, 372)
        Me.cursorbutton9.Name = "cursorbutton9"
        Me.cursorbutton9.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton9.TabIndex = 26
        Me.cursorbutton9.Text = "..."
        Me.cursorbutton9.UseVisualStyleBackColor = True
        '
        'cursorbutton8
        '
        Me.cursorbutton8.Cursor = System.Windows.Forms.Cursors.No
        Me.cursorbutton8.Location = New System.Drawing.Point(389, 333)
        Me.cursorbutton8.Name = "cursorbutton8"
        Me.cursorbutton8.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton8.TabIndex = 23
        Me.cursorbutton8.Text = "..."
        Me.cursorbutton8.UseVisualStyleBackColor = True
        '
        'CX6
        '
        Me.CX6.Location = New System.Drawing.Point(424, 255)
        Me.CX6.Name = "CX6"
        Me.CX6.Size = New System.Drawing.Size(17, 21)
        Me.CX6.TabIndex = 18
        Me.CX6.Text = "X"
        Me.CX6.UseVisualStyleBackColor = True
        '
        'cursorbutton7
        '
        Me.cursorbutton7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.cursorbutton7.Location = New System.Drawing.Point(389, 294)
        Me.cursorbutton7.Name = "cursorbutton7"
        Me.cursorbutton7.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton7.TabIndex = 20
        Me.cursorbutton7.Text = "..."
        Me.cursorbutton7.UseVisualStyleBackColor = True
        '
        'cursorbutton6
        '
        Me.cursorbutton6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.cursorbutton6.Location = New System.Drawing.Point(389, 255)
        Me.cursorbutton6.Name = "cursorbutton6"
        Me.cursorbutton6.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton6.TabIndex = 17
        Me.cursorbutton6.Text = "..."
        Me.cursorbutton6.UseVisualStyleBackColor = True
        '
        'CX5
        '
        Me.CX5.Location = New System.Drawing.Point(425, 215)
        Me.CX5.Name = "CX5"
        Me.CX5.Size = New System.Drawing.Size(17, 21)
        Me.CX5.TabIndex = 15
        Me.CX5.Text = "X"
        Me.CX5.UseVisualStyleBackColor = True
        '
        'cursorbutton5
        '
        Me.cursorbutton5.Cursor = System.Windows.Forms.Cursors.Cross
        Me.cursorbutton5.Location = New System.Drawing.Point(389, 216)
        Me.cursorbutton5.Name = "cursorbutton5"
        Me.cursorbutton5.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton5.TabIndex = 14
        Me.cursorbutton5.Text = "..."
        Me.cursorbutton5.UseVisualStyleBackColor = True
        '
        'CX4
        '
        Me.CX4.Location = New System.Drawing.Point(424, 176)
        Me.CX4.Name = "CX4"
        Me.CX4.Size = New System.Drawing.Size(17, 21)
        Me.CX4.TabIndex = 12
        Me.CX4.Text = "X"
        Me.CX4.UseVisualStyleBackColor = True
        '
        'cursorbutton4
        '
        Me.cursorbutton4.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.cursorbutton4.Location = New System.Drawing.Point(388, 177)
        Me.cursorbutton4.Name = "cursorbutton4"
        Me.cursorbutton4.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton4.TabIndex = 11
        Me.cursorbutton4.Text = "..."
        Me.cursorbutton4.UseVisualStyleBackColor = True
        '
        'CX3
        '
        Me.CX3.Location = New System.Drawing.Point(424, 137)
        Me.CX3.Name = "CX3"
        Me.CX3.Size = New System.Drawing.Size(17, 21)
        Me.CX3.TabIndex = 9
        Me.CX3.Text = "X"
        Me.CX3.UseVisualStyleBackColor = True
        '
        'cursorbutton3
        '
        Me.cursorbutton3.Cursor = System.Windows.Forms.Cursors.Help
        Me.cursorbutton3.Location = New System.Drawing.Point(388, 138)
        Me.cursorbutton3.Name = "cursorbutton3"
        Me.cursorbutton3.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton3.TabIndex = 8
        Me.cursorbutton3.Text = "..."
        Me.cursorbutton3.UseVisualStyleBackColor = True
        '
        'CX2
        '
        Me.CX2.Location = New System.Drawing.Point(424, 99)
        Me.CX2.Name = "CX2"
        Me.CX2.Size = New System.Drawing.Size(17, 21)
        Me.CX2.TabIndex = 6
        Me.CX2.Text = "X"
        Me.CX2.UseVisualStyleBackColor = True
        '
        'cursorbutton2
        '
        Me.cursorbutton2.Cursor = System.Windows.Forms.Cursors.AppStarting
        Me.cursorbutton2.Location = New System.Drawing.Point(389, 98)
        Me.cursorbutton2.Name = "cursorbutton2"
        Me.cursorbutton2.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton2.TabIndex = 5
        Me.cursorbutton2.Text = "..."
        Me.cursorbutton2.UseVisualStyleBackColor = True
        '
        'CX1
        '
        Me.CX1.Location = New System.Drawing.Point(424, 60)
        Me.CX1.Name = "CX1"
        Me.CX1.Size = New System.Drawing.Size(17, 21)
        Me.CX1.TabIndex = 3
        Me.CX1.Text = "X"
        Me.CX1.UseVisualStyleBackColor = True
        '
        'cursorbox15
        '
        Me.cursorbox15.Location = New System.Drawing.Point(24, 613)
        Me.cursorbox15.Name = "cursorbox15"
        Me.cursorbox15.ReadOnly = True
        Me.cursorbox15.Size = New System.Drawing.Size(366, 20)
        Me.cursorbox15.TabIndex = 43
        '
        'cursorbox14
        '
        Me.cursorbox14.Location = New System.Drawing.Point(23, 571)
        Me.cursorbox14.Name = "cursorbox14"
        Me.cursorbox14.ReadOnly = True
        Me.cursorbox14.Size = New System.Drawing.Size(366, 20)
        Me.cursorbox14.TabIndex = 40
        '
        'cursorbox13
        '
        Me.cursorbox13.Location = New System.Drawing.Point(23, 529)
        Me.cursorbox13.Name = "cursorbox13"
        Me.cursorbox13.ReadOnly = True
        Me.cursorbox13.Size = New System.Drawing.Size(367, 20)
        Me.cursorbox13.TabIndex = 37
        '
        'cursorbox12
        '
        Me.cursorbox12.Location = New System.Drawing.Point(23, 490)
        Me.cursorbox12.Name = "cursorbox12"
        Me.cursorbox12.ReadOnly = True
        Me.cursorbox12.Size = New System.Drawing.Size(367, 20)
        Me.cursorbox12.TabIndex = 34
        '
        'cursorbox11
        '
        Me.cursorbox11.Location = New System.Drawing.Point(23, 450)
        Me.cursorbox11.Name = "cursorbox11"
        Me.cursorbox11.ReadOnly = True
        Me.cursorbox11.Size = New System.Drawing.Size(366, 20)
        Me.cursorbox11.TabIndex = 31
        '
        'cursorbox10
        '
        Me.cursorbox10.Location = New System.Drawing.Point(23, 411)
        Me.cursorbox10.Name = "cursorbox10"
        Me.cursorbox10.ReadOnly = True
        Me.cursorbox10.Size = New System.Drawing.Size(367, 20)
        Me.cursorbox10.TabIndex = 28
        '
        'cursorbox9
        '
        Me.cursorbox9.Location = New System.Drawing.Point(23, 372)
        Me.cursorbox9.Name = "cursorbox9"
        Me.cursorbox9.ReadOnly = True
        Me.cursorbox9.Size = New System.Drawing.Size(367, 20)
        Me.cursorbox9.TabIndex = 25
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(21, 594)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(107, 13)
        Me.Label27.TabIndex = 27
        Me.Label27.Text = "Selección de Vinculo"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(21, 552)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(107, 13)
        Me.Label26.TabIndex = 26
        Me.Label26.Text = "Selección Alternativa"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(21, 513)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(37, 13)
        Me.Label25.TabIndex = 25
        Me.Label25.Text = "Mover"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(20, 473)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(90, 13)
        Me.Label24.TabIndex = 24
        Me.Label24.Text = "Ajuste Diagonal 2"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 434)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(90, 13)
        Me.Label23.TabIndex = 23
        Me.Label23.Text = "Ajuste Diagonal 1"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(21, 395)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(86, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Ajuste Horizontal"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(21, 356)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(74, 13)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "Ajuste Vertical"
        '
        'cursorbox8
        '
        Me.cursorbox8.Location = New System.Drawing.Point(23, 333)
        Me.cursorbox8.Name = "cursorbox8"
        Me.cursorbox8.ReadOnly = True
        Me.cursorbox8.Size = New System.Drawing.Size(367, 20)
        Me.cursorbox8.TabIndex = 22
        '
        'cursorbox7
        '
        Me.cursorbox7.Location = New System.Drawing.Point(23, 294)
        Me.cursorbox7.Name = "cursorbox7"
        Me.cursorbox7.ReadOnly = True
        Me.cursorbox7.Size = New System.Drawing.Size(367, 20)
        Me.cursorbox7.TabIndex = 19
        '
        'cursorbox6
        '
        Me.cursorbox6.Location = New System.Drawing.Point(24, 255)
        Me.cursorbox6.Name = "cursorbox6"
        Me.cursorbox6.ReadOnly = True
        Me.cursorbox6.Size = New System.Drawing.Size(366, 20)
        Me.cursorbox6.TabIndex = 16
        '
        'cursorbox5
        '
        Me.cursorbox5.Location = New System.Drawing.Point(23, 216)
        Me.cursorbox5.Name = "cursorbox5"
        Me.cursorbox5.ReadOnly = True
        Me.cursorbox5.Size = New System.Drawing.Size(367, 20)
        Me.cursorbox5.TabIndex = 13
        '
        'cursorbox4
        '
        Me.cursorbox4.Location = New System.Drawing.Point(24, 177)
        Me.cursorbox4.Name = "cursorbox4"
        Me.cursorbox4.ReadOnly = True
        Me.cursorbox4.Size = New System.Drawing.Size(365, 20)
        Me.cursorbox4.TabIndex = 10
        '
        'cursorbox3
        '
        Me.cursorbox3.Location = New System.Drawing.Point(24, 138)
        Me.cursorbox3.Name = "cursorbox3"
        Me.cursorbox3.ReadOnly = True
        Me.cursorbox3.Size = New System.Drawing.Size(365, 20)
        Me.cursorbox3.TabIndex = 7
        '
        'cursorbox2
        '
        Me.cursorbox2.Location = New System.Drawing.Point(24, 99)
        Me.cursorbox2.Name = "cursorbox2"
        Me.cursorbox2.ReadOnly = True
        Me.cursorbox2.Size = New System.Drawing.Size(366, 20)
        Me.cursorbox2.TabIndex = 4
        '
        'cursorbox1
        '
        Me.cursorbox1.Location = New System.Drawing.Point(24, 60)
        Me.cursorbox1.Name = "cursorbox1"
        Me.cursorbox1.ReadOnly = True
        Me.cursorbox1.Size = New System.Drawing.Size(365, 20)
        Me.cursorbox1.TabIndex = 1
        '
        'cursorbutton1
        '
        Me.cursorbutton1.Location = New System.Drawing.Point(389, 60)
        Me.cursorbutton1.Name = "cursorbutton1"
        Me.cursorbutton1.Size = New System.Drawing.Size(30, 21)
        Me.cursorbutton1.TabIndex = 2
        Me.cursorbutton1.Text = "..."
        Me.cursorbutton1.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(20, 317)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "No Disponible"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(21, 278)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(213, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Escritura a mano (este es el cursor del lapiz)"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(21, 239)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(91, 13)
        Me.Label18.TabIndex = 9
        Me.Label18.Text = "Selector de Texto"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(21, 200)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(126, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Selección con Prescisión"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(21, 161)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Ocupado"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(21, 83)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(151, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Trabajando en Segundo plano"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 122)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 13)
        Me.Label14.TabIndex = 5
        Me.Label14.Text = "Selección de Ayuda"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Selección Normal"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.SoundPanel)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(458, 671)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Sonidos"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'SoundPanel
        '
        Me.SoundPanel.AutoScroll = True
        Me.SoundPanel.Controls.Add(Me.SX18)
        Me.SoundPanel.Controls.Add(Me.soundButton18)
        Me.SoundPanel.Controls.Add(Me.soundbox18)
        Me.SoundPanel.Controls.Add(Me.Label92)
        Me.SoundPanel.Controls.Add(Me.SX17)
        Me.SoundPanel.Controls.Add(Me.Label12)
        Me.SoundPanel.Controls.Add(Me.SX16)
        Me.SoundPanel.Controls.Add(Me.Label29)
        Me.SoundPanel.Controls.Add(Me.SX15)
        Me.SoundPanel.Controls.Add(Me.Label30)
        Me.SoundPanel.Controls.Add(Me.SX14)
        Me.SoundPanel.Controls.Add(Me.Label31)
    End Sub

End Class
