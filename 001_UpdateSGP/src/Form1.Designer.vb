<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CheckBoxACCESO = New System.Windows.Forms.CheckBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LabelDESK = New System.Windows.Forms.Label()
        Me.LabelPOR = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxREINSTALAR = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CheckBoxLOGOS = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonCERRAR = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ButtonDESCARGAR = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Enabled = False
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(12, 249)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(650, 51)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Instalar..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(11, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(657, 24)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Instalación de  SELDARA Profesional v2.9.9"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(353, 578)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(317, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "www.gymvendor.example                    SSTS.SGP- 2024"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Timer1
        '
        '
        'CheckBoxACCESO
        '
        Me.CheckBoxACCESO.AutoSize = True
        Me.CheckBoxACCESO.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxACCESO.Checked = True
        Me.CheckBoxACCESO.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxACCESO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxACCESO.Location = New System.Drawing.Point(22, 390)
        Me.CheckBoxACCESO.Name = "CheckBoxACCESO"
        Me.CheckBoxACCESO.Size = New System.Drawing.Size(269, 22)
        Me.CheckBoxACCESO.TabIndex = 6
        Me.CheckBoxACCESO.Text = "Crear acceso directo en el Escritorio"
        Me.CheckBoxACCESO.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(13, 312)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(649, 45)
        Me.ProgressBar1.TabIndex = 8
        '
        'LabelDESK
        '
        Me.LabelDESK.AutoSize = True
        Me.LabelDESK.Location = New System.Drawing.Point(763, 83)
        Me.LabelDESK.Name = "LabelDESK"
        Me.LabelDESK.Size = New System.Drawing.Size(39, 13)
        Me.LabelDESK.TabIndex = 9
        Me.LabelDESK.Text = "Label2"
        Me.LabelDESK.Visible = False
        '
        'LabelPOR
        '
        Me.LabelPOR.BackColor = System.Drawing.Color.Transparent
        Me.LabelPOR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPOR.Location = New System.Drawing.Point(12, 357)
        Me.LabelPOR.Name = "LabelPOR"
        Me.LabelPOR.Size = New System.Drawing.Size(650, 23)
        Me.LabelPOR.TabIndex = 10
        Me.LabelPOR.Text = "0%"
        Me.LabelPOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Enabled = False
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(22, 418)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(322, 22)
        Me.CheckBox1.TabIndex = 11
        Me.CheckBox1.Text = "Instalar Motor de Base de Datos (Requerido)"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(22, 446)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(268, 22)
        Me.CheckBox2.TabIndex = 12
        Me.CheckBox2.Text = "Instalar Visual C++ 2015 (Requerido)"
        Me.CheckBox2.UseVisualStyleBackColor = False
        '
        'CheckBoxREINSTALAR
        '
        Me.CheckBoxREINSTALAR.AutoSize = True
        Me.CheckBoxREINSTALAR.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxREINSTALAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxREINSTALAR.Location = New System.Drawing.Point(22, 502)
        Me.CheckBoxREINSTALAR.Name = "CheckBoxREINSTALAR"
        Me.CheckBoxREINSTALAR.Size = New System.Drawing.Size(508, 22)
        Me.CheckBoxREINSTALAR.TabIndex = 13
        Me.CheckBoxREINSTALAR.Text = "Reinstalar DB Originales (Eliminará la información de las bases de datos)"
        Me.CheckBoxREINSTALAR.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Orange
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(-4, 525)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(691, 31)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Precaución: La reinstalación de las Bases de Datos originales (eliminará toda la " &
    "información registrada en el sistema)."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'CheckBoxLOGOS
        '
        Me.CheckBoxLOGOS.AutoSize = True
        Me.CheckBoxLOGOS.BackColor = System.Drawing.Color.Transparent
        Me.CheckBoxLOGOS.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxLOGOS.Location = New System.Drawing.Point(22, 474)
        Me.CheckBoxLOGOS.Name = "CheckBoxLOGOS"
        Me.CheckBoxLOGOS.Size = New System.Drawing.Size(278, 22)
        Me.CheckBoxLOGOS.TabIndex = 18
        Me.CheckBoxLOGOS.Text = "Quitar logotipos y poner los genericos"
        Me.CheckBoxLOGOS.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(486, 361)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 20)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Instalando..."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Visible = False
        '
        'ButtonCERRAR
        '
        Me.ButtonCERRAR.BackColor = System.Drawing.Color.DimGray
        Me.ButtonCERRAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonCERRAR.FlatAppearance.BorderSize = 0
        Me.ButtonCERRAR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.ButtonCERRAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonCERRAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCERRAR.Location = New System.Drawing.Point(22, 574)
        Me.ButtonCERRAR.Name = "ButtonCERRAR"
        Me.ButtonCERRAR.Size = New System.Drawing.Size(65, 28)
        Me.ButtonCERRAR.TabIndex = 20
        Me.ButtonCERRAR.Text = "Cerrar"
        Me.ButtonCERRAR.UseVisualStyleBackColor = False
        Me.ButtonCERRAR.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gold
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(451, 390)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(211, 95)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "Se recomienda reiniciar el equipo."
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'ButtonDESCARGAR
        '
        Me.ButtonDESCARGAR.BackColor = System.Drawing.Color.White
        Me.ButtonDESCARGAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonDESCARGAR.FlatAppearance.BorderSize = 0
        Me.ButtonDESCARGAR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.ButtonDESCARGAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonDESCARGAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDESCARGAR.Location = New System.Drawing.Point(546, 160)
        Me.ButtonDESCARGAR.Name = "ButtonDESCARGAR"
        Me.ButtonDESCARGAR.Size = New System.Drawing.Size(127, 51)
        Me.ButtonDESCARGAR.TabIndex = 22
        Me.ButtonDESCARGAR.Text = "Descargar Drivers DP4500"
        Me.ButtonDESCARGAR.UseVisualStyleBackColor = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.Image = My.Resources.SGP_2023_miniatura
        Me.PictureBox4.Location = New System.Drawing.Point(12, 55)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(222, 138)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 16
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.Image = My.Resources.MILETOR_2023_mini11
        Me.PictureBox3.Location = New System.Drawing.Point(385, 55)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(288, 99)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 14
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(850, 166)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 50)
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = My.Resources.check98
        Me.PictureBox2.Location = New System.Drawing.Point(240, 55)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(69, 68)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 5
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Image = My.Resources.fondo_gris
        Me.PictureBox5.Location = New System.Drawing.Point(-21, 560)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(753, 10)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 17
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.Image = My.Resources.usar51
        Me.PictureBox6.Location = New System.Drawing.Point(502, 160)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(38, 37)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 23
        Me.PictureBox6.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(472, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 20)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "1."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 226)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 20)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "2."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(681, 607)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.ButtonDESCARGAR)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.ButtonCERRAR)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CheckBoxLOGOS)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.CheckBoxREINSTALAR)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.LabelDESK)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.CheckBoxACCESO)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.LabelPOR)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Instalador (SST)  SELDARA Profesional v2.9.9"
        Me.TopMost = True
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents CheckBoxACCESO As CheckBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents LabelDESK As Label
    Friend WithEvents LabelPOR As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBoxREINSTALAR As CheckBox
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents CheckBoxLOGOS As CheckBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ButtonCERRAR As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents ButtonDESCARGAR As Button
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
End Class
