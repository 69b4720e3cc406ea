<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class descargarDP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(descargarDP))
        Me.ProgressBarDOWNLOAD = New System.Windows.Forms.ProgressBar()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.LabelPROGRESO = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.LabelDESCARGA = New System.Windows.Forms.Label()
        Me.LabelDESCOMPRIMIDO = New System.Windows.Forms.Label()
        Me.LabelDRIVER1 = New System.Windows.Forms.Label()
        Me.LabelDRIVER2 = New System.Windows.Forms.Label()
        Me.PictureBoxDRIVER2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDRIVER1 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDESCOMPRIMIDO = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDESCARGA = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PictureBoxDRIVER2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDRIVER1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDESCOMPRIMIDO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDESCARGA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBarDOWNLOAD
        '
        Me.ProgressBarDOWNLOAD.Location = New System.Drawing.Point(12, 12)
        Me.ProgressBarDOWNLOAD.Name = "ProgressBarDOWNLOAD"
        Me.ProgressBarDOWNLOAD.Size = New System.Drawing.Size(360, 42)
        Me.ProgressBarDOWNLOAD.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarDOWNLOAD.TabIndex = 0
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(12, 98)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(200, 51)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "Descargar Drivers DP4500"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'LabelPROGRESO
        '
        Me.LabelPROGRESO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPROGRESO.Location = New System.Drawing.Point(12, 57)
        Me.LabelPROGRESO.Name = "LabelPROGRESO"
        Me.LabelPROGRESO.Size = New System.Drawing.Size(360, 23)
        Me.LabelPROGRESO.TabIndex = 24
        Me.LabelPROGRESO.Text = "0%"
        Me.LabelPROGRESO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 179)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(200, 51)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "Instalar DRIVER 1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(12, 264)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(200, 51)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "Instalar DRIVER 2"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'LabelDESCARGA
        '
        Me.LabelDESCARGA.AutoSize = True
        Me.LabelDESCARGA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDESCARGA.Location = New System.Drawing.Point(253, 98)
        Me.LabelDESCARGA.Name = "LabelDESCARGA"
        Me.LabelDESCARGA.Size = New System.Drawing.Size(84, 16)
        Me.LabelDESCARGA.TabIndex = 28
        Me.LabelDESCARGA.Text = "Descargado"
        Me.LabelDESCARGA.Visible = False
        '
        'LabelDESCOMPRIMIDO
        '
        Me.LabelDESCOMPRIMIDO.AutoSize = True
        Me.LabelDESCOMPRIMIDO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDESCOMPRIMIDO.Location = New System.Drawing.Point(253, 128)
        Me.LabelDESCOMPRIMIDO.Name = "LabelDESCOMPRIMIDO"
        Me.LabelDESCOMPRIMIDO.Size = New System.Drawing.Size(104, 16)
        Me.LabelDESCOMPRIMIDO.TabIndex = 30
        Me.LabelDESCOMPRIMIDO.Text = "Descomprimido"
        Me.LabelDESCOMPRIMIDO.Visible = False
        '
        'LabelDRIVER1
        '
        Me.LabelDRIVER1.AutoSize = True
        Me.LabelDRIVER1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDRIVER1.Location = New System.Drawing.Point(253, 179)
        Me.LabelDRIVER1.Name = "LabelDRIVER1"
        Me.LabelDRIVER1.Size = New System.Drawing.Size(112, 16)
        Me.LabelDRIVER1.TabIndex = 32
        Me.LabelDRIVER1.Text = "Driver 1 Instalado"
        Me.LabelDRIVER1.Visible = False
        '
        'LabelDRIVER2
        '
        Me.LabelDRIVER2.AutoSize = True
        Me.LabelDRIVER2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDRIVER2.Location = New System.Drawing.Point(253, 264)
        Me.LabelDRIVER2.Name = "LabelDRIVER2"
        Me.LabelDRIVER2.Size = New System.Drawing.Size(112, 16)
        Me.LabelDRIVER2.TabIndex = 34
        Me.LabelDRIVER2.Text = "Driver 2 Instalado"
        Me.LabelDRIVER2.Visible = False
        '
        'PictureBoxDRIVER2
        '
        Me.PictureBoxDRIVER2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDRIVER2.Image = Global.UpdateSGP.My.Resources.Resources.check98
        Me.PictureBoxDRIVER2.Location = New System.Drawing.Point(229, 264)
        Me.PictureBoxDRIVER2.Name = "PictureBoxDRIVER2"
        Me.PictureBoxDRIVER2.Size = New System.Drawing.Size(18, 21)
        Me.PictureBoxDRIVER2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDRIVER2.TabIndex = 33
        Me.PictureBoxDRIVER2.TabStop = False
        Me.PictureBoxDRIVER2.Visible = False
        '
        'PictureBoxDRIVER1
        '
        Me.PictureBoxDRIVER1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDRIVER1.Image = Global.UpdateSGP.My.Resources.Resources.check98
        Me.PictureBoxDRIVER1.Location = New System.Drawing.Point(229, 179)
        Me.PictureBoxDRIVER1.Name = "PictureBoxDRIVER1"
        Me.PictureBoxDRIVER1.Size = New System.Drawing.Size(18, 21)
        Me.PictureBoxDRIVER1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDRIVER1.TabIndex = 31
        Me.PictureBoxDRIVER1.TabStop = False
        Me.PictureBoxDRIVER1.Visible = False
        '
        'PictureBoxDESCOMPRIMIDO
        '
        Me.PictureBoxDESCOMPRIMIDO.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDESCOMPRIMIDO.Image = Global.UpdateSGP.My.Resources.Resources.check98
        Me.PictureBoxDESCOMPRIMIDO.Location = New System.Drawing.Point(229, 128)
        Me.PictureBoxDESCOMPRIMIDO.Name = "PictureBoxDESCOMPRIMIDO"
        Me.PictureBoxDESCOMPRIMIDO.Size = New System.Drawing.Size(18, 21)
        Me.PictureBoxDESCOMPRIMIDO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDESCOMPRIMIDO.TabIndex = 29
        Me.PictureBoxDESCOMPRIMIDO.TabStop = False
        Me.PictureBoxDESCOMPRIMIDO.Visible = False
        '
        'PictureBoxDESCARGA
        '
        Me.PictureBoxDESCARGA.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxDESCARGA.Image = Global.UpdateSGP.My.Resources.Resources.check98
        Me.PictureBoxDESCARGA.Location = New System.Drawing.Point(229, 98)
        Me.PictureBoxDESCARGA.Name = "PictureBoxDESCARGA"
        Me.PictureBoxDESCARGA.Size = New System.Drawing.Size(18, 21)
        Me.PictureBoxDESCARGA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxDESCARGA.TabIndex = 27
        Me.PictureBoxDESCARGA.TabStop = False
        Me.PictureBoxDESCARGA.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 20)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "1."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 156)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 20)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "2."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 241)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 20)
        Me.Label2.TabIndex = 37
        Me.Label2.Text = "3."
        '
        'descargarDP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(387, 340)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelDRIVER2)
        Me.Controls.Add(Me.PictureBoxDRIVER2)
        Me.Controls.Add(Me.LabelDRIVER1)
        Me.Controls.Add(Me.PictureBoxDRIVER1)
        Me.Controls.Add(Me.LabelDESCOMPRIMIDO)
        Me.Controls.Add(Me.PictureBoxDESCOMPRIMIDO)
        Me.Controls.Add(Me.LabelDESCARGA)
        Me.Controls.Add(Me.PictureBoxDESCARGA)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LabelPROGRESO)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ProgressBarDOWNLOAD)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "descargarDP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Descarga de Drivers lector de Huellas"
        CType(Me.PictureBoxDRIVER2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDRIVER1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDESCOMPRIMIDO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDESCARGA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ProgressBarDOWNLOAD As ProgressBar
    Friend WithEvents Button3 As Button
    Friend WithEvents LabelPROGRESO As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBoxDESCARGA As PictureBox
    Friend WithEvents LabelDESCARGA As Label
    Friend WithEvents LabelDESCOMPRIMIDO As Label
    Friend WithEvents PictureBoxDESCOMPRIMIDO As PictureBox
    Friend WithEvents LabelDRIVER1 As Label
    Friend WithEvents PictureBoxDRIVER1 As PictureBox
    Friend WithEvents LabelDRIVER2 As Label
    Friend WithEvents PictureBoxDRIVER2 As PictureBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
