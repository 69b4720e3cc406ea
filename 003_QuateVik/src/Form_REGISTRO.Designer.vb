<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form_REGISTRO
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LabelTIPO = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_RELOJ = New System.Windows.Forms.TextBox()
        Me.TextBox_RELOJ2 = New System.Windows.Forms.TextBox()
        Me.TextBox_RELOJm = New System.Windows.Forms.TextBox()
        Me.TextBox_RELOJm2 = New System.Windows.Forms.TextBox()
        Me.TextBox_RELOJs = New System.Windows.Forms.TextBox()
        Me.TextBox_RELOJs2 = New System.Windows.Forms.TextBox()
        Me.TextBox_POINTS = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBoxLOGO2 = New System.Windows.Forms.PictureBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBoxBOX = New System.Windows.Forms.TextBox()
        Me.LabelMIN1 = New System.Windows.Forms.Label()
        Me.TextBoxT_MIN = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBoxT_SEG1 = New System.Windows.Forms.TextBox()
        Me.TextBoxT_SEG2 = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.MonthCalendarNEW = New Pabo.Calendar.MonthCalendar()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelUPD = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewVISITAS = New System.Windows.Forms.DataGridView()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.PictureBox_ENCABEZADO = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_ACTIVADO = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_RELOJ = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_SEGUNDOS = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLOGO2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridViewVISITAS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_ENCABEZADO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 126)
        Me.TextBox1.MaxLength = 10
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(190, 44)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(180, 80)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DarkOrange
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(452, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 36)
        Me.Button2.TabIndex = 2
        Me.Button2.TabStop = False
        Me.Button2.Text = "BOXEO"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DimGray
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(452, 54)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 30)
        Me.Button1.TabIndex = 3
        Me.Button1.TabStop = False
        Me.Button1.Text = "Sonido vencido"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gold
        Me.Label19.Location = New System.Drawing.Point(12, 98)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(570, 24)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = " Ingrese su número de Socio"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(212, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 20)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "BIENVENIDO(A)"
        Me.Label2.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(212, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(180, 24)
        Me.Label6.TabIndex = 6
        '
        'LabelTIPO
        '
        Me.LabelTIPO.BackColor = System.Drawing.Color.Transparent
        Me.LabelTIPO.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTIPO.ForeColor = System.Drawing.Color.Gainsboro
        Me.LabelTIPO.Location = New System.Drawing.Point(400, 136)
        Me.LabelTIPO.Name = "LabelTIPO"
        Me.LabelTIPO.Size = New System.Drawing.Size(182, 24)
        Me.LabelTIPO.TabIndex = 7
        Me.LabelTIPO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(570, 32)
        Me.Label4.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(12, 214)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(570, 32)
        Me.Label5.TabIndex = 9
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox6.Location = New System.Drawing.Point(594, 12)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(261, 211)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        Me.PictureBox6.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.DimGray
        Me.PictureBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox3.Location = New System.Drawing.Point(594, 12)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(261, 211)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 11
        Me.PictureBox3.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Orange
        Me.Label3.Location = New System.Drawing.Point(594, 226)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(261, 22)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Socio sin fotografía"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'TextBox_RELOJ
        '
        Me.TextBox_RELOJ.BackColor = System.Drawing.Color.Black
        Me.TextBox_RELOJ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_RELOJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RELOJ.Font = New System.Drawing.Font("DS-Digital", 60!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_RELOJ.ForeColor = System.Drawing.Color.Red
        Me.TextBox_RELOJ.Location = New System.Drawing.Point(12, 280)
        Me.TextBox_RELOJ.Name = "TextBox_RELOJ"
        Me.TextBox_RELOJ.ReadOnly = True
        Me.TextBox_RELOJ.Size = New System.Drawing.Size(56, 96)
        Me.TextBox_RELOJ.TabIndex = 13
        Me.TextBox_RELOJ.TabStop = False
        Me.TextBox_RELOJ.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_RELOJ.Visible = False
        '
        'TextBox_RELOJ2
        '
        Me.TextBox_RELOJ2.BackColor = System.Drawing.Color.Black
        Me.TextBox_RELOJ2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_RELOJ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RELOJ2.Font = New System.Drawing.Font("DS-Digital", 60!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_RELOJ2.ForeColor = System.Drawing.Color.Red
        Me.TextBox_RELOJ2.Location = New System.Drawing.Point(68, 280)
        Me.TextBox_RELOJ2.Name = "TextBox_RELOJ2"
        Me.TextBox_RELOJ2.ReadOnly = True
        Me.TextBox_RELOJ2.Size = New System.Drawing.Size(80, 96)
        Me.TextBox_RELOJ2.TabIndex = 14
        Me.TextBox_RELOJ2.TabStop = False
        Me.TextBox_RELOJ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_RELOJ2.Visible = False
        '
        'TextBox_RELOJm
        '
        Me.TextBox_RELOJm.BackColor = System.Drawing.Color.Black
        Me.TextBox_RELOJm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_RELOJm.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RELOJm.Font = New System.Drawing.Font("DS-Digital", 60!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_RELOJm.ForeColor = System.Drawing.Color.Red
        Me.TextBox_RELOJm.Location = New System.Drawing.Point(148, 280)
        Me.TextBox_RELOJm.Name = "TextBox_RELOJm"
        Me.TextBox_RELOJm.ReadOnly = True
        Me.TextBox_RELOJm.Size = New System.Drawing.Size(56, 96)
        Me.TextBox_RELOJm.TabIndex = 15
        Me.TextBox_RELOJm.TabStop = False
        Me.TextBox_RELOJm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_RELOJm.Visible = False
        '
        'TextBox_RELOJm2
        '
        Me.TextBox_RELOJm2.BackColor = System.Drawing.Color.Black
        Me.TextBox_RELOJm2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_RELOJm2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RELOJm2.Font = New System.Drawing.Font("DS-Digital", 60!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_RELOJm2.ForeColor = System.Drawing.Color.Red
        Me.TextBox_RELOJm2.Location = New System.Drawing.Point(204, 280)
        Me.TextBox_RELOJm2.Name = "TextBox_RELOJm2"
        Me.TextBox_RELOJm2.ReadOnly = True
        Me.TextBox_RELOJm2.Size = New System.Drawing.Size(80, 96)
        Me.TextBox_RELOJm2.TabIndex = 16
        Me.TextBox_RELOJm2.TabStop = False
        Me.TextBox_RELOJm2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_RELOJm2.Visible = False
        '
        'TextBox_RELOJs
        '
        Me.TextBox_RELOJs.BackColor = System.Drawing.Color.Black
        Me.TextBox_RELOJs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_RELOJs.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RELOJs.Font = New System.Drawing.Font("DS-Digital", 60!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_RELOJs.ForeColor = System.Drawing.Color.Red
        Me.TextBox_RELOJs.Location = New System.Drawing.Point(284, 280)
        Me.TextBox_RELOJs.Name = "TextBox_RELOJs"
        Me.TextBox_RELOJs.ReadOnly = True
        Me.TextBox_RELOJs.Size = New System.Drawing.Size(56, 96)
        Me.TextBox_RELOJs.TabIndex = 17
        Me.TextBox_RELOJs.TabStop = False
        Me.TextBox_RELOJs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_RELOJs.Visible = False
        '
        'TextBox_RELOJs2
        '
        Me.TextBox_RELOJs2.BackColor = System.Drawing.Color.Black
        Me.TextBox_RELOJs2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_RELOJs2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_RELOJs2.Font = New System.Drawing.Font("DS-Digital", 60!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_RELOJs2.ForeColor = System.Drawing.Color.Red
        Me.TextBox_RELOJs2.Location = New System.Drawing.Point(340, 280)
        Me.TextBox_RELOJs2.Name = "TextBox_RELOJs2"
        Me.TextBox_RELOJs2.ReadOnly = True
        Me.TextBox_RELOJs2.Size = New System.Drawing.Size(56, 96)
        Me.TextBox_RELOJs2.TabIndex = 18
        Me.TextBox_RELOJs2.TabStop = False
        Me.TextBox_RELOJs2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_RELOJs2.Visible = False
        '
        'TextBox_POINTS
        '
        Me.TextBox_POINTS.BackColor = System.Drawing.Color.Black
        Me.TextBox_POINTS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_POINTS.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox_POINTS.Font = New System.Drawing.Font("DS-Digital", 60!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_POINTS.ForeColor = System.Drawing.Color.Red
        Me.TextBox_POINTS.Location = New System.Drawing.Point(396, 280)
        Me.TextBox_POINTS.Name = "TextBox_POINTS"
        Me.TextBox_POINTS.ReadOnly = True
        Me.TextBox_POINTS.Size = New System.Drawing.Size(30, 96)
        Me.TextBox_POINTS.TabIndex = 19
        Me.TextBox_POINTS.TabStop = False
        Me.TextBox_POINTS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_POINTS.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ComboBox1)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.TextBoxT_SEG2)
        Me.Panel1.Controls.Add(Me.TextBoxT_SEG1)
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.TextBoxT_MIN)
        Me.Panel1.Controls.Add(Me.LabelMIN1)
        Me.Panel1.Controls.Add(Me.TextBoxBOX)
        Me.Panel1.Controls.Add(Me.TextBox4)
        Me.Panel1.Controls.Add(Me.PictureBoxLOGO2)
        Me.Panel1.Location = New System.Drawing.Point(12, 254)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 200)
        Me.Panel1.TabIndex = 20
        Me.Panel1.Visible = False
        '
        'PictureBoxLOGO2
        '
        Me.PictureBoxLOGO2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBoxLOGO2.Location = New System.Drawing.Point(8, 8)
        Me.PictureBoxLOGO2.Name = "PictureBoxLOGO2"
        Me.PictureBoxLOGO2.Size = New System.Drawing.Size(150, 110)
        Me.PictureBoxLOGO2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBoxLOGO2.TabIndex = 0
        Me.PictureBoxLOGO2.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.Black
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox4.Font = New System.Drawing.Font("DS-Digital", 32!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(8, 126)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(150, 60)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "R-"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxBOX
        '
        Me.TextBoxBOX.BackColor = System.Drawing.Color.Blue
        Me.TextBoxBOX.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxBOX.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxBOX.Font = New System.Drawing.Font("DS-Digital", 20!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxBOX.ForeColor = System.Drawing.Color.White
        Me.TextBoxBOX.Location = New System.Drawing.Point(168, 8)
        Me.TextBoxBOX.Name = "TextBoxBOX"
        Me.TextBoxBOX.ReadOnly = True
        Me.TextBoxBOX.Size = New System.Drawing.Size(392, 40)
        Me.TextBoxBOX.TabIndex = 2
        Me.TextBoxBOX.TabStop = False
        Me.TextBoxBOX.Text = "---"
        Me.TextBoxBOX.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelMIN1
        '
        Me.LabelMIN1.BackColor = System.Drawing.Color.Transparent
        Me.LabelMIN1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMIN1.ForeColor = System.Drawing.Color.Gainsboro
        Me.LabelMIN1.Location = New System.Drawing.Point(168, 52)
        Me.LabelMIN1.Name = "LabelMIN1"
        Me.LabelMIN1.Size = New System.Drawing.Size(100, 16)
        Me.LabelMIN1.TabIndex = 3
        Me.LabelMIN1.Text = "TIEMPO"
        '
        'TextBoxT_MIN
        '
        Me.TextBoxT_MIN.BackColor = System.Drawing.Color.Black
        Me.TextBoxT_MIN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxT_MIN.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxT_MIN.Font = New System.Drawing.Font("DS-Digital", 48!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxT_MIN.ForeColor = System.Drawing.Color.Lime
        Me.TextBoxT_MIN.Location = New System.Drawing.Point(198, 70)
        Me.TextBoxT_MIN.Name = "TextBoxT_MIN"
        Me.TextBoxT_MIN.ReadOnly = True
        Me.TextBoxT_MIN.Size = New System.Drawing.Size(56, 80)
        Me.TextBoxT_MIN.TabIndex = 4
        Me.TextBoxT_MIN.TabStop = False
        Me.TextBoxT_MIN.Text = "3"
        Me.TextBoxT_MIN.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.Black
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox3.Font = New System.Drawing.Font("DS-Digital", 48!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Lime
        Me.TextBox3.Location = New System.Drawing.Point(254, 70)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(30, 80)
        Me.TextBox3.TabIndex = 5
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = ":"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxT_SEG1
        '
        Me.TextBoxT_SEG1.BackColor = System.Drawing.Color.Black
        Me.TextBoxT_SEG1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxT_SEG1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxT_SEG1.Font = New System.Drawing.Font("DS-Digital", 48!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxT_SEG1.ForeColor = System.Drawing.Color.Lime
        Me.TextBoxT_SEG1.Location = New System.Drawing.Point(284, 70)
        Me.TextBoxT_SEG1.Name = "TextBoxT_SEG1"
        Me.TextBoxT_SEG1.ReadOnly = True
        Me.TextBoxT_SEG1.Size = New System.Drawing.Size(56, 80)
        Me.TextBoxT_SEG1.TabIndex = 6
        Me.TextBoxT_SEG1.TabStop = False
        Me.TextBoxT_SEG1.Text = "0"
        Me.TextBoxT_SEG1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxT_SEG2
        '
        Me.TextBoxT_SEG2.BackColor = System.Drawing.Color.Black
        Me.TextBoxT_SEG2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBoxT_SEG2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBoxT_SEG2.Font = New System.Drawing.Font("DS-Digital", 48!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxT_SEG2.ForeColor = System.Drawing.Color.Lime
        Me.TextBoxT_SEG2.Location = New System.Drawing.Point(340, 70)
        Me.TextBoxT_SEG2.Name = "TextBoxT_SEG2"
        Me.TextBoxT_SEG2.ReadOnly = True
        Me.TextBoxT_SEG2.Size = New System.Drawing.Size(56, 80)
        Me.TextBoxT_SEG2.TabIndex = 7
        Me.TextBoxT_SEG2.TabStop = False
        Me.TextBoxT_SEG2.Text = "0"
        Me.TextBoxT_SEG2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.ForestGreen
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(428, 56)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(132, 40)
        Me.Button3.TabIndex = 8
        Me.Button3.TabStop = False
        Me.Button3.Text = "Iniciar"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.DarkOrange
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.Enabled = False
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(428, 102)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(132, 40)
        Me.Button4.TabIndex = 9
        Me.Button4.TabStop = False
        Me.Button4.Text = "Pausar"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.SteelBlue
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(428, 148)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(132, 40)
        Me.Button5.TabIndex = 10
        Me.Button5.TabStop = False
        Me.Button5.Text = "Reiniciar"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(168, 160)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(250, 21)
        Me.ComboBox1.TabIndex = 11
        Me.ComboBox1.TabStop = False
        Me.ComboBox1.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label14.Location = New System.Drawing.Point(12, 462)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(570, 22)
        Me.Label14.TabIndex = 21
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Orange
        Me.Label15.Location = New System.Drawing.Point(12, 486)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(570, 22)
        Me.Label15.TabIndex = 22
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(12, 510)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(280, 22)
        Me.Label16.TabIndex = 23
        Me.Label16.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label10.Location = New System.Drawing.Point(302, 510)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(280, 22)
        Me.Label10.TabIndex = 24
        Me.Label10.Visible = False
        '
        'MonthCalendarNEW
        '
        Me.MonthCalendarNEW.Culture = New System.Globalization.CultureInfo("es-MX")
        Me.MonthCalendarNEW.Header.BackColor1 = System.Drawing.Color.SteelBlue
        Me.MonthCalendarNEW.Location = New System.Drawing.Point(594, 370)
        Me.MonthCalendarNEW.Name = "MonthCalendarNEW"
        Me.MonthCalendarNEW.ShowFooter = False
        Me.MonthCalendarNEW.Size = New System.Drawing.Size(261, 168)
        Me.MonthCalendarNEW.TabIndex = 25
        Me.MonthCalendarNEW.TabStop = False
        Me.MonthCalendarNEW.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(594, 254)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(50, 20)
        Me.TextBox2.TabIndex = 26
        Me.TextBox2.TabStop = False
        Me.TextBox2.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(594, 278)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 27
        Me.Label18.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(594, 294)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(594, 310)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Visible = False
        '
        'LabelUPD
        '
        Me.LabelUPD.BackColor = System.Drawing.Color.Transparent
        Me.LabelUPD.ForeColor = System.Drawing.Color.White
        Me.LabelUPD.Location = New System.Drawing.Point(594, 326)
        Me.LabelUPD.Name = "LabelUPD"
        Me.LabelUPD.Size = New System.Drawing.Size(50, 13)
        Me.LabelUPD.TabIndex = 30
        Me.LabelUPD.Text = "0"
        Me.LabelUPD.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(594, 254)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(120, 60)
        Me.DataGridView1.TabIndex = 31
        Me.DataGridView1.TabStop = False
        Me.DataGridView1.Visible = False
        '
        'DataGridViewVISITAS
        '
        Me.DataGridViewVISITAS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewVISITAS.Location = New System.Drawing.Point(720, 254)
        Me.DataGridViewVISITAS.Name = "DataGridViewVISITAS"
        Me.DataGridViewVISITAS.Size = New System.Drawing.Size(120, 60)
        Me.DataGridViewVISITAS.TabIndex = 32
        Me.DataGridViewVISITAS.TabStop = False
        Me.DataGridViewVISITAS.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() {"  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  ", "  "})
        Me.ListBox1.Location = New System.Drawing.Point(594, 320)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(240, 30)
        Me.ListBox1.TabIndex = 33
        Me.ListBox1.TabStop = False
        Me.ListBox1.Visible = False
        '
        'PictureBox_ENCABEZADO
        '
        Me.PictureBox_ENCABEZADO.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox_ENCABEZADO.Location = New System.Drawing.Point(650, 254)
        Me.PictureBox_ENCABEZADO.Name = "PictureBox_ENCABEZADO"
        Me.PictureBox_ENCABEZADO.Size = New System.Drawing.Size(120, 24)
        Me.PictureBox_ENCABEZADO.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_ENCABEZADO.TabIndex = 34
        Me.PictureBox_ENCABEZADO.TabStop = False
        Me.PictureBox_ENCABEZADO.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(650, 280)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 35
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.Location = New System.Drawing.Point(680, 280)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabIndex = 36
        Me.PictureBox5.TabStop = False
        Me.PictureBox5.Visible = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(710, 280)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 37
        Me.Label12.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 15000
        '
        'Timer_ACTIVADO
        '
        Me.Timer_ACTIVADO.Interval = 550
        '
        'Timer_RELOJ
        '
        Me.Timer_RELOJ.Interval = 30000
        '
        'Timer_SEGUNDOS
        '
        Me.Timer_SEGUNDOS.Interval = 200
        '
        'Form_REGISTRO
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(868, 546)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox_ENCABEZADO)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.DataGridViewVISITAS)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelUPD)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.MonthCalendarNEW)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox_POINTS)
        Me.Controls.Add(Me.TextBox_RELOJs2)
        Me.Controls.Add(Me.TextBox_RELOJs)
        Me.Controls.Add(Me.TextBox_RELOJm2)
        Me.Controls.Add(Me.TextBox_RELOJm)
        Me.Controls.Add(Me.TextBox_RELOJ2)
        Me.Controls.Add(Me.TextBox_RELOJ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LabelTIPO)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form_REGISTRO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLOGO2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridViewVISITAS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_ENCABEZADO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxT_MIN As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxT_SEG2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxBOX As System.Windows.Forms.TextBox
    Friend WithEvents LabelUPD As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
