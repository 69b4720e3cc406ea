Partial Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dx4.Location = New System.Drawing.Point(156, 458)
        Me.dx4.Name = "dx4"
        Me.dx4.Size = New System.Drawing.Size(46, 20)
        Me.dx4.TabIndex = 65
        Me.dx4.Visible = False
        Me.cx4.Location = New System.Drawing.Point(156, 439)
        Me.cx4.Name = "cx4"
        Me.cx4.Size = New System.Drawing.Size(46, 20)
        Me.cx4.TabIndex = 64
        Me.cx4.Visible = False
        Me.dx3.Location = New System.Drawing.Point(109, 458)
        Me.dx3.Name = "dx3"
        Me.dx3.Size = New System.Drawing.Size(46, 20)
        Me.dx3.TabIndex = 63
        Me.dx3.Visible = False
        Me.cx3.Location = New System.Drawing.Point(109, 439)
        Me.cx3.Name = "cx3"
        Me.cx3.Size = New System.Drawing.Size(46, 20)
        Me.cx3.TabIndex = 62
        Me.cx3.Visible = False
        Me.dx2.Location = New System.Drawing.Point(62, 458)
        Me.dx2.Name = "dx2"
        Me.dx2.Size = New System.Drawing.Size(46, 20)
        Me.dx2.TabIndex = 61
        Me.dx2.Visible = False
        Me.cx2.Location = New System.Drawing.Point(62, 439)
        Me.cx2.Name = "cx2"
        Me.cx2.Size = New System.Drawing.Size(46, 20)
        Me.cx2.TabIndex = 60
        Me.cx2.Visible = False
        Me.dx1.Location = New System.Drawing.Point(15, 458)
        Me.dx1.Name = "dx1"
        Me.dx1.Size = New System.Drawing.Size(46, 20)
        Me.dx1.TabIndex = 59
        Me.dx1.Visible = False
        Me.cx1.Location = New System.Drawing.Point(15, 439)
        Me.cx1.Name = "cx1"
        Me.cx1.Size = New System.Drawing.Size(46, 20)
        Me.cx1.TabIndex = 58
        Me.cx1.Visible = False
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.Location = New System.Drawing.Point(483, 70)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(207, 20)
        Me.CheckBox3.TabIndex = 56
        Me.CheckBox3.Text = "Seleccionar por Responsable"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Label_RESPONSABLE
        '
        Me.Label_RESPONSABLE.AutoSize = True
        Me.Label_RESPONSABLE.BackColor = System.Drawing.Color.Black
        Me.Label_RESPONSABLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_RESPONSABLE.ForeColor = System.Drawing.Color.Gold
        Me.Label_RESPONSABLE.Location = New System.Drawing.Point(351, 379)
        Me.Label_RESPONSABLE.Name = "Label_RESPONSABLE"
        Me.Label_RESPONSABLE.Size = New System.Drawing.Size(29, 15)
        Me.Label_RESPONSABLE.TabIndex = 55
        Me.Label_RESPONSABLE.Text = "N/A"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Black
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.White
        Me.Label115.Location = New System.Drawing.Point(267, 379)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(83, 15)
        Me.Label115.TabIndex = 54
        Me.Label115.Text = "Responsable:"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox2.Location = New System.Drawing.Point(483, 47)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(162, 20)
        Me.CheckBox2.TabIndex = 53
        Me.CheckBox2.Text = "Seleccionar por Ticket"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label_TOTAL_TICKET_CEL
        '
        Me.Label_TOTAL_TICKET_CEL.AutoSize = True
        Me.Label_TOTAL_TICKET_CEL.BackColor = System.Drawing.Color.Black
        Me.Label_TOTAL_TICKET_CEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TOTAL_TICKET_CEL.ForeColor = System.Drawing.Color.Gold
        Me.Label_TOTAL_TICKET_CEL.Location = New System.Drawing.Point(351, 407)
        Me.Label_TOTAL_TICKET_CEL.Name = "Label_TOTAL_TICKET_CEL"
        Me.Label_TOTAL_TICKET_CEL.Size = New System.Drawing.Size(27, 15)
        Me.Label_TOTAL_TICKET_CEL.TabIndex = 52
        Me.Label_TOTAL_TICKET_CEL.Text = "$ 0"
        '
        'Label_TICKET_SEL
        '
        Me.Label_TICKET_SEL.AutoSize = True
        Me.Label_TICKET_SEL.BackColor = System.Drawing.Color.Black
        Me.Label_TICKET_SEL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_TICKET_SEL.ForeColor = System.Drawing.Color.Gold
        Me.Label_TICKET_SEL.Location = New System.Drawing.Point(351, 393)
        Me.Label_TICKET_SEL.Name = "Label_TICKET_SEL"
        Me.Label_TICKET_SEL.Size = New System.Drawing.Size(61, 15)
        Me.Label_TICKET_SEL.TabIndex = 51
        Me.Label_TICKET_SEL.Text = "Ninguno"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Black
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.White
        Me.Label113.Location = New System.Drawing.Point(314, 407)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(37, 15)
        Me.Label113.TabIndex = 50
        Me.Label113.Text = "Total:"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Black
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.White
        Me.Label112.Location = New System.Drawing.Point(231, 393)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(120, 15)
        Me.Label112.TabIndex = 49
        Me.Label112.Text = "Ticket Seleccionado:"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToResizeRows = False
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(9, 108)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(788, 268)
        Me.DataGridView2.TabIndex = 14
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(220, 88)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(0, 16)
        Me.Label103.TabIndex = 48
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(634, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 13)
        Me.Label6.TabIndex = 47
        Me.Label6.Visible = False
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(573, 204)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(60, 13)
        Me.Label96.TabIndex = 46
        Me.Label96.Text = "Mes siguie:"
        Me.Label96.Visible = False
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(633, 191)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(0, 13)
        Me.Label95.TabIndex = 45
        Me.Label95.Visible = False
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Location = New System.Drawing.Point(572, 191)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(62, 13)
        Me.Label94.TabIndex = 44
        Me.Label94.Text = "Mes actual:"
        Me.Label94.Visible = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(568, 247)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(45, 13)
        Me.Label93.TabIndex = 43
        Me.Label93.Text = "Label93"
        Me.Label93.Visible = False
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(568, 234)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(45, 13)
        Me.Label92.TabIndex = 42
        Me.Label92.Text = "Label92"
        Me.Label92.Visible = False
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(480, 247)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(86, 13)
        Me.Label91.TabIndex = 41
        Me.Label91.Text = "Segunda Fecha:"
        Me.Label91.Visible = False
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(494, 234)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(72, 13)
        Me.Label90.TabIndex = 40
        Me.Label90.Text = "Primer Fecha:"
        Me.Label90.Visible = False
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(571, 162)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(45, 13)
        Me.Label89.TabIndex = 39
        Me.Label89.Text = "Label89"
        Me.Label89.Visible = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Black
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.White
        Me.Label88.Location = New System.Drawing.Point(119, 401)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(14, 13)
        Me.Label88.TabIndex = 38
        Me.Label88.Text = "0"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(675, 191)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(27, 13)
        Me.Label82.TabIndex = 37
        Me.Label82.Text = "Mes"
        Me.Label82.Visible = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(675, 178)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(26, 13)
        Me.Label81.TabIndex = 36
        Me.Label81.Text = "Año"
        Me.Label81.Visible = False
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Enabled = False
        Me.Label80.Location = New System.Drawing.Point(671, 251)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(92, 13)
        Me.Label80.TabIndex = 35
        Me.Label80.Text = "Filtrar por Usuario:"
        Me.Label80.Visible = False
        '
        'ComboBox3
        '
        Me.ComboBox3.Enabled = False
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Location = New System.Drawing.Point(673, 267)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox3.TabIndex = 34
        Me.ComboBox3.Text = "TODOS"
        Me.ComboBox3.Visible = False
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ComboBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"2017", "2018", "2019", "2020", "2021", "2022", "2023", "2024", "2025", "2026", "2027", "2028", "2029", "2030"})
        Me.ComboBox2.Location = New System.Drawing.Point(673, 401)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox2.TabIndex = 33
        Me.ComboBox2.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox3.DisplayMember = "1"
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Items.AddRange(New Object() {"VENTAS POR DIA", "VENTAS POR MES", "VENTAS POR AÑO", "POR SEMANA"})
        Me.ListBox3.Location = New System.Drawing.Point(546, 379)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(121, 43)
        Me.ListBox3.TabIndex = 32
        '
        'ComboBox12
        '
        Me.ComboBox12.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ComboBox12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox12.FormattingEnabled = True
        Me.ComboBox12.Items.AddRange(New Object() {"ENERO", "FEBRERO", "MARZO", "ABRIL", "MAYO", "JUNIO", "JULIO", "AGOSTO", "SEPTIEMBRE", "OCTUBRE", "NOVIEMBRE", "DICIEMBRE"})
        Me.ComboBox12.Location = New System.Drawing.Point(673, 379)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox12.TabIndex = 30
        Me.ComboBox12.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(9, 401)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(111, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Número de Ventas:  #"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(673, 401)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(103, 20)
        Me.TextBox3.TabIndex = 25
        Me.TextBox3.Text = "01/01/2000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(119, 382)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(14, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "0"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(62, 382)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Totales:  $"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(775, 401)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {45, 0, 0, -2147483648})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(17, 20)
        Me.NumericUpDown5.TabIndex = 16
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Black
        Me.PictureBox2.Location = New System.Drawing.Point(9, 376)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(788, 48)
        Me.PictureBox2.TabIndex = 57
        Me.PictureBox2.TabStop = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage3.Controls.Add(Me.CheckBoxDESCUENTOS)
        Me.TabPage3.Controls.Add(Me.Label167)
        Me.TabPage3.Controls.Add(Me.Label166)
        Me.TabPage3.Controls.Add(Me.ComboBoxC8)
        Me.TabPage3.Controls.Add(Me.ComboBoxC7)
        Me.TabPage3.Controls.Add(Me.ComboBoxC6)
        Me.TabPage3.Controls.Add(Me.ComboBoxC5)
        Me.TabPage3.Controls.Add(Me.ComboBoxC4)
        Me.TabPage3.Controls.Add(Me.ComboBoxC3)
        Me.TabPage3.Controls.Add(Me.ComboBoxC2)
        Me.TabPage3.Controls.Add(Me.ComboC1)
        Me.TabPage3.Controls.Add(Me.Label165)
        Me.TabPage3.Controls.Add(Me.ComboBox9NLL)
        Me.TabPage3.Controls.Add(Me.ComboBoxCAL_VISITA)
        Me.TabPage3.Controls.Add(Me.Label154)
        Me.TabPage3.Controls.Add(Me.Label153)
        Me.TabPage3.Controls.Add(Me.ComboBoxTEMP)
        Me.TabPage3.Controls.Add(Me.GroupBox2)
        Me.TabPage3.Controls.Add(Me.Label151)
        Me.TabPage3.Controls.Add(Me.ComboBoxBOX)
        Me.TabPage3.Controls.Add(Me.Label150)
        Me.TabPage3.Controls.Add(Me.ComboBoxID8)
        Me.TabPage3.Controls.Add(Me.TextBoxMEMS8)
        Me.TabPage3.Controls.Add(Me.ComboBoxID7)
        Me.TabPage3.Controls.Add(Me.TextBoxMEMS7)
        Me.TabPage3.Controls.Add(Me.ComboBoxID6)
        Me.TabPage3.Controls.Add(Me.TextBoxMEMS6)
        Me.TabPage3.Controls.Add(Me.ComboBoxID5)
        Me.TabPage3.Controls.Add(Me.TextBoxMEMS5)
        Me.TabPage3.Controls.Add(Me.ComboBoxID4)
        Me.TabPage3.Controls.Add(Me.TextBoxMEMS4)
        Me.TabPage3.Controls.Add(Me.ComboBoxID3)
        Me.TabPage3.Controls.Add(Me.TextBoxMEMS3)
        Me.TabPage3.Controls.Add(Me.ComboBoxID2)
        Me.TabPage3.Controls.Add(Me.TextBoxMEMS2)
        Me.TabPage3.Controls.Add(Me.ComboBoxID1)
        Me.TabPage3.Controls.Add(Me.TextBoxMEMS1)
        Me.TabPage3.Controls.Add(Me.Label149)
        Me.TabPage3.Controls.Add(Me.ComboBoxSON)
        Me.TabPage3.Controls.Add(Me.Label148)
        Me.TabPage3.Controls.Add(Me.ComboBoxIMP)
        Me.TabPage3.Controls.Add(Me.ComboBox_RELOJ_C)
        Me.TabPage3.Controls.Add(Me.Label147)
        Me.TabPage3.Controls.Add(Me.ComboBox_RELOJ)
        Me.TabPage3.Controls.Add(Me.Label146)
        Me.TabPage3.Controls.Add(Me.Label145)
        Me.TabPage3.Controls.Add(Me.Label144)
        Me.TabPage3.Controls.Add(Me.ComboBox_VISITAS_VENCIDO)
        Me.TabPage3.Controls.Add(Me.ComboBox_VISITAS_POR_VENCER)
        Me.TabPage3.Controls.Add(Me.PictureBox6)
        Me.TabPage3.Controls.Add(Me.Label143)
        Me.TabPage3.Controls.Add(Me.Label142)
        Me.TabPage3.Controls.Add(Me.Combo_MONITOR)
        Me.TabPage3.Controls.Add(Me.Monitor_OK)
        Me.TabPage3.Controls.Add(Me.Label121)
        Me.TabPage3.Controls.Add(Me.Combo_SELECCIONADO)
        Me.TabPage3.Controls.Add(Me.Label120)
        Me.TabPage3.Controls.Add(Me.Label119)
        Me.TabPage3.Controls.Add(Me.ComboBox8)
        Me.TabPage3.Controls.Add(Me.Label79)
        Me.TabPage3.Controls.Add(Me.Label78)
        Me.TabPage3.Controls.Add(Me.ComboBox1)
        Me.TabPage3.Controls.Add(Me.TextBox_VISITA)
        Me.TabPage3.Controls.Add(Me.Label66)
        Me.TabPage3.Controls.Add(Me.TextBox_SEMANA)
        Me.TabPage3.Controls.Add(Me.Label65)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.Label_8)
        Me.TabPage3.Controls.Add(Me.Label_7)
        Me.TabPage3.Controls.Add(Me.Label_6)
        Me.TabPage3.Controls.Add(Me.Label_5)
        Me.TabPage3.Controls.Add(Me.Label_4)
        Me.TabPage3.Controls.Add(Me.Label_3)
        Me.TabPage3.Controls.Add(Me.Label_2)
        Me.TabPage3.Controls.Add(Me.Label_1)
        Me.TabPage3.Controls.Add(Me.TextBox130)
        Me.TabPage3.Controls.Add(Me.TextBox_IMP)
        Me.TabPage3.Controls.Add(Me.TextBox_CAM)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.TextBox_MEMC8)
        Me.TabPage3.Controls.Add(Me.TextBox_MEMC7)
        Me.TabPage3.Controls.Add(Me.TextBox_MEMC6)
        Me.TabPage3.Controls.Add(Me.TextBox_MEMC5)
        Me.TabPage3.Controls.Add(Me.TextBox_MEMC4)
        Me.TabPage3.Controls.Add(Me.TextBox_MEMC3)
        Me.TabPage3.Controls.Add(Me.TextBox_MEMC2)
        Me.TabPage3.Controls.Add(Me.TextBox_MEMC1)
        Me.TabPage3.Controls.Add(Me.TextBox_MEM8)
        Me.TabPage3.Controls.Add(Me.TextBox_MEM7)
        Me.TabPage3.Controls.Add(Me.TextBox_MEM6)
        Me.TabPage3.Controls.Add(Me.TextBox_MEM5)
        Me.TabPage3.Controls.Add(Me.TextBox_MEM4)
        Me.TabPage3.Controls.Add(Me.TextBox_MEM3)
        Me.TabPage3.Controls.Add(Me.TextBox_MEM2)
        Me.TabPage3.Controls.Add(Me.TextBox_MEM1)
        Me.TabPage3.Controls.Add(Me.PictureBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(821, 427)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Configuración"
        '
        'CheckBoxDESCUENTOS
        '
        Me.CheckBoxDESCUENTOS.AutoSize = True
        Me.CheckBoxDESCUENTOS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBoxDESCUENTOS.Location = New System.Drawing.Point(113, 140)
        Me.CheckBoxDESCUENTOS.Name = "CheckBoxDESCUENTOS"
        Me.CheckBoxDESCUENTOS.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxDESCUENTOS.TabIndex = 126
        Me.CheckBoxDESCUENTOS.UseVisualStyleBackColor = True
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.Location = New System.Drawing.Point(1, 140)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(104, 13)
        Me.Label167.TabIndex = 96
        Me.Label167.Text = "Permitir Descuentos:"
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.Location = New System.Drawing.Point(786, 44)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(31, 13)
        Me.Label166.TabIndex = 95
        Me.Label166.Text = "Color"
        '
        'ComboBoxC8
        '
        Me.ComboBoxC8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxC8.FormattingEnabled = True
        Me.ComboBoxC8.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxC8.Location = New System.Drawing.Point(786, 199)
        Me.ComboBoxC8.Name = "ComboBoxC8"
        Me.ComboBoxC8.Size = New System.Drawing.Size(29, 21)
        Me.ComboBoxC8.TabIndex = 94
        Me.ComboBoxC8.Text = "0"
        '
        'ComboBoxC7
        '
        Me.ComboBoxC7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxC7.FormattingEnabled = True
        Me.ComboBoxC7.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxC7.Location = New System.Drawing.Point(786, 179)
        Me.ComboBoxC7.Name = "ComboBoxC7"
        Me.ComboBoxC7.Size = New System.Drawing.Size(29, 21)
        Me.ComboBoxC7.TabIndex = 93
        Me.ComboBoxC7.Text = "0"
        '
        'ComboBoxC6
        '
        Me.ComboBoxC6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxC6.FormattingEnabled = True
        Me.ComboBoxC6.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxC6.Location = New System.Drawing.Point(786, 159)
        Me.ComboBoxC6.Name = "ComboBoxC6"
        Me.ComboBoxC6.Size = New System.Drawing.Size(29, 21)
        Me.ComboBoxC6.TabIndex = 92
        Me.ComboBoxC6.Text = "0"
        '
        'ComboBoxC5
        '
        Me.ComboBoxC5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxC5.FormattingEnabled = True
        Me.ComboBoxC5.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxC5.Location = New System.Drawing.Point(786, 139)
        Me.ComboBoxC5.Name = "ComboBoxC5"
        Me.ComboBoxC5.Size = New System.Drawing.Size(29, 21)
        Me.ComboBoxC5.TabIndex = 91
        Me.ComboBoxC5.Text = "0"
        '
        'ComboBoxC4
        '
        Me.ComboBoxC4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxC4.FormattingEnabled = True
        Me.ComboBoxC4.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxC4.Location = New System.Drawing.Point(786, 119)
        Me.ComboBoxC4.Name = "ComboBoxC4"
        Me.ComboBoxC4.Size = New System.Drawing.Size(29, 21)
        Me.ComboBoxC4.TabIndex = 90
        Me.ComboBoxC4.Text = "0"
        '
        'ComboBoxC3
        '
        Me.ComboBoxC3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxC3.FormattingEnabled = True
        Me.ComboBoxC3.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxC3.Location = New System.Drawing.Point(786, 99)
        Me.ComboBoxC3.Name = "ComboBoxC3"
        Me.ComboBoxC3.Size = New System.Drawing.Size(29, 21)
        Me.ComboBoxC3.TabIndex = 89
        Me.ComboBoxC3.Text = "0"
        '
        'ComboBoxC2
        '
        Me.ComboBoxC2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxC2.FormattingEnabled = True
        Me.ComboBoxC2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboBoxC2.Location = New System.Drawing.Point(786, 79)
        Me.ComboBoxC2.Name = "ComboBoxC2"
        Me.ComboBoxC2.Size = New System.Drawing.Size(29, 21)
        Me.ComboBoxC2.TabIndex = 88
        Me.ComboBoxC2.Text = "0"
        '
        'ComboC1
        '
        Me.ComboC1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboC1.FormattingEnabled = True
        Me.ComboC1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.ComboC1.Location = New System.Drawing.Point(786, 59)
        Me.ComboC1.Name = "ComboC1"
        Me.ComboC1.Size = New System.Drawing.Size(29, 21)
        Me.ComboC1.TabIndex = 87
        Me.ComboC1.Text = "0"
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.Location = New System.Drawing.Point(558, 377)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(68, 13)
        Me.Label165.TabIndex = 86
        Me.Label165.Text = "NumLOCK:"
        '
        'ComboBox9NLL
        '
        Me.ComboBox9NLL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox9NLL.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox9NLL.FormattingEnabled = True
        Me.ComboBox9NLL.Items.AddRange(New Object() {"ACTIVADO", "DESACTIVADO"})
        Me.ComboBox9NLL.Location = New System.Drawing.Point(560, 393)
        Me.ComboBox9NLL.Name = "ComboBox9NLL"
        Me.ComboBox9NLL.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox9NLL.TabIndex = 85
        '
        'ComboBoxCAL_VISITA
        '
        Me.ComboBoxCAL_VISITA.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxCAL_VISITA.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxCAL_VISITA.FormattingEnabled = True
        Me.ComboBoxCAL_VISITA.Items.AddRange(New Object() {"ACTIVADO", "DESACTIVADO"})
        Me.ComboBoxCAL_VISITA.Location = New System.Drawing.Point(400, 393)
        Me.ComboBoxCAL_VISITA.Name = "ComboBoxCAL_VISITA"
        Me.ComboBoxCAL_VISITA.Size = New System.Drawing.Size(143, 21)
        Me.ComboBoxCAL_VISITA.TabIndex = 84
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(397, 377)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(146, 13)
        Me.Label154.TabIndex = 83
        Me.Label154.Text = "Ver Calendario en visita:"
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.Location = New System.Drawing.Point(695, 377)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(75, 13)
        Me.Label153.TabIndex = 82
        Me.Label153.Text = "Pedir Temp:"
        '
        'ComboBoxTEMP
        '
        Me.ComboBoxTEMP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxTEMP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTEMP.FormattingEnabled = True
        Me.ComboBoxTEMP.Items.AddRange(New Object() {"ACTIVADO", "DESACTIVADO"})
        Me.ComboBoxTEMP.Location = New System.Drawing.Point(697, 393)
        Me.ComboBoxTEMP.Name = "ComboBoxTEMP"
        Me.ComboBoxTEMP.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxTEMP.TabIndex = 81
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button17)
        Me.GroupBox2.Controls.Add(Me.Label152)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(204, 368)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(177, 53)
        Me.GroupBox2.TabIndex = 44
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "(Cierre temporal de instalaciones)"
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Button17.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(6, 18)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(160, 26)
        Me.Button17.TabIndex = 81
        Me.Button17.Text = "Bonificar días al cerrar"
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.Black
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.Orange
        Me.Label152.Location = New System.Drawing.Point(237, 34)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(0, 15)
        Me.Label152.TabIndex = 43
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(397, 295)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(67, 13)
        Me.Label151.TabIndex = 80
        Me.Label151.Text = "TimerBOX:"
        '
        'ComboBoxBOX
        '
        Me.ComboBoxBOX.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxBOX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBOX.FormattingEnabled = True
        Me.ComboBoxBOX.Items.AddRange(New Object() {"ACTIVADO", "DESACTIVADO"})
        Me.ComboBoxBOX.Location = New System.Drawing.Point(400, 311)
        Me.ComboBoxBOX.Name = "ComboBoxBOX"
        Me.ComboBoxBOX.Size = New System.Drawing.Size(143, 21)
        Me.ComboBoxBOX.TabIndex = 79
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(753, 44)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(24, 13)
        Me.Label150.TabIndex = 78
        Me.Label150.Text = "IDv"
        '
        'ComboBoxID8
        '
        Me.ComboBoxID8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxID8.FormattingEnabled = True
        Me.ComboBoxID8.Items.AddRange(New Object() {"C", "1", "2", "3", "4", "5"})
        Me.ComboBoxID8.Location = New System.Drawing.Point(745, 199)
        Me.ComboBoxID8.Name = "ComboBoxID8"
        Me.ComboBoxID8.Size = New System.Drawing.Size(39, 21)
        Me.ComboBoxID8.TabIndex = 77
        '
        'TextBoxMEMS8
        '
        Me.TextBoxMEMS8.Location = New System.Drawing.Point(684, 200)
        Me.TextBoxMEMS8.MaxLength = 8
        Me.TextBoxMEMS8.Name = "TextBoxMEMS8"
        Me.TextBoxMEMS8.Size = New System.Drawing.Size(59, 20)
        Me.TextBoxMEMS8.TabIndex = 76
        '
        'ComboBoxID7
        '
        Me.ComboBoxID7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxID7.FormattingEnabled = True
        Me.ComboBoxID7.Items.AddRange(New Object() {"C", "1", "2", "3", "4", "5"})
        Me.ComboBoxID7.Location = New System.Drawing.Point(745, 179)
        Me.ComboBoxID7.Name = "ComboBoxID7"
        Me.ComboBoxID7.Size = New System.Drawing.Size(39, 21)
        Me.ComboBoxID7.TabIndex = 75
        '
        'TextBoxMEMS7
        '
        Me.TextBoxMEMS7.Location = New System.Drawing.Point(684, 180)
        Me.TextBoxMEMS7.MaxLength = 8
        Me.TextBoxMEMS7.Name = "TextBoxMEMS7"
        Me.TextBoxMEMS7.Size = New System.Drawing.Size(59, 20)
        Me.TextBoxMEMS7.TabIndex = 74
        '
        'ComboBoxID6
        '
        Me.ComboBoxID6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxID6.FormattingEnabled = True
        Me.ComboBoxID6.Items.AddRange(New Object() {"C", "1", "2", "3", "4", "5"})
        Me.ComboBoxID6.Location = New System.Drawing.Point(745, 159)
        Me.ComboBoxID6.Name = "ComboBoxID6"
        Me.ComboBoxID6.Size = New System.Drawing.Size(39, 21)
        Me.ComboBoxID6.TabIndex = 73
        '
        'TextBoxMEMS6
        '
        Me.TextBoxMEMS6.Location = New System.Drawing.Point(684, 160)
        Me.TextBoxMEMS6.MaxLength = 8
        Me.TextBoxMEMS6.Name = "TextBoxMEMS6"
        Me.TextBoxMEMS6.Size = New System.Drawing.Size(59, 20)
        Me.TextBoxMEMS6.TabIndex = 72
        '
        'ComboBoxID5
        '
        Me.ComboBoxID5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxID5.FormattingEnabled = True
        Me.ComboBoxID5.Items.AddRange(New Object() {"C", "1", "2", "3", "4", "5"})
        Me.ComboBoxID5.Location = New System.Drawing.Point(745, 139)
        Me.ComboBoxID5.Name = "ComboBoxID5"
        Me.ComboBoxID5.Size = New System.Drawing.Size(39, 21)
        Me.ComboBoxID5.TabIndex = 71
        '
        'TextBoxMEMS5
        '
        Me.TextBoxMEMS5.Location = New System.Drawing.Point(684, 140)
        Me.TextBoxMEMS5.MaxLength = 8
        Me.TextBoxMEMS5.Name = "TextBoxMEMS5"
        Me.TextBoxMEMS5.Size = New System.Drawing.Size(59, 20)
        Me.TextBoxMEMS5.TabIndex = 70
        '
        'ComboBoxID4
        '
        Me.ComboBoxID4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxID4.FormattingEnabled = True
        Me.ComboBoxID4.Items.AddRange(New Object() {"C", "1", "2", "3", "4", "5"})
        Me.ComboBoxID4.Location = New System.Drawing.Point(745, 119)
        Me.ComboBoxID4.Name = "ComboBoxID4"
        Me.ComboBoxID4.Size = New System.Drawing.Size(39, 21)
        Me.ComboBoxID4.TabIndex = 69
        '
        'TextBoxMEMS4
        '
        Me.TextBoxMEMS4.Location = New System.Drawing.Point(684, 120)
        Me.TextBoxMEMS4.MaxLength = 8
        Me.TextBoxMEMS4.Name = "TextBoxMEMS4"
        Me.TextBoxMEMS4.Size = New System.Drawing.Size(59, 20)
        Me.TextBoxMEMS4.TabIndex = 68
        '
        'ComboBoxID3
        '
        Me.ComboBoxID3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxID3.FormattingEnabled = True
        Me.ComboBoxID3.Items.AddRange(New Object() {"C", "1", "2", "3", "4", "5"})
        Me.ComboBoxID3.Location = New System.Drawing.Point(745, 99)
        Me.ComboBoxID3.Name = "ComboBoxID3"
        Me.ComboBoxID3.Size = New System.Drawing.Size(39, 21)
        Me.ComboBoxID3.TabIndex = 67
        '
        'TextBoxMEMS3
        '
        Me.TextBoxMEMS3.Location = New System.Drawing.Point(684, 100)
        Me.TextBoxMEMS3.MaxLength = 8
        Me.TextBoxMEMS3.Name = "TextBoxMEMS3"
        Me.TextBoxMEMS3.Size = New System.Drawing.Size(59, 20)
        Me.TextBoxMEMS3.TabIndex = 66
        '
        'ComboBoxID2
        '
        Me.ComboBoxID2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxID2.FormattingEnabled = True
        Me.ComboBoxID2.Items.AddRange(New Object() {"C", "1", "2", "3", "4", "5"})
        Me.ComboBoxID2.Location = New System.Drawing.Point(745, 79)
        Me.ComboBoxID2.Name = "ComboBoxID2"
        Me.ComboBoxID2.Size = New System.Drawing.Size(39, 21)
        Me.ComboBoxID2.TabIndex = 65
        '
        'TextBoxMEMS2
        '
        Me.TextBoxMEMS2.Location = New System.Drawing.Point(684, 80)
        Me.TextBoxMEMS2.MaxLength = 8
        Me.TextBoxMEMS2.Name = "TextBoxMEMS2"
        Me.TextBoxMEMS2.Size = New System.Drawing.Size(59, 20)
        Me.TextBoxMEMS2.TabIndex = 64
        '
        'ComboBoxID1
        '
        Me.ComboBoxID1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxID1.FormattingEnabled = True
        Me.ComboBoxID1.Items.AddRange(New Object() {"C", "1", "2", "3", "4", "5"})
        Me.ComboBoxID1.Location = New System.Drawing.Point(745, 59)
        Me.ComboBoxID1.Name = "ComboBoxID1"
        Me.ComboBoxID1.Size = New System.Drawing.Size(39, 21)
        Me.ComboBoxID1.TabIndex = 63
        '
        'TextBoxMEMS1
        '
        Me.TextBoxMEMS1.Location = New System.Drawing.Point(684, 60)
        Me.TextBoxMEMS1.MaxLength = 8
        Me.TextBoxMEMS1.Name = "TextBoxMEMS1"
        Me.TextBoxMEMS1.Size = New System.Drawing.Size(59, 20)
        Me.TextBoxMEMS1.TabIndex = 62
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(425, 343)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(267, 13)
        Me.Label149.TabIndex = 61
        Me.Label149.Text = "Alerta sonora al registrarse un Socio Vencido:"
        '
        'ComboBoxSON
        '
        Me.ComboBoxSON.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxSON.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSON.FormattingEnabled = True
        Me.ComboBoxSON.Items.AddRange(New Object() {"ACTIVADO", "DESACTIVADO"})
        Me.ComboBoxSON.Location = New System.Drawing.Point(698, 340)
        Me.ComboBoxSON.Name = "ComboBoxSON"
        Me.ComboBoxSON.Size = New System.Drawing.Size(100, 21)
        Me.ComboBoxSON.TabIndex = 60
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(23, 86)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(84, 13)
        Me.Label148.TabIndex = 59
        Me.Label148.Text = "Impresora Carta:"
        '
        'ComboBoxIMP
        '
        Me.ComboBoxIMP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBoxIMP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxIMP.FormattingEnabled = True
        Me.ComboBoxIMP.Location = New System.Drawing.Point(115, 83)
        Me.ComboBoxIMP.Name = "ComboBoxIMP"
        Me.ComboBoxIMP.Size = New System.Drawing.Size(266, 21)
        Me.ComboBoxIMP.TabIndex = 58
        '
        'ComboBox_RELOJ_C
        '
        Me.ComboBox_RELOJ_C.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_RELOJ_C.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_RELOJ_C.FormattingEnabled = True
        Me.ComboBox_RELOJ_C.Items.AddRange(New Object() {"ROJO", "VERDE", "AZUL"})
        Me.ComboBox_RELOJ_C.Location = New System.Drawing.Point(698, 311)
        Me.ComboBox_RELOJ_C.Name = "ComboBox_RELOJ_C"
        Me.ComboBox_RELOJ_C.Size = New System.Drawing.Size(100, 21)
        Me.ComboBox_RELOJ_C.TabIndex = 57
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.SteelBlue
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(571, 295)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(219, 13)
        Me.Label147.TabIndex = 56
        Me.Label147.Text = "Activar RELOJ en Registro de Vistas:"
        '
        'ComboBox_RELOJ
        '
        Me.ComboBox_RELOJ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_RELOJ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_RELOJ.FormattingEnabled = True
        Me.ComboBox_RELOJ.Items.AddRange(New Object() {"ACTIVADO", "DESACTIVADO"})
        Me.ComboBox_RELOJ.Location = New System.Drawing.Point(560, 311)
        Me.ComboBox_RELOJ.Name = "ComboBox_RELOJ"
        Me.ComboBox_RELOJ.Size = New System.Drawing.Size(132, 21)
        Me.ComboBox_RELOJ.TabIndex = 55
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.DarkGray
        Me.Label146.Location = New System.Drawing.Point(34, 334)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(174, 13)
        Me.Label146.TabIndex = 53
        Me.Label146.Text = "Enviar e-mail cuando esté Vencido:"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.DarkGray
        Me.Label145.Location = New System.Drawing.Point(21, 311)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(187, 13)
        Me.Label145.TabIndex = 52
        Me.Label145.Text = "Enviar e-mail cuando esté por Vencer:"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.DarkGray
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(19, 286)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(359, 13)
        Me.Label144.TabIndex = 51
        Me.Label144.Text = "Notificaciones por E-mail cuando el cliente registre una visita:"
        '
        'ComboBox_VISITAS_VENCIDO
        '
        Me.ComboBox_VISITAS_VENCIDO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_VISITAS_VENCIDO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_VISITAS_VENCIDO.FormattingEnabled = True
        Me.ComboBox_VISITAS_VENCIDO.Items.AddRange(New Object() {"ACTIVADO", "DESACTIVADO"})
        Me.ComboBox_VISITAS_VENCIDO.Location = New System.Drawing.Point(214, 331)
        Me.ComboBox_VISITAS_VENCIDO.Name = "ComboBox_VISITAS_VENCIDO"
        Me.ComboBox_VISITAS_VENCIDO.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox_VISITAS_VENCIDO.TabIndex = 50
        '
        'ComboBox_VISITAS_POR_VENCER
        '
        Me.ComboBox_VISITAS_POR_VENCER.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox_VISITAS_POR_VENCER.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_VISITAS_POR_VENCER.FormattingEnabled = True
        Me.ComboBox_VISITAS_POR_VENCER.Items.AddRange(New Object() {"ACTIVADO", "DESACTIVADO"})
        Me.ComboBox_VISITAS_POR_VENCER.Location = New System.Drawing.Point(214, 308)
        Me.ComboBox_VISITAS_POR_VENCER.Name = "ComboBox_VISITAS_POR_VENCER"
        Me.ComboBox_VISITAS_POR_VENCER.Size = New System.Drawing.Size(160, 21)
        Me.ComboBox_VISITAS_POR_VENCER.TabIndex = 49
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBox6.Location = New System.Drawing.Point(14, 279)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(366, 82)
        Me.PictureBox6.TabIndex = 54
        Me.PictureBox6.TabStop = False
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.DarkGray
        Me.Label143.Location = New System.Drawing.Point(21, 252)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(188, 13)
        Me.Label143.TabIndex = 3
        Me.Label143.Text = "En que monitor desea que se muestre:"
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.DarkGray
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(21, 171)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(260, 16)
        Me.Label142.TabIndex = 2
        Me.Label142.Text = "En la ventana de Registro de Visitas"
        '
        'Combo_MONITOR
        '
        Me.Combo_MONITOR.FormattingEnabled = True
        Me.Combo_MONITOR.Location = New System.Drawing.Point(400, 226)
        Me.Combo_MONITOR.Name = "Combo_MONITOR"
        Me.Combo_MONITOR.Size = New System.Drawing.Size(132, 21)
        Me.Combo_MONITOR.TabIndex = 0
        Me.Combo_MONITOR.Visible = False
        '
        'Monitor_OK
        '
        Me.Monitor_OK.Location = New System.Drawing.Point(115, 300)
        Me.Monitor_OK.Name = "Monitor_OK"
        Me.Monitor_OK.Size = New System.Drawing.Size(266, 20)
        Me.Monitor_OK.TabIndex = 47
        Me.Monitor_OK.Visible = False
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.DarkGray
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(22, 221)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(334, 9)
        Me.Label121.TabIndex = 46
        Me.Label121.Text = "(SE OBLIGA A MOSTRAR LA VENTANA DE REGISTRO EN EL MONITOR SELECCIONADO)"
        '
        'Combo_SELECCIONADO
        '
        Me.Combo_SELECCIONADO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Combo_SELECCIONADO.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo_SELECCIONADO.FormattingEnabled = True
        Me.Combo_SELECCIONADO.Location = New System.Drawing.Point(214, 249)
        Me.Combo_SELECCIONADO.Name = "Combo_SELECCIONADO"
        Me.Combo_SELECCIONADO.Size = New System.Drawing.Size(160, 21)
        Me.Combo_SELECCIONADO.TabIndex = 1
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.DarkGray
        Me.Label120.Location = New System.Drawing.Point(21, 201)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(302, 13)
        Me.Label120.TabIndex = 45
        Me.Label120.Text = "Por Defecto: Automático, Sí selecciona un Número de Monitor"
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(14, 309)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(45, 13)
        Me.Label119.TabIndex = 44
        Me.Label119.Text = "Monitor:"
        Me.Label119.Visible = False
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"AUTOMATICO", "0", "1"})
        Me.ComboBox8.Location = New System.Drawing.Point(65, 302)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(146, 21)
        Me.ComboBox8.TabIndex = 43
        Me.ComboBox8.Visible = False
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(5, 16)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(499, 13)
        Me.Label79.TabIndex = 42
        Me.Label79.Text = "Los datos de tipo de membresía ya asignados preferente no modificarlos, los preci" &
    "os se pueden cambiar."
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(5, 3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(789, 13)
        Me.Label78.TabIndex = 41
        Me.Label78.Text = "¡Precaución! Al modificar los tipos de Membresía puede afectar en que no se detec" &
    "ten los costos al cobrar y se deberá actualizar el tipo de membresía a cada clie" &
    "nte."
        '
        'ComboBox1
        '
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(115, 58)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(266, 21)
        Me.ComboBox1.TabIndex = 40
        '
        'TextBox_VISITA
        '
        Me.TextBox_VISITA.BackColor = System.Drawing.Color.Bisque
        Me.TextBox_VISITA.Location = New System.Drawing.Point(614, 227)
        Me.TextBox_VISITA.MaxLength = 8
        Me.TextBox_VISITA.Name = "TextBox_VISITA"
        Me.TextBox_VISITA.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_VISITA.TabIndex = 39
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(578, 230)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(35, 13)
        Me.Label66.TabIndex = 38
        Me.Label66.Text = "Visita:"
        '
        'TextBox_SEMANA
        '
        Me.TextBox_SEMANA.Location = New System.Drawing.Point(698, 21)
        Me.TextBox_SEMANA.MaxLength = 8
        Me.TextBox_SEMANA.Name = "TextBox_SEMANA"
        Me.TextBox_SEMANA.Size = New System.Drawing.Size(59, 20)
        Me.TextBox_SEMANA.TabIndex = 37
        Me.TextBox_SEMANA.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(687, 44)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(54, 13)
        Me.Label65.TabIndex = 36
        Me.Label65.Text = "$Semanal"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(356, 127)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(22, 13)
        Me.Label55.TabIndex = 35
        Me.Label55.Text = "4-5"
        Me.Label55.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(176, 38)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(22, 13)
        Me.Label54.TabIndex = 34
        Me.Label54.Text = "4-4"
        Me.Label54.Visible = False
        '
        'Label_8
        '
        Me.Label_8.AutoSize = True
        Me.Label_8.Location = New System.Drawing.Point(384, 203)
        Me.Label_8.Name = "Label_8"
        Me.Label_8.Size = New System.Drawing.Size(13, 13)
        Me.Label_8.TabIndex = 33
        Me.Label_8.Text = "8"
        '
        'Label_7
        '
        Me.Label_7.AutoSize = True
        Me.Label_7.Location = New System.Drawing.Point(384, 183)
        Me.Label_7.Name = "Label_7"
        Me.Label_7.Size = New System.Drawing.Size(13, 13)
        Me.Label_7.TabIndex = 32
        Me.Label_7.Text = "7"
        '
        'Label_6
        '
        Me.Label_6.AutoSize = True
        Me.Label_6.Location = New System.Drawing.Point(384, 163)
        Me.Label_6.Name = "Label_6"
        Me.Label_6.Size = New System.Drawing.Size(13, 13)
        Me.Label_6.TabIndex = 31
        Me.Label_6.Text = "6"
        '
        'Label_5
        '
        Me.Label_5.AutoSize = True
        Me.Label_5.Location = New System.Drawing.Point(384, 143)
        Me.Label_5.Name = "Label_5"
        Me.Label_5.Size = New System.Drawing.Size(13, 13)
        Me.Label_5.TabIndex = 30
        Me.Label_5.Text = "5"
        '
        'Label_4
        '
        Me.Label_4.AutoSize = True
        Me.Label_4.Location = New System.Drawing.Point(384, 123)
        Me.Label_4.Name = "Label_4"
        Me.Label_4.Size = New System.Drawing.Size(13, 13)
        Me.Label_4.TabIndex = 29
        Me.Label_4.Text = "4"
        '
        'Label_3
        '
        Me.Label_3.AutoSize = True
        Me.Label_3.Location = New System.Drawing.Point(384, 103)
        Me.Label_3.Name = "Label_3"
        Me.Label_3.Size = New System.Drawing.Size(13, 13)
        Me.Label_3.TabIndex = 28
        Me.Label_3.Text = "3"
        '
        'Label_2
        '
        Me.Label_2.AutoSize = True
        Me.Label_2.Location = New System.Drawing.Point(384, 83)
        Me.Label_2.Name = "Label_2"
        Me.Label_2.Size = New System.Drawing.Size(13, 13)
        Me.Label_2.TabIndex = 27
        Me.Label_2.Text = "2"
        '
        'Label_1
        '
        Me.Label_1.AutoSize = True
        Me.Label_1.Location = New System.Drawing.Point(384, 63)
        Me.Label_1.Name = "Label_1"
        Me.Label_1.Size = New System.Drawing.Size(13, 13)
        Me.Label_1.TabIndex = 26
        Me.Label_1.Text = "1"
        '
        'TextBox130
        '
        Me.TextBox130.Enabled = False
        Me.TextBox130.Location = New System.Drawing.Point(115, 108)
        Me.TextBox130.Name = "TextBox130"
        Me.TextBox130.Size = New System.Drawing.Size(146, 20)
        Me.TextBox130.TabIndex = 2
        Me.TextBox130.Text = "Desactivado"
        '
        'TextBox_IMP
        '
        Me.TextBox_IMP.Location = New System.Drawing.Point(115, 329)
        Me.TextBox_IMP.Name = "TextBox_IMP"
        Me.TextBox_IMP.Size = New System.Drawing.Size(266, 20)
        Me.TextBox_IMP.TabIndex = 1
        Me.TextBox_IMP.Visible = False
        '
        'TextBox_CAM
        '
        Me.TextBox_CAM.Enabled = False
        Me.TextBox_CAM.Location = New System.Drawing.Point(115, 34)
        Me.TextBox_CAM.MaxLength = 2
        Me.TextBox_CAM.Name = "TextBox_CAM"
        Me.TextBox_CAM.Size = New System.Drawing.Size(52, 20)
        Me.TextBox_CAM.TabIndex = 0
        Me.TextBox_CAM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(45, 111)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(62, 13)
        Me.Label53.TabIndex = 25
        Me.Label53.Text = "Cajón USB:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(11, 62)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(94, 13)
        Me.Label52.TabIndex = 24
        Me.Label52.Text = "Impresora Tickets:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(11, 37)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(96, 13)
        Me.Label51.TabIndex = 23
        Me.Label51.Text = "Num.Cámara USB:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(400, 253)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(208, 32)
        Me.Button1.TabIndex = 19
        Me.Button1.Text = "Guardar Cambios"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Label84)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 368)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 53)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Configuración Nombre y Logotipos"
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.White
        Me.Button22.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button22.Location = New System.Drawing.Point(8, 18)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(178, 26)
        Me.Button22.TabIndex = 82
        Me.Button22.Text = "Nombre del GYM y Logotipo"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Black
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Orange
        Me.Label84.Location = New System.Drawing.Point(237, 34)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(0, 15)
        Me.Label84.TabIndex = 43
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(624, 44)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "$Mensual"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(467, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Tipo de Membresía"
        '
        'TextBox_MEMC8
        '
        Me.TextBox_MEMC8.Location = New System.Drawing.Point(614, 200)
        Me.TextBox_MEMC8.MaxLength = 8
        Me.TextBox_MEMC8.Name = "TextBox_MEMC8"
        Me.TextBox_MEMC8.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MEMC8.TabIndex = 18
    End Sub

End Class
