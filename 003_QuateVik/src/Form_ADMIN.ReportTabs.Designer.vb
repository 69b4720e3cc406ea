Partial Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TextBox_US4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US4.Location = New System.Drawing.Point(35, 185)
        Me.TextBox_US4.MaxLength = 15
        Me.TextBox_US4.Name = "TextBox_US4"
        Me.TextBox_US4.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US4.TabIndex = 7
        '
        'TextBox_US3
        '
        Me.TextBox_US3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US3.Location = New System.Drawing.Point(35, 155)
        Me.TextBox_US3.MaxLength = 15
        Me.TextBox_US3.Name = "TextBox_US3"
        Me.TextBox_US3.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US3.TabIndex = 4
        '
        'TextBox_US2
        '
        Me.TextBox_US2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US2.Location = New System.Drawing.Point(35, 125)
        Me.TextBox_US2.MaxLength = 15
        Me.TextBox_US2.Name = "TextBox_US2"
        Me.TextBox_US2.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US2.TabIndex = 1
        '
        'TextBox_US1
        '
        Me.TextBox_US1.Enabled = False
        Me.TextBox_US1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US1.Location = New System.Drawing.Point(35, 95)
        Me.TextBox_US1.MaxLength = 15
        Me.TextBox_US1.Name = "TextBox_US1"
        Me.TextBox_US1.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US1.TabIndex = 0
        Me.TextBox_US1.Text = "ADMIN"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage8.Controls.Add(Me.LabelConf1)
        Me.TabPage8.Controls.Add(Me.TextBox_EXISTENCIA)
        Me.TabPage8.Controls.Add(Me.TextBox_DESCRIPCION)
        Me.TabPage8.Controls.Add(Me.TextBox_PRECIO)
        Me.TabPage8.Controls.Add(Me.TextBox_CODIGO)
        Me.TabPage8.Controls.Add(Me.TextBox_CODIGOB)
        Me.TabPage8.Controls.Add(Me.TextBox_NOMCORTO)
        Me.TabPage8.Controls.Add(Me.Label_DOBLE)
        Me.TabPage8.Controls.Add(Me.Check_LIMITE)
        Me.TabPage8.Controls.Add(Me.Label141)
        Me.TabPage8.Controls.Add(Me.Button12)
        Me.TabPage8.Controls.Add(Me.Label_ID)
        Me.TabPage8.Controls.Add(Me.Label130)
        Me.TabPage8.Controls.Add(Me.Label129)
        Me.TabPage8.Controls.Add(Me.Label128)
        Me.TabPage8.Controls.Add(Me.Label127)
        Me.TabPage8.Controls.Add(Me.Label126)
        Me.TabPage8.Controls.Add(Me.Label125)
        Me.TabPage8.Controls.Add(Me.Label124)
        Me.TabPage8.Controls.Add(Me.Label123)
        Me.TabPage8.Controls.Add(Me.Label122)
        Me.TabPage8.Controls.Add(Me.Label118)
        Me.TabPage8.Controls.Add(Me.Label117)
        Me.TabPage8.Controls.Add(Me.Label116)
        Me.TabPage8.Controls.Add(Me.NumericUpDown1)
        Me.TabPage8.Controls.Add(Me.Label114)
        Me.TabPage8.Controls.Add(Me.Button13)
        Me.TabPage8.Controls.Add(Me.DataGridView_PZ)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(821, 427)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Configura Artículos"
        '
        'LabelConf1
        '
        Me.LabelConf1.BackColor = System.Drawing.Color.White
        Me.LabelConf1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelConf1.Location = New System.Drawing.Point(-4, 9)
        Me.LabelConf1.Name = "LabelConf1"
        Me.LabelConf1.Size = New System.Drawing.Size(829, 25)
        Me.LabelConf1.TabIndex = 118
        Me.LabelConf1.Text = "Configuración (Agregar, modificar artículos en venta y su existencia)"
        Me.LabelConf1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox_EXISTENCIA
        '
        Me.TextBox_EXISTENCIA.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_EXISTENCIA.Location = New System.Drawing.Point(604, 239)
        Me.TextBox_EXISTENCIA.Name = "TextBox_EXISTENCIA"
        Me.TextBox_EXISTENCIA.ReadOnly = True
        Me.TextBox_EXISTENCIA.Size = New System.Drawing.Size(183, 24)
        Me.TextBox_EXISTENCIA.TabIndex = 93
        Me.TextBox_EXISTENCIA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_DESCRIPCION
        '
        Me.TextBox_DESCRIPCION.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_DESCRIPCION.Location = New System.Drawing.Point(196, 239)
        Me.TextBox_DESCRIPCION.MaxLength = 100
        Me.TextBox_DESCRIPCION.Name = "TextBox_DESCRIPCION"
        Me.TextBox_DESCRIPCION.Size = New System.Drawing.Size(368, 24)
        Me.TextBox_DESCRIPCION.TabIndex = 98
        '
        'TextBox_PRECIO
        '
        Me.TextBox_PRECIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_PRECIO.Location = New System.Drawing.Point(196, 281)
        Me.TextBox_PRECIO.MaxLength = 9
        Me.TextBox_PRECIO.Name = "TextBox_PRECIO"
        Me.TextBox_PRECIO.Size = New System.Drawing.Size(126, 24)
        Me.TextBox_PRECIO.TabIndex = 96
        Me.TextBox_PRECIO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox_CODIGO
        '
        Me.TextBox_CODIGO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CODIGO.Location = New System.Drawing.Point(22, 239)
        Me.TextBox_CODIGO.Name = "TextBox_CODIGO"
        Me.TextBox_CODIGO.Size = New System.Drawing.Size(168, 24)
        Me.TextBox_CODIGO.TabIndex = 100
        '
        'TextBox_CODIGOB
        '
        Me.TextBox_CODIGOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CODIGOB.Location = New System.Drawing.Point(22, 281)
        Me.TextBox_CODIGOB.MaxLength = 50
        Me.TextBox_CODIGOB.Name = "TextBox_CODIGOB"
        Me.TextBox_CODIGOB.Size = New System.Drawing.Size(165, 24)
        Me.TextBox_CODIGOB.TabIndex = 102
        '
        'TextBox_NOMCORTO
        '
        Me.TextBox_NOMCORTO.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_NOMCORTO.Location = New System.Drawing.Point(21, 324)
        Me.TextBox_NOMCORTO.MaxLength = 30
        Me.TextBox_NOMCORTO.Name = "TextBox_NOMCORTO"
        Me.TextBox_NOMCORTO.Size = New System.Drawing.Size(166, 24)
        Me.TextBox_NOMCORTO.TabIndex = 104
        Me.TextBox_NOMCORTO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label_DOBLE
        '
        Me.Label_DOBLE.Location = New System.Drawing.Point(614, 313)
        Me.Label_DOBLE.Name = "Label_DOBLE"
        Me.Label_DOBLE.Size = New System.Drawing.Size(173, 28)
        Me.Label_DOBLE.TabIndex = 117
        Me.Label_DOBLE.Text = "*Doble Clic para modificar manualmente la existencia."
        Me.Label_DOBLE.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label_DOBLE.Visible = False
        '
        'Check_LIMITE
        '
        Me.Check_LIMITE.AutoSize = True
        Me.Check_LIMITE.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check_LIMITE.Location = New System.Drawing.Point(21, 370)
        Me.Check_LIMITE.Name = "Check_LIMITE"
        Me.Check_LIMITE.Size = New System.Drawing.Size(546, 22)
        Me.Check_LIMITE.TabIndex = 116
        Me.Check_LIMITE.Text = "Limitar la venta de artículos (Sólo se podrá vender si hay existencia)."
        Me.Check_LIMITE.UseVisualStyleBackColor = True
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(16, 410)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(408, 13)
        Me.Label141.TabIndex = 115
        Me.Label141.Text = "Nota: Sólo los primeros 30 Artículos generan un botón en el área de Ventas Direct" & _
    "as."
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.Button12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(670, 267)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(117, 37)
        Me.Button12.TabIndex = 114
        Me.Button12.Text = "Actualiza"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Label_ID
        '
        Me.Label_ID.AutoSize = True
        Me.Label_ID.Location = New System.Drawing.Point(338, 348)
        Me.Label_ID.Name = "Label_ID"
        Me.Label_ID.Size = New System.Drawing.Size(0, 13)
        Me.Label_ID.TabIndex = 113
        Me.Label_ID.Visible = False
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Location = New System.Drawing.Point(663, 37)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(55, 13)
        Me.Label130.TabIndex = 112
        Me.Label130.Text = "Existencia"
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Location = New System.Drawing.Point(611, 37)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(37, 13)
        Me.Label129.TabIndex = 111
        Me.Label129.Text = "Precio"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(450, 37)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(63, 13)
        Me.Label128.TabIndex = 110
        Me.Label128.Text = "Descripción"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(286, 37)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(75, 13)
        Me.Label127.TabIndex = 109
        Me.Label127.Text = "Nombre Botón"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(170, 37)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(73, 13)
        Me.Label126.TabIndex = 108
        Me.Label126.Text = "Codigo Barras"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(67, 37)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(68, 13)
        Me.Label125.TabIndex = 107
        Me.Label125.Text = "Codigo Corto"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(28, 37)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(18, 13)
        Me.Label124.TabIndex = 106
        Me.Label124.Text = "ID"
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(19, 306)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(106, 18)
        Me.Label123.TabIndex = 105
        Me.Label123.Text = "Nombre Botón"
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(20, 263)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(124, 18)
        Me.Label122.TabIndex = 103
        Me.Label122.Text = "Código de Barras"
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(20, 220)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(56, 18)
        Me.Label118.TabIndex = 101
        Me.Label118.Text = "Código"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(194, 220)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(87, 18)
        Me.Label117.TabIndex = 99
        Me.Label117.Text = "Descripción"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(194, 263)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(63, 18)
        Me.Label116.TabIndex = 97
        Me.Label116.Text = "Precio $"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(604, 280)
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.ReadOnly = True
        Me.NumericUpDown1.Size = New System.Drawing.Size(61, 24)
        Me.NumericUpDown1.TabIndex = 95
        Me.NumericUpDown1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(601, 221)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(121, 18)
        Me.Label114.TabIndex = 94
        Me.Label114.Text = "Nueva Existencia"
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.Button13.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(604, 348)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(183, 66)
        Me.Button13.TabIndex = 92
        Me.Button13.Text = "Guardar Cambios"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'DataGridView_PZ
        '
        Me.DataGridView_PZ.AllowUserToAddRows = False
        Me.DataGridView_PZ.AllowUserToDeleteRows = False
        Me.DataGridView_PZ.AllowUserToResizeColumns = False
        Me.DataGridView_PZ.AllowUserToResizeRows = False
        Me.DataGridView_PZ.BackgroundColor = System.Drawing.Color.DimGray
        Me.DataGridView_PZ.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView_PZ.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_PZ.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.DataGridView_PZ.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView_PZ.ColumnHeadersVisible = False
        DataGridViewCellStyle61.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle61.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle61.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle61.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle61.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle61.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle61.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView_PZ.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridView_PZ.Location = New System.Drawing.Point(19, 52)
        Me.DataGridView_PZ.MultiSelect = False
        Me.DataGridView_PZ.Name = "DataGridView_PZ"
        Me.DataGridView_PZ.ReadOnly = True
        Me.DataGridView_PZ.RowHeadersVisible = False
        Me.DataGridView_PZ.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView_PZ.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_PZ.Size = New System.Drawing.Size(768, 163)
        Me.DataGridView_PZ.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage7.Controls.Add(Me.ComboBox7)
        Me.TabPage7.Controls.Add(Me.Label57)
        Me.TabPage7.Controls.Add(Me.Label111)
        Me.TabPage7.Controls.Add(Me.Button9)
        Me.TabPage7.Controls.Add(Me.Label110)
        Me.TabPage7.Controls.Add(Me.Label109)
        Me.TabPage7.Controls.Add(Me.Label108)
        Me.TabPage7.Controls.Add(Me.Label107)
        Me.TabPage7.Controls.Add(Me.ComboBox6)
        Me.TabPage7.Controls.Add(Me.ComboBox5)
        Me.TabPage7.Controls.Add(Me.ComboBox4)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(821, 427)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Tickets"
        '
        'ComboBox7
        '
        Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"SI", "NO"})
        Me.ComboBox7.Location = New System.Drawing.Point(502, 84)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(117, 26)
        Me.ComboBox7.TabIndex = 6
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.White
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(-4, 9)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(829, 25)
        Me.Label57.TabIndex = 126
        Me.Label57.Text = "Configuración de Ticket de Venta"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(6, 405)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(686, 15)
        Me.Label111.TabIndex = 92
        Me.Label111.Text = "NOTA: Todos los Tickets se generan y almacenan en archivos, además se incluyen de " & _
    "forma automática en la base de datos."
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.Button9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(136, 289)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(279, 61)
        Me.Button9.TabIndex = 91
        Me.Button9.Text = "Guardar"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(499, 45)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(258, 47)
        Me.Label110.TabIndex = 7
        Me.Label110.Text = "En Registro de Entrada: Solicitar tomar foto en caso de no tener."
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(133, 205)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(211, 18)
        Me.Label109.TabIndex = 5
        Me.Label109.Text = "Ticket Venta Directa (Articulos)"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(133, 129)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(203, 18)
        Me.Label108.TabIndex = 4
        Me.Label108.Text = "Ticket Venta (MES-SEMANA)"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(133, 63)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(87, 18)
        Me.Label107.TabIndex = 3
        Me.Label107.Text = "Ticket Visita"
        '
        'ComboBox6
        '
        Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"NO IMPRIMIR", "IMPRIMIR ORIGINAL", "IMPRIMIR ORIGINAL Y COPIA"})
        Me.ComboBox6.Location = New System.Drawing.Point(136, 226)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(279, 26)
        Me.ComboBox6.TabIndex = 2
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"NO IMPRIMIR", "IMPRIMIR ORIGINAL", "IMPRIMIR ORIGINAL Y COPIA"})
        Me.ComboBox5.Location = New System.Drawing.Point(136, 150)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(279, 26)
        Me.ComboBox5.TabIndex = 1
        '
        'ComboBox4
        '
        Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"NO IMPRIMIR", "IMPRIMIR ORIGINAL", "IMPRIMIR ORIGINAL Y COPIA"})
        Me.ComboBox4.Location = New System.Drawing.Point(136, 84)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(279, 26)
        Me.ComboBox4.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gray
        Me.TabPage1.Controls.Add(Me.Label176)
        Me.TabPage1.Controls.Add(Me.Button19)
        Me.TabPage1.Controls.Add(Me.DataGridView1)
        Me.TabPage1.Controls.Add(Me.Label104)
        Me.TabPage1.Controls.Add(Me.Label102)
        Me.TabPage1.Controls.Add(Me.Label101)
        Me.TabPage1.Controls.Add(Me.Label100)
        Me.TabPage1.Controls.Add(Me.Label99)
        Me.TabPage1.Controls.Add(Me.Label98)
        Me.TabPage1.Controls.Add(Me.Label97)
        Me.TabPage1.Controls.Add(Me.Label87)
        Me.TabPage1.Controls.Add(Me.Label86)
        Me.TabPage1.Controls.Add(Me.Label85)
        Me.TabPage1.Controls.Add(Me.Label83)
        Me.TabPage1.Controls.Add(Me.Label77)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Button10)
        Me.TabPage1.Controls.Add(Me.PictureBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(821, 427)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Clientes Rep"
        '
        'Label176
        '
        Me.Label176.BackColor = System.Drawing.Color.White
        Me.Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label176.Location = New System.Drawing.Point(-4, 9)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(829, 25)
        Me.Label176.TabIndex = 127
        Me.Label176.Text = "Consulta reportes de clientes (vencimientos)"
        Me.Label176.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(630, 255)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(149, 45)
        Me.Button19.TabIndex = 59
        Me.Button19.Text = "Mostrar Ventas realizadas a Socio Seleccionado"
        Me.Button19.UseVisualStyleBackColor = True
        Me.Button19.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle62.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle62.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle62.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle62.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle62.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle63.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.Color.SteelBlue
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle63
        Me.DataGridView1.Location = New System.Drawing.Point(13, 45)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(605, 350)
        Me.DataGridView1.TabIndex = 9
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(10, 8)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(0, 20)
        Me.Label104.TabIndex = 27
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(745, 400)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(32, 13)
        Me.Label102.TabIndex = 26
        Me.Label102.Text = "mes2"
        Me.Label102.Visible = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(747, 348)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(21, 13)
        Me.Label101.TabIndex = 25
        Me.Label101.Text = "dia"
        Me.Label101.Visible = False
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(747, 335)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(26, 13)
        Me.Label100.TabIndex = 24
        Me.Label100.Text = "mes"
        Me.Label100.Visible = False
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(747, 322)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(25, 13)
        Me.Label99.TabIndex = 23
        Me.Label99.Text = "año"
        Me.Label99.Visible = False
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(656, 387)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(45, 13)
        Me.Label98.TabIndex = 22
        Me.Label98.Text = "Label98"
        Me.Label98.Visible = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(656, 374)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(45, 13)
        Me.Label97.TabIndex = 21
        Me.Label97.Text = "Label97"
        Me.Label97.Visible = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(655, 348)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(45, 13)
        Me.Label87.TabIndex = 20
        Me.Label87.Text = "Label87"
        Me.Label87.Visible = False
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(655, 335)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(45, 13)
        Me.Label86.TabIndex = 19
        Me.Label86.Text = "Label86"
        Me.Label86.Visible = False
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(655, 322)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(45, 13)
        Me.Label85.TabIndex = 18
        Me.Label85.Text = "Label85"
        Me.Label85.Visible = False
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(649, 374)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(0, 13)
        Me.Label83.TabIndex = 17
        Me.Label83.Visible = False
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Orange
        Me.Label77.Location = New System.Drawing.Point(625, 206)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(13, 13)
        Me.Label77.TabIndex = 16
        Me.Label77.Text = ".."
        Me.Label77.Visible = False
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Orange
        Me.Label76.Location = New System.Drawing.Point(625, 187)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(13, 13)
        Me.Label76.TabIndex = 15
        Me.Label76.Text = ".."
        Me.Label76.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.Color.White
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 16
        Me.ListBox1.Items.AddRange(New Object() {"VENCIDOS MES ACTUAL", "VENCIDOS TOTALES", "VENCIDOS HOY", "POR VENCER", "VIGENTES", "ELIMINADOS"})
        Me.ListBox1.Location = New System.Drawing.Point(624, 80)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(191, 98)
        Me.ListBox1.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Black
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(133, 399)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 15)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(18, 399)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 15)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Encontrados:"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.SteelBlue
        Me.Button10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(624, 45)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(191, 29)
        Me.Button10.TabIndex = 7
        Me.Button10.Text = "Buscar"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Black
        Me.PictureBox4.Location = New System.Drawing.Point(13, 394)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(605, 25)
        Me.PictureBox4.TabIndex = 58
        Me.PictureBox4.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.Gray
        Me.TabPage2.Controls.Add(Me.Label177)
        Me.TabPage2.Controls.Add(Me.MonthCalendar1)
        Me.TabPage2.Controls.Add(Me.Button16)
        Me.TabPage2.Controls.Add(Me.Button15)
        Me.TabPage2.Controls.Add(Me.CheckBox4)
        Me.TabPage2.Controls.Add(Me.Button11)
        Me.TabPage2.Controls.Add(Me.DataGrid_CHART)
        Me.TabPage2.Controls.Add(Me.dx31)
        Me.TabPage2.Controls.Add(Me.cx31)
        Me.TabPage2.Controls.Add(Me.dx30)
        Me.TabPage2.Controls.Add(Me.cx30)
        Me.TabPage2.Controls.Add(Me.dx29)
        Me.TabPage2.Controls.Add(Me.cx29)
        Me.TabPage2.Controls.Add(Me.dx28)
        Me.TabPage2.Controls.Add(Me.cx28)
        Me.TabPage2.Controls.Add(Me.dx27)
        Me.TabPage2.Controls.Add(Me.cx27)
        Me.TabPage2.Controls.Add(Me.dx26)
        Me.TabPage2.Controls.Add(Me.cx26)
        Me.TabPage2.Controls.Add(Me.dx25)
        Me.TabPage2.Controls.Add(Me.cx25)
        Me.TabPage2.Controls.Add(Me.dx24)
        Me.TabPage2.Controls.Add(Me.cx24)
        Me.TabPage2.Controls.Add(Me.dx23)
        Me.TabPage2.Controls.Add(Me.cx23)
        Me.TabPage2.Controls.Add(Me.dx22)
        Me.TabPage2.Controls.Add(Me.cx22)
        Me.TabPage2.Controls.Add(Me.dx21)
        Me.TabPage2.Controls.Add(Me.cx21)
        Me.TabPage2.Controls.Add(Me.dx20)
        Me.TabPage2.Controls.Add(Me.cx20)
        Me.TabPage2.Controls.Add(Me.dx19)
        Me.TabPage2.Controls.Add(Me.cx19)
        Me.TabPage2.Controls.Add(Me.dx18)
        Me.TabPage2.Controls.Add(Me.cx18)
        Me.TabPage2.Controls.Add(Me.dx17)
        Me.TabPage2.Controls.Add(Me.cx17)
        Me.TabPage2.Controls.Add(Me.dx16)
        Me.TabPage2.Controls.Add(Me.cx16)
        Me.TabPage2.Controls.Add(Me.dx15)
        Me.TabPage2.Controls.Add(Me.cx15)
        Me.TabPage2.Controls.Add(Me.dx14)
        Me.TabPage2.Controls.Add(Me.cx14)
        Me.TabPage2.Controls.Add(Me.dx13)
        Me.TabPage2.Controls.Add(Me.cx13)
        Me.TabPage2.Controls.Add(Me.dx12)
        Me.TabPage2.Controls.Add(Me.cx12)
        Me.TabPage2.Controls.Add(Me.dx11)
        Me.TabPage2.Controls.Add(Me.cx11)
        Me.TabPage2.Controls.Add(Me.dx10)
        Me.TabPage2.Controls.Add(Me.cx10)
        Me.TabPage2.Controls.Add(Me.dx9)
        Me.TabPage2.Controls.Add(Me.cx9)
        Me.TabPage2.Controls.Add(Me.dx8)
        Me.TabPage2.Controls.Add(Me.cx8)
        Me.TabPage2.Controls.Add(Me.dx7)
        Me.TabPage2.Controls.Add(Me.cx7)
        Me.TabPage2.Controls.Add(Me.dx6)
        Me.TabPage2.Controls.Add(Me.cx6)
        Me.TabPage2.Controls.Add(Me.dx5)
        Me.TabPage2.Controls.Add(Me.cx5)
        Me.TabPage2.Controls.Add(Me.dx4)
        Me.TabPage2.Controls.Add(Me.cx4)
        Me.TabPage2.Controls.Add(Me.dx3)
        Me.TabPage2.Controls.Add(Me.cx3)
        Me.TabPage2.Controls.Add(Me.dx2)
        Me.TabPage2.Controls.Add(Me.cx2)
        Me.TabPage2.Controls.Add(Me.dx1)
        Me.TabPage2.Controls.Add(Me.cx1)
        Me.TabPage2.Controls.Add(Me.CheckBox3)
        Me.TabPage2.Controls.Add(Me.Label_RESPONSABLE)
        Me.TabPage2.Controls.Add(Me.Label115)
        Me.TabPage2.Controls.Add(Me.CheckBox2)
        Me.TabPage2.Controls.Add(Me.Label_TOTAL_TICKET_CEL)
        Me.TabPage2.Controls.Add(Me.Label_TICKET_SEL)
        Me.TabPage2.Controls.Add(Me.Label113)
        Me.TabPage2.Controls.Add(Me.Label112)
        Me.TabPage2.Controls.Add(Me.DataGridView2)
        Me.TabPage2.Controls.Add(Me.Label103)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label96)
        Me.TabPage2.Controls.Add(Me.Label95)
        Me.TabPage2.Controls.Add(Me.Label94)
        Me.TabPage2.Controls.Add(Me.Label93)
        Me.TabPage2.Controls.Add(Me.Label92)
        Me.TabPage2.Controls.Add(Me.Label91)
        Me.TabPage2.Controls.Add(Me.Label90)
        Me.TabPage2.Controls.Add(Me.Label89)
        Me.TabPage2.Controls.Add(Me.Label88)
        Me.TabPage2.Controls.Add(Me.Label82)
        Me.TabPage2.Controls.Add(Me.Label81)
        Me.TabPage2.Controls.Add(Me.Label80)
        Me.TabPage2.Controls.Add(Me.ComboBox3)
        Me.TabPage2.Controls.Add(Me.ComboBox2)
        Me.TabPage2.Controls.Add(Me.ListBox3)
        Me.TabPage2.Controls.Add(Me.ComboBox12)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.NumericUpDown5)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.PictureBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(821, 427)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ventas Rep"
        '
        'Label177
        '
        Me.Label177.BackColor = System.Drawing.Color.White
        Me.Label177.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.Location = New System.Drawing.Point(-4, 9)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(829, 25)
        Me.Label177.TabIndex = 128
        Me.Label177.Text = "Consulta reportes de Ventas (por día, mes, año, gráfica), filtros de busqueda"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MonthCalendar1.FirstDayOfWeek = System.Windows.Forms.Day.Monday
        Me.MonthCalendar1.Location = New System.Drawing.Point(546, 214)
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 126
        Me.MonthCalendar1.Visible = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.SteelBlue
        Me.Button16.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(9, 71)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(202, 31)
        Me.Button16.TabIndex = 125
        Me.Button16.Text = "Imprimir Seleccionado"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.SteelBlue
        Me.Button15.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(9, 40)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(202, 30)
        Me.Button15.TabIndex = 124
        Me.Button15.Text = "Imprimir Todo"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox4.Location = New System.Drawing.Point(217, 47)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(249, 20)
        Me.CheckBox4.TabIndex = 123
        Me.CheckBox4.Text = "Seleccionar por IDv (Filtra las ventas)"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(166, Byte), Integer), CType(CType(154, Byte), Integer))
        Me.Button11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button11.Enabled = False
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(713, 69)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(84, 29)
        Me.Button11.TabIndex = 122
        Me.Button11.Text = "Grafica"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'DataGrid_CHART
        '
        Me.DataGrid_CHART.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid_CHART.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CANTIDAD, Me.PRECIO, Me.DIA})
        Me.DataGrid_CHART.Location = New System.Drawing.Point(26, 555)
        Me.DataGrid_CHART.Name = "DataGrid_CHART"
        Me.DataGrid_CHART.Size = New System.Drawing.Size(325, 150)
        Me.DataGrid_CHART.TabIndex = 121
        Me.DataGrid_CHART.Visible = False
        '
        'CANTIDAD
        '
        Me.CANTIDAD.HeaderText = "CANTIDAD"
        Me.CANTIDAD.Name = "CANTIDAD"
        '
        'PRECIO
        '
        Me.PRECIO.HeaderText = "PRECIO"
        Me.PRECIO.Name = "PRECIO"
        '
        'DIA
        '
        Me.DIA.HeaderText = "DIA"
        Me.DIA.Name = "DIA"
        '
        'dx31
        '
        Me.dx31.Location = New System.Drawing.Point(720, 500)
        Me.dx31.Name = "dx31"
        Me.dx31.Size = New System.Drawing.Size(46, 20)
        Me.dx31.TabIndex = 119
        Me.dx31.Visible = False
        '
        'cx31
        '
        Me.cx31.Location = New System.Drawing.Point(720, 481)
        Me.cx31.Name = "cx31"
        Me.cx31.Size = New System.Drawing.Size(46, 20)
        Me.cx31.TabIndex = 118
        Me.cx31.Visible = False
        '
        'dx30
        '
        Me.dx30.Location = New System.Drawing.Point(673, 500)
        Me.dx30.Name = "dx30"
        Me.dx30.Size = New System.Drawing.Size(46, 20)
        Me.dx30.TabIndex = 117
        Me.dx30.Visible = False
        '
        'cx30
        '
        Me.cx30.Location = New System.Drawing.Point(673, 481)
        Me.cx30.Name = "cx30"
        Me.cx30.Size = New System.Drawing.Size(46, 20)
        Me.cx30.TabIndex = 116
        Me.cx30.Visible = False
        '
        'dx29
        '
        Me.dx29.Location = New System.Drawing.Point(626, 500)
        Me.dx29.Name = "dx29"
        Me.dx29.Size = New System.Drawing.Size(46, 20)
        Me.dx29.TabIndex = 115
        Me.dx29.Visible = False
        '
        'cx29
        '
        Me.cx29.Location = New System.Drawing.Point(626, 481)
        Me.cx29.Name = "cx29"
        Me.cx29.Size = New System.Drawing.Size(46, 20)
        Me.cx29.TabIndex = 114
        Me.cx29.Visible = False
        '
        'dx28
        '
        Me.dx28.Location = New System.Drawing.Point(579, 500)
        Me.dx28.Name = "dx28"
        Me.dx28.Size = New System.Drawing.Size(46, 20)
        Me.dx28.TabIndex = 113
        Me.dx28.Visible = False
        '
        'cx28
        '
        Me.cx28.Location = New System.Drawing.Point(579, 481)
        Me.cx28.Name = "cx28"
        Me.cx28.Size = New System.Drawing.Size(46, 20)
        Me.cx28.TabIndex = 112
        Me.cx28.Visible = False
        '
        'dx27
        '
        Me.dx27.Location = New System.Drawing.Point(532, 500)
        Me.dx27.Name = "dx27"
        Me.dx27.Size = New System.Drawing.Size(46, 20)
        Me.dx27.TabIndex = 111
        Me.dx27.Visible = False
        '
        'cx27
        '
        Me.cx27.Location = New System.Drawing.Point(532, 481)
        Me.cx27.Name = "cx27"
        Me.cx27.Size = New System.Drawing.Size(46, 20)
        Me.cx27.TabIndex = 110
        Me.cx27.Visible = False
        '
        'dx26
        '
        Me.dx26.Location = New System.Drawing.Point(485, 500)
        Me.dx26.Name = "dx26"
        Me.dx26.Size = New System.Drawing.Size(46, 20)
        Me.dx26.TabIndex = 109
        Me.dx26.Visible = False
        '
        'cx26
        '
        Me.cx26.Location = New System.Drawing.Point(485, 481)
        Me.cx26.Name = "cx26"
        Me.cx26.Size = New System.Drawing.Size(46, 20)
        Me.cx26.TabIndex = 108
        Me.cx26.Visible = False
        '
        'dx25
        '
        Me.dx25.Location = New System.Drawing.Point(438, 500)
        Me.dx25.Name = "dx25"
        Me.dx25.Size = New System.Drawing.Size(46, 20)
        Me.dx25.TabIndex = 107
        Me.dx25.Visible = False
        '
        'cx25
        '
        Me.cx25.Location = New System.Drawing.Point(438, 481)
        Me.cx25.Name = "cx25"
        Me.cx25.Size = New System.Drawing.Size(46, 20)
        Me.cx25.TabIndex = 106
        Me.cx25.Visible = False
        '
        'dx24
        '
        Me.dx24.Location = New System.Drawing.Point(391, 500)
        Me.dx24.Name = "dx24"
        Me.dx24.Size = New System.Drawing.Size(46, 20)
        Me.dx24.TabIndex = 105
        Me.dx24.Visible = False
        '
        'cx24
        '
        Me.cx24.Location = New System.Drawing.Point(391, 481)
        Me.cx24.Name = "cx24"
        Me.cx24.Size = New System.Drawing.Size(46, 20)
        Me.cx24.TabIndex = 104
        Me.cx24.Visible = False
        '
        'dx23
        '
        Me.dx23.Location = New System.Drawing.Point(344, 500)
        Me.dx23.Name = "dx23"
        Me.dx23.Size = New System.Drawing.Size(46, 20)
        Me.dx23.TabIndex = 103
        Me.dx23.Visible = False
        '
        'cx23
        '
        Me.cx23.Location = New System.Drawing.Point(344, 481)
        Me.cx23.Name = "cx23"
        Me.cx23.Size = New System.Drawing.Size(46, 20)
        Me.cx23.TabIndex = 102
        Me.cx23.Visible = False
        '
        'dx22
        '
        Me.dx22.Location = New System.Drawing.Point(297, 500)
        Me.dx22.Name = "dx22"
        Me.dx22.Size = New System.Drawing.Size(46, 20)
        Me.dx22.TabIndex = 101
        Me.dx22.Visible = False
        '
        'cx22
        '
        Me.cx22.Location = New System.Drawing.Point(297, 481)
        Me.cx22.Name = "cx22"
        Me.cx22.Size = New System.Drawing.Size(46, 20)
        Me.cx22.TabIndex = 100
        Me.cx22.Visible = False
        '
        'dx21
        '
        Me.dx21.Location = New System.Drawing.Point(250, 500)
        Me.dx21.Name = "dx21"
        Me.dx21.Size = New System.Drawing.Size(46, 20)
        Me.dx21.TabIndex = 99
        Me.dx21.Visible = False
        '
        'cx21
        '
        Me.cx21.Location = New System.Drawing.Point(250, 481)
        Me.cx21.Name = "cx21"
        Me.cx21.Size = New System.Drawing.Size(46, 20)
        Me.cx21.TabIndex = 98
        Me.cx21.Visible = False
        '
        'dx20
        '
        Me.dx20.Location = New System.Drawing.Point(203, 500)
        Me.dx20.Name = "dx20"
        Me.dx20.Size = New System.Drawing.Size(46, 20)
        Me.dx20.TabIndex = 97
        Me.dx20.Visible = False
        '
        'cx20
        '
        Me.cx20.Location = New System.Drawing.Point(203, 481)
        Me.cx20.Name = "cx20"
        Me.cx20.Size = New System.Drawing.Size(46, 20)
        Me.cx20.TabIndex = 96
        Me.cx20.Visible = False
        '
        'dx19
        '
        Me.dx19.Location = New System.Drawing.Point(156, 500)
        Me.dx19.Name = "dx19"
        Me.dx19.Size = New System.Drawing.Size(46, 20)
        Me.dx19.TabIndex = 95
        Me.dx19.Visible = False
        '
        'cx19
        '
        Me.cx19.Location = New System.Drawing.Point(156, 481)
        Me.cx19.Name = "cx19"
        Me.cx19.Size = New System.Drawing.Size(46, 20)
        Me.cx19.TabIndex = 94
        Me.cx19.Visible = False
        '
        'dx18
        '
        Me.dx18.Location = New System.Drawing.Point(109, 500)
        Me.dx18.Name = "dx18"
        Me.dx18.Size = New System.Drawing.Size(46, 20)
        Me.dx18.TabIndex = 93
        Me.dx18.Visible = False
        '
        'cx18
        '
        Me.cx18.Location = New System.Drawing.Point(109, 481)
        Me.cx18.Name = "cx18"
        Me.cx18.Size = New System.Drawing.Size(46, 20)
        Me.cx18.TabIndex = 92
        Me.cx18.Visible = False
        '
        'dx17
        '
        Me.dx17.Location = New System.Drawing.Point(62, 500)
        Me.dx17.Name = "dx17"
        Me.dx17.Size = New System.Drawing.Size(46, 20)
        Me.dx17.TabIndex = 91
        Me.dx17.Visible = False
        '
        'cx17
        '
        Me.cx17.Location = New System.Drawing.Point(62, 481)
        Me.cx17.Name = "cx17"
        Me.cx17.Size = New System.Drawing.Size(46, 20)
        Me.cx17.TabIndex = 90
        Me.cx17.Visible = False
        '
        'dx16
        '
        Me.dx16.Location = New System.Drawing.Point(15, 500)
        Me.dx16.Name = "dx16"
        Me.dx16.Size = New System.Drawing.Size(46, 20)
        Me.dx16.TabIndex = 89
        Me.dx16.Visible = False
        '
        'cx16
        '
        Me.cx16.Location = New System.Drawing.Point(15, 481)
        Me.cx16.Name = "cx16"
        Me.cx16.Size = New System.Drawing.Size(46, 20)
        Me.cx16.TabIndex = 88
        Me.cx16.Visible = False
        '
        'dx15
        '
        Me.dx15.Location = New System.Drawing.Point(673, 458)
        Me.dx15.Name = "dx15"
        Me.dx15.Size = New System.Drawing.Size(46, 20)
        Me.dx15.TabIndex = 87
        Me.dx15.Visible = False
        '
        'cx15
        '
        Me.cx15.Location = New System.Drawing.Point(673, 439)
        Me.cx15.Name = "cx15"
        Me.cx15.Size = New System.Drawing.Size(46, 20)
        Me.cx15.TabIndex = 86
        Me.cx15.Visible = False
        '
        'dx14
        '
        Me.dx14.Location = New System.Drawing.Point(626, 458)
        Me.dx14.Name = "dx14"
        Me.dx14.Size = New System.Drawing.Size(46, 20)
        Me.dx14.TabIndex = 85
        Me.dx14.Visible = False
        '
        'cx14
        '
        Me.cx14.Location = New System.Drawing.Point(626, 439)
        Me.cx14.Name = "cx14"
        Me.cx14.Size = New System.Drawing.Size(46, 20)
        Me.cx14.TabIndex = 84
        Me.cx14.Visible = False
        '
        'dx13
        '
        Me.dx13.Location = New System.Drawing.Point(579, 458)
        Me.dx13.Name = "dx13"
        Me.dx13.Size = New System.Drawing.Size(46, 20)
        Me.dx13.TabIndex = 83
        Me.dx13.Visible = False
        '
        'cx13
        '
        Me.cx13.Location = New System.Drawing.Point(579, 439)
        Me.cx13.Name = "cx13"
        Me.cx13.Size = New System.Drawing.Size(46, 20)
        Me.cx13.TabIndex = 82
        Me.cx13.Visible = False
        '
        'dx12
        '
        Me.dx12.Location = New System.Drawing.Point(532, 458)
        Me.dx12.Name = "dx12"
        Me.dx12.Size = New System.Drawing.Size(46, 20)
        Me.dx12.TabIndex = 81
        Me.dx12.Visible = False
        '
        'cx12
        '
        Me.cx12.Location = New System.Drawing.Point(532, 439)
        Me.cx12.Name = "cx12"
        Me.cx12.Size = New System.Drawing.Size(46, 20)
        Me.cx12.TabIndex = 80
        Me.cx12.Visible = False
        '
        'dx11
        '
        Me.dx11.Location = New System.Drawing.Point(485, 458)
        Me.dx11.Name = "dx11"
        Me.dx11.Size = New System.Drawing.Size(46, 20)
        Me.dx11.TabIndex = 79
        Me.dx11.Visible = False
        '
        'cx11
        '
        Me.cx11.Location = New System.Drawing.Point(485, 439)
        Me.cx11.Name = "cx11"
        Me.cx11.Size = New System.Drawing.Size(46, 20)
        Me.cx11.TabIndex = 78
        Me.cx11.Visible = False
        '
        'dx10
        '
        Me.dx10.Location = New System.Drawing.Point(438, 458)
        Me.dx10.Name = "dx10"
        Me.dx10.Size = New System.Drawing.Size(46, 20)
        Me.dx10.TabIndex = 77
        Me.dx10.Visible = False
        '
        'cx10
        '
        Me.cx10.Location = New System.Drawing.Point(438, 439)
        Me.cx10.Name = "cx10"
        Me.cx10.Size = New System.Drawing.Size(46, 20)
        Me.cx10.TabIndex = 76
        Me.cx10.Visible = False
        '
        'dx9
        '
        Me.dx9.Location = New System.Drawing.Point(391, 458)
        Me.dx9.Name = "dx9"
        Me.dx9.Size = New System.Drawing.Size(46, 20)
        Me.dx9.TabIndex = 75
        Me.dx9.Visible = False
        '
        'cx9
        '
        Me.cx9.Location = New System.Drawing.Point(391, 439)
        Me.cx9.Name = "cx9"
        Me.cx9.Size = New System.Drawing.Size(46, 20)
        Me.cx9.TabIndex = 74
        Me.cx9.Visible = False
        '
        'dx8
        '
        Me.dx8.Location = New System.Drawing.Point(344, 458)
        Me.dx8.Name = "dx8"
        Me.dx8.Size = New System.Drawing.Size(46, 20)
        Me.dx8.TabIndex = 73
        Me.dx8.Visible = False
        '
        'cx8
        '
        Me.cx8.Location = New System.Drawing.Point(344, 439)
        Me.cx8.Name = "cx8"
        Me.cx8.Size = New System.Drawing.Size(46, 20)
        Me.cx8.TabIndex = 72
        Me.cx8.Visible = False
        '
        'dx7
        '
        Me.dx7.Location = New System.Drawing.Point(297, 458)
        Me.dx7.Name = "dx7"
        Me.dx7.Size = New System.Drawing.Size(46, 20)
        Me.dx7.TabIndex = 71
        Me.dx7.Visible = False
        '
        'cx7
        '
        Me.cx7.Location = New System.Drawing.Point(297, 439)
        Me.cx7.Name = "cx7"
        Me.cx7.Size = New System.Drawing.Size(46, 20)
        Me.cx7.TabIndex = 70
        Me.cx7.Visible = False
        '
        'dx6
        '
        Me.dx6.Location = New System.Drawing.Point(250, 458)
        Me.dx6.Name = "dx6"
        Me.dx6.Size = New System.Drawing.Size(46, 20)
        Me.dx6.TabIndex = 69
        Me.dx6.Visible = False
        '
        'cx6
        '
        Me.cx6.Location = New System.Drawing.Point(250, 439)
        Me.cx6.Name = "cx6"
        Me.cx6.Size = New System.Drawing.Size(46, 20)
        Me.cx6.TabIndex = 68
        Me.cx6.Visible = False
        '
        'dx5
        '
        Me.dx5.Location = New System.Drawing.Point(203, 458)
        Me.dx5.Name = "dx5"
        Me.dx5.Size = New System.Drawing.Size(46, 20)
        Me.dx5.TabIndex = 67
        Me.dx5.Visible = False
        '
        'cx5
        '
        Me.cx5.Location = New System.Drawing.Point(203, 439)
        Me.cx5.Name = "cx5"
        Me.cx5.Size = New System.Drawing.Size(46, 20)
        Me.cx5.TabIndex = 66
        Me.cx5.Visible = False
    End Sub

End Class
