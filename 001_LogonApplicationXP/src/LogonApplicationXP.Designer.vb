<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LogonApplicationXP
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LogonApplicationXP))
        Me.Logoncredential = New System.Windows.Forms.PictureBox()
        Me.about = New System.Windows.Forms.Button()
        Me.apply = New System.Windows.Forms.Button()
        Me.restore = New System.Windows.Forms.Button()
        Me.logonFile = New System.Windows.Forms.OpenFileDialog()
        Me.PrevButton = New System.Windows.Forms.Button()
        Me.NextButton = New System.Windows.Forms.Button()
        CType(Me.Logoncredential, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Logoncredential
        '
        Me.Logoncredential.BackColor = System.Drawing.Color.Transparent
        Me.Logoncredential.ErrorImage = Nothing
        Me.Logoncredential.Image = CType(resources.GetObject("Logoncredential.Image"), System.Drawing.Image)
        Me.Logoncredential.Location = New System.Drawing.Point(22, 331)
        Me.Logoncredential.Name = "Logoncredential"
        Me.Logoncredential.Size = New System.Drawing.Size(200, 149)
        Me.Logoncredential.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Logoncredential.TabIndex = 1
        Me.Logoncredential.TabStop = False
        '
        'about
        '
        Me.about.BackColor = System.Drawing.Color.White
        Me.about.Location = New System.Drawing.Point(618, 486)
        Me.about.Name = "about"
        Me.about.Size = New System.Drawing.Size(84, 28)
        Me.about.TabIndex = 2
        Me.about.Text = "about"
        Me.about.UseVisualStyleBackColor = False
        '
        'apply
        '
        Me.apply.BackColor = System.Drawing.Color.White
        Me.apply.Location = New System.Drawing.Point(480, 486)
        Me.apply.Name = "apply"
        Me.apply.Size = New System.Drawing.Size(132, 28)
        Me.apply.TabIndex = 3
        Me.apply.Text = "apply"
        Me.apply.UseVisualStyleBackColor = False
        '
        'restore
        '
        Me.restore.BackColor = System.Drawing.Color.White
        Me.restore.Location = New System.Drawing.Point(22, 486)
        Me.restore.Name = "restore"
        Me.restore.Size = New System.Drawing.Size(200, 28)
        Me.restore.TabIndex = 4
        Me.restore.Text = "restore"
        Me.restore.UseVisualStyleBackColor = False
        '
        'logonFile
        '
        '
        'PrevButton
        '
        Me.PrevButton.BackColor = System.Drawing.Color.White
        Me.PrevButton.Enabled = False
        Me.PrevButton.Location = New System.Drawing.Point(1, 16)
        Me.PrevButton.Name = "PrevButton"
        Me.PrevButton.Size = New System.Drawing.Size(131, 25)
        Me.PrevButton.TabIndex = 5
        Me.PrevButton.Text = "<< Previous"
        Me.PrevButton.UseVisualStyleBackColor = False
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.Color.White
        Me.NextButton.Location = New System.Drawing.Point(575, 16)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(131, 25)
        Me.NextButton.TabIndex = 6
        Me.NextButton.Text = "Next >>"
        Me.NextButton.UseVisualStyleBackColor = False
        '
        'LogonApplicationXP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.WindowFrame
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(718, 535)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.PrevButton)
        Me.Controls.Add(Me.restore)
        Me.Controls.Add(Me.apply)
        Me.Controls.Add(Me.about)
        Me.Controls.Add(Me.Logoncredential)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LogonApplicationXP"
        Me.Text = "Logon to use"
        CType(Me.Logoncredential, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Logoncredential As System.Windows.Forms.PictureBox
    Friend WithEvents about As System.Windows.Forms.Button
    Friend WithEvents apply As System.Windows.Forms.Button
    Friend WithEvents restore As System.Windows.Forms.Button
    Friend WithEvents logonFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PrevButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button

End Class
