Partial Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()


        Me.TextBox_MEMC7.Location = New System.Drawing.Point(614, 180)
        Me.TextBox_MEMC7.MaxLength = 8
        Me.TextBox_MEMC7.Name = "TextBox_MEMC7"
        Me.TextBox_MEMC7.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MEMC7.TabIndex = 16
        '
        'TextBox_MEMC6
        '
        Me.TextBox_MEMC6.Location = New System.Drawing.Point(614, 160)
        Me.TextBox_MEMC6.MaxLength = 8
        Me.TextBox_MEMC6.Name = "TextBox_MEMC6"
        Me.TextBox_MEMC6.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MEMC6.TabIndex = 14
        '
        'TextBox_MEMC5
        '
        Me.TextBox_MEMC5.Location = New System.Drawing.Point(614, 140)
        Me.TextBox_MEMC5.MaxLength = 8
        Me.TextBox_MEMC5.Name = "TextBox_MEMC5"
        Me.TextBox_MEMC5.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MEMC5.TabIndex = 12
        '
        'TextBox_MEMC4
        '
        Me.TextBox_MEMC4.Location = New System.Drawing.Point(614, 120)
        Me.TextBox_MEMC4.MaxLength = 8
        Me.TextBox_MEMC4.Name = "TextBox_MEMC4"
        Me.TextBox_MEMC4.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MEMC4.TabIndex = 10
        '
        'TextBox_MEMC3
        '
        Me.TextBox_MEMC3.Location = New System.Drawing.Point(614, 100)
        Me.TextBox_MEMC3.MaxLength = 8
        Me.TextBox_MEMC3.Name = "TextBox_MEMC3"
        Me.TextBox_MEMC3.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MEMC3.TabIndex = 8
        '
        'TextBox_MEMC2
        '
        Me.TextBox_MEMC2.Location = New System.Drawing.Point(614, 80)
        Me.TextBox_MEMC2.MaxLength = 8
        Me.TextBox_MEMC2.Name = "TextBox_MEMC2"
        Me.TextBox_MEMC2.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MEMC2.TabIndex = 6
        '
        'TextBox_MEMC1
        '
        Me.TextBox_MEMC1.Location = New System.Drawing.Point(614, 60)
        Me.TextBox_MEMC1.MaxLength = 8
        Me.TextBox_MEMC1.Name = "TextBox_MEMC1"
        Me.TextBox_MEMC1.Size = New System.Drawing.Size(69, 20)
        Me.TextBox_MEMC1.TabIndex = 4
        '
        'TextBox_MEM8
        '
        Me.TextBox_MEM8.Location = New System.Drawing.Point(400, 200)
        Me.TextBox_MEM8.MaxLength = 50
        Me.TextBox_MEM8.Name = "TextBox_MEM8"
        Me.TextBox_MEM8.Size = New System.Drawing.Size(208, 20)
        Me.TextBox_MEM8.TabIndex = 17
        '
        'TextBox_MEM7
        '
        Me.TextBox_MEM7.Location = New System.Drawing.Point(400, 180)
        Me.TextBox_MEM7.MaxLength = 50
        Me.TextBox_MEM7.Name = "TextBox_MEM7"
        Me.TextBox_MEM7.Size = New System.Drawing.Size(208, 20)
        Me.TextBox_MEM7.TabIndex = 15
        '
        'TextBox_MEM6
        '
        Me.TextBox_MEM6.Location = New System.Drawing.Point(400, 160)
        Me.TextBox_MEM6.MaxLength = 50
        Me.TextBox_MEM6.Name = "TextBox_MEM6"
        Me.TextBox_MEM6.Size = New System.Drawing.Size(208, 20)
        Me.TextBox_MEM6.TabIndex = 13
        '
        'TextBox_MEM5
        '
        Me.TextBox_MEM5.Location = New System.Drawing.Point(400, 140)
        Me.TextBox_MEM5.MaxLength = 50
        Me.TextBox_MEM5.Name = "TextBox_MEM5"
        Me.TextBox_MEM5.Size = New System.Drawing.Size(208, 20)
        Me.TextBox_MEM5.TabIndex = 11
        '
        'TextBox_MEM4
        '
        Me.TextBox_MEM4.Location = New System.Drawing.Point(400, 120)
        Me.TextBox_MEM4.MaxLength = 50
        Me.TextBox_MEM4.Name = "TextBox_MEM4"
        Me.TextBox_MEM4.Size = New System.Drawing.Size(208, 20)
        Me.TextBox_MEM4.TabIndex = 9
        '
        'TextBox_MEM3
        '
        Me.TextBox_MEM3.Location = New System.Drawing.Point(400, 100)
        Me.TextBox_MEM3.MaxLength = 50
        Me.TextBox_MEM3.Name = "TextBox_MEM3"
        Me.TextBox_MEM3.Size = New System.Drawing.Size(208, 20)
        Me.TextBox_MEM3.TabIndex = 7
        '
        'TextBox_MEM2
        '
        Me.TextBox_MEM2.Location = New System.Drawing.Point(400, 80)
        Me.TextBox_MEM2.MaxLength = 50
        Me.TextBox_MEM2.Name = "TextBox_MEM2"
        Me.TextBox_MEM2.Size = New System.Drawing.Size(208, 20)
        Me.TextBox_MEM2.TabIndex = 5
        '
        'TextBox_MEM1
        '
        Me.TextBox_MEM1.Location = New System.Drawing.Point(400, 60)
        Me.TextBox_MEM1.MaxLength = 50
        Me.TextBox_MEM1.Name = "TextBox_MEM1"
        Me.TextBox_MEM1.Size = New System.Drawing.Size(208, 20)
        Me.TextBox_MEM1.TabIndex = 3
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.DarkGray
        Me.PictureBox5.Location = New System.Drawing.Point(14, 164)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(366, 110)
        Me.PictureBox5.TabIndex = 48
        Me.PictureBox5.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Gray
        Me.TabPage5.Controls.Add(Me.Label178)
        Me.TabPage5.Controls.Add(Me.Label106)
        Me.TabPage5.Controls.Add(Me.Label105)
        Me.TabPage5.Controls.Add(Me.Label73)
        Me.TabPage5.Controls.Add(Me.Label74)
        Me.TabPage5.Controls.Add(Me.Label75)
        Me.TabPage5.Controls.Add(Me.Label72)
        Me.TabPage5.Controls.Add(Me.Label71)
        Me.TabPage5.Controls.Add(Me.Label70)
        Me.TabPage5.Controls.Add(Me.Label69)
        Me.TabPage5.Controls.Add(Me.Label67)
        Me.TabPage5.Controls.Add(Me.Button7)
        Me.TabPage5.Controls.Add(Me.DataGridView3)
        Me.TabPage5.Controls.Add(Me.Button6)
        Me.TabPage5.Controls.Add(Me.PictureBox3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(821, 427)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Depurar Base de Datos"
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.White
        Me.Label178.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.Location = New System.Drawing.Point(-4, 9)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(829, 25)
        Me.Label178.TabIndex = 129
        Me.Label178.Text = "Depuración, permite encontrar y borrar de la base de datos clientes antigüos venc" & _
    "idos"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(327, 401)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(17, 18)
        Me.Label106.TabIndex = 26
        Me.Label106.Text = "0"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(218, 401)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(104, 18)
        Me.Label105.TabIndex = 25
        Me.Label105.Text = "Por eliminar:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Orange
        Me.Label73.Location = New System.Drawing.Point(766, 404)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(0, 13)
        Me.Label73.TabIndex = 24
        Me.Label73.Visible = False
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.Orange
        Me.Label74.Location = New System.Drawing.Point(766, 377)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(0, 13)
        Me.Label74.TabIndex = 23
        Me.Label74.Visible = False
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Orange
        Me.Label75.Location = New System.Drawing.Point(766, 352)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(0, 13)
        Me.Label75.TabIndex = 22
        Me.Label75.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Orange
        Me.Label72.Location = New System.Drawing.Point(736, 404)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(29, 13)
        Me.Label72.TabIndex = 21
        Me.Label72.Text = "Año:"
        Me.Label72.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Orange
        Me.Label71.Location = New System.Drawing.Point(736, 377)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(30, 13)
        Me.Label71.TabIndex = 20
        Me.Label71.Text = "Mes:"
        Me.Label71.Visible = False
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Orange
        Me.Label70.Location = New System.Drawing.Point(740, 352)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(26, 13)
        Me.Label70.TabIndex = 19
        Me.Label70.Text = "Dia:"
        Me.Label70.Visible = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(664, 243)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(0, 13)
        Me.Label69.TabIndex = 18
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(225, 384)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(0, 13)
        Me.Label67.TabIndex = 17
        Me.Label67.Visible = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(115, Byte), Integer), CType(CType(115, Byte), Integer))
        Me.Button7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button7.Enabled = False
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(72, 380)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(140, 42)
        Me.Button7.TabIndex = 2
        Me.Button7.Text = "Borrar Todos"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToResizeColumns = False
        Me.DataGridView3.AllowUserToResizeRows = False
        Me.DataGridView3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView3.ColumnHeadersVisible = False
        Me.DataGridView3.Location = New System.Drawing.Point(73, 93)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersVisible = False
        Me.DataGridView3.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(666, 281)
        Me.DataGridView3.TabIndex = 1
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.SteelBlue
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(433, 51)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(306, 36)
        Me.Button6.TabIndex = 0
        Me.Button6.Text = "Buscar Clientes Antigüos Vencidos"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(683, 97)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(160, 120)
        Me.PictureBox3.TabIndex = 16
        Me.PictureBox3.TabStop = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.DimGray
        Me.TabPage6.Controls.Add(Me.Label179)
        Me.TabPage6.Controls.Add(Me.Label162)
        Me.TabPage6.Controls.Add(Me.LabelUR)
        Me.TabPage6.Controls.Add(Me.LabelRESTA)
        Me.TabPage6.Controls.Add(Me.LabelMB_necesarios)
        Me.TabPage6.Controls.Add(Me.LabelMB_libres)
        Me.TabPage6.Controls.Add(Me.LabelRESULT)
        Me.TabPage6.Controls.Add(Me.LabelST)
        Me.TabPage6.Controls.Add(Me.LabelESPACIO)
        Me.TabPage6.Controls.Add(Me.ComboBoxUNIDADES)
        Me.TabPage6.Controls.Add(Me.ListBoxUNIDADES)
        Me.TabPage6.Controls.Add(Me.Button21)
        Me.TabPage6.Controls.Add(Me.Label164)
        Me.TabPage6.Controls.Add(Me.Label163)
        Me.TabPage6.Controls.Add(Me.Button20)
        Me.TabPage6.Controls.Add(Me.LabelPORC)
        Me.TabPage6.Controls.Add(Me.ProgressBar1)
        Me.TabPage6.Controls.Add(Me.Label161)
        Me.TabPage6.Controls.Add(Me.Label160)
        Me.TabPage6.Controls.Add(Me.Label159)
        Me.TabPage6.Controls.Add(Me.Label158)
        Me.TabPage6.Controls.Add(Me.Label157)
        Me.TabPage6.Controls.Add(Me.Label156)
        Me.TabPage6.Controls.Add(Me.ButtonRaUSB)
        Me.TabPage6.Controls.Add(Me.Label155)
        Me.TabPage6.Controls.Add(Me.Button18)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(821, 427)
        Me.TabPage6.TabIndex = 9
        Me.TabPage6.Text = "Respaldo USB"
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.White
        Me.Label179.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.Location = New System.Drawing.Point(-4, 9)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(829, 25)
        Me.Label179.TabIndex = 128
        Me.Label179.Text = "Respaldo de la base de datos completa (en unidad extraible USB)"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(569, 65)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(138, 13)
        Me.Label162.TabIndex = 25
        Me.Label162.Text = "Fecha Ultimo Respaldo"
        '
        'LabelUR
        '
        Me.LabelUR.BackColor = System.Drawing.Color.Gray
        Me.LabelUR.Location = New System.Drawing.Point(569, 87)
        Me.LabelUR.Name = "LabelUR"
        Me.LabelUR.Size = New System.Drawing.Size(147, 23)
        Me.LabelUR.TabIndex = 24
        Me.LabelUR.Text = "0"
        Me.LabelUR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRESTA
        '
        Me.LabelRESTA.BackColor = System.Drawing.Color.Gray
        Me.LabelRESTA.Location = New System.Drawing.Point(245, 349)
        Me.LabelRESTA.Name = "LabelRESTA"
        Me.LabelRESTA.Size = New System.Drawing.Size(162, 23)
        Me.LabelRESTA.TabIndex = 23
        Me.LabelRESTA.Text = "0"
        Me.LabelRESTA.Visible = False
        '
        'LabelMB_necesarios
        '
        Me.LabelMB_necesarios.BackColor = System.Drawing.Color.Gray
        Me.LabelMB_necesarios.Location = New System.Drawing.Point(61, 372)
        Me.LabelMB_necesarios.Name = "LabelMB_necesarios"
        Me.LabelMB_necesarios.Size = New System.Drawing.Size(162, 23)
        Me.LabelMB_necesarios.TabIndex = 22
        Me.LabelMB_necesarios.Text = "0"
        Me.LabelMB_necesarios.Visible = False
        '
        'LabelMB_libres
        '
        Me.LabelMB_libres.BackColor = System.Drawing.Color.Gray
        Me.LabelMB_libres.Location = New System.Drawing.Point(61, 349)
        Me.LabelMB_libres.Name = "LabelMB_libres"
        Me.LabelMB_libres.Size = New System.Drawing.Size(162, 23)
        Me.LabelMB_libres.TabIndex = 21
        Me.LabelMB_libres.Text = "0"
        Me.LabelMB_libres.Visible = False
        '
        'LabelRESULT
        '
        Me.LabelRESULT.AutoSize = True
        Me.LabelRESULT.Location = New System.Drawing.Point(55, 349)
        Me.LabelRESULT.Name = "LabelRESULT"
        Me.LabelRESULT.Size = New System.Drawing.Size(0, 13)
        Me.LabelRESULT.TabIndex = 20
        '
        'LabelST
        '
        Me.LabelST.BackColor = System.Drawing.Color.Gray
        Me.LabelST.Location = New System.Drawing.Point(60, 321)
        Me.LabelST.Name = "LabelST"
        Me.LabelST.Size = New System.Drawing.Size(162, 23)
        Me.LabelST.TabIndex = 19
        '
        'LabelESPACIO
        '
        Me.LabelESPACIO.BackColor = System.Drawing.Color.Gray
        Me.LabelESPACIO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelESPACIO.Location = New System.Drawing.Point(60, 298)
        Me.LabelESPACIO.Name = "LabelESPACIO"
        Me.LabelESPACIO.Size = New System.Drawing.Size(162, 23)
        Me.LabelESPACIO.TabIndex = 18
        Me.LabelESPACIO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboBoxUNIDADES
        '
        Me.ComboBoxUNIDADES.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUNIDADES.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBoxUNIDADES.FormattingEnabled = True
        Me.ComboBoxUNIDADES.Location = New System.Drawing.Point(60, 270)
        Me.ComboBoxUNIDADES.Name = "ComboBoxUNIDADES"
        Me.ComboBoxUNIDADES.Size = New System.Drawing.Size(162, 26)
        Me.ComboBoxUNIDADES.TabIndex = 17
        '
        'ListBoxUNIDADES
        '
        Me.ListBoxUNIDADES.FormattingEnabled = True
        Me.ListBoxUNIDADES.Location = New System.Drawing.Point(583, 256)
        Me.ListBoxUNIDADES.Name = "ListBoxUNIDADES"
        Me.ListBoxUNIDADES.Size = New System.Drawing.Size(160, 121)
        Me.ListBoxUNIDADES.TabIndex = 16
        Me.ListBoxUNIDADES.Visible = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.SteelBlue
        Me.Button21.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button21.FlatAppearance.BorderSize = 0
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Location = New System.Drawing.Point(760, 83)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(144, 29)
        Me.Button21.TabIndex = 15
        Me.Button21.Text = "Buscar Unidad USB..."
        Me.Button21.UseVisualStyleBackColor = False
        Me.Button21.Visible = False
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(757, 61)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(62, 13)
        Me.Label164.TabIndex = 14
        Me.Label164.Text = "Restaurar"
        Me.Label164.Visible = False
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(322, 65)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(64, 13)
        Me.Label163.TabIndex = 13
        Me.Label163.Text = "Respaldar"
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.SteelBlue
        Me.Button20.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button20.Enabled = False
        Me.Button20.FlatAppearance.BorderSize = 0
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Location = New System.Drawing.Point(760, 119)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(144, 56)
        Me.Button20.TabIndex = 12
        Me.Button20.Text = "Copiar BASES de DATOS desde USB a -> Sistema"
        Me.Button20.UseVisualStyleBackColor = False
        Me.Button20.Visible = False
        '
        'LabelPORC
        '
        Me.LabelPORC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPORC.Location = New System.Drawing.Point(60, 218)
        Me.LabelPORC.Name = "LabelPORC"
        Me.LabelPORC.Size = New System.Drawing.Size(683, 23)
        Me.LabelPORC.TabIndex = 11
        Me.LabelPORC.Text = "0%"
        Me.LabelPORC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(60, 192)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(683, 23)
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 10
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(60, 167)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(174, 13)
        Me.Label161.TabIndex = 9
        Me.Label161.Text = "C:\VELNOTOR\GYM\SGP.cod"
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(60, 152)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(223, 13)
        Me.Label160.TabIndex = 8
        Me.Label160.Text = "C:\VELNOTOR\GYM\DATA\DATA1.mdb"
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(60, 137)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(217, 13)
        Me.Label159.TabIndex = 7
        Me.Label159.Text = "C:\VELNOTOR\GYM\DATA\DBVE.mdb"
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(60, 122)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(213, 13)
        Me.Label158.TabIndex = 6
        Me.Label158.Text = "C:\VELNOTOR\GYM\DATA\DBVI.mdb"
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(60, 107)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(210, 13)
        Me.Label157.TabIndex = 5
        Me.Label157.Text = "C:\VELNOTOR\GYM\DATA\DBA.mdb"
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(60, 88)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(165, 13)
        Me.Label156.TabIndex = 4
        Me.Label156.Text = "Archivos de Base de Datos:"
        '
        'ButtonRaUSB
        '
        Me.ButtonRaUSB.BackColor = System.Drawing.Color.SteelBlue
        Me.ButtonRaUSB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRaUSB.Enabled = False
        Me.ButtonRaUSB.FlatAppearance.BorderSize = 0
        Me.ButtonRaUSB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonRaUSB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRaUSB.Location = New System.Drawing.Point(325, 123)
        Me.ButtonRaUSB.Name = "ButtonRaUSB"
        Me.ButtonRaUSB.Size = New System.Drawing.Size(204, 56)
        Me.ButtonRaUSB.TabIndex = 3
        Me.ButtonRaUSB.Text = "Copiar Bases de Datos de Sistema a -> USB"
        Me.ButtonRaUSB.UseVisualStyleBackColor = False
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.Location = New System.Drawing.Point(60, 65)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(119, 13)
        Me.Label155.TabIndex = 2
        Me.Label155.Text = "Nombre de Negocio"
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.SteelBlue
        Me.Button18.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(325, 88)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(204, 29)
        Me.Button18.TabIndex = 1
        Me.Button18.Text = "Buscar Unidad USB..."
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(929, 670)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(195, 13)
        Me.Label14.TabIndex = 39
        Me.Label14.Text = "Sólo se permite una promoción por mes."
        Me.Label14.Visible = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.Button14.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Location = New System.Drawing.Point(932, 636)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(576, 31)
        Me.Button14.TabIndex = 38
        Me.Button14.Text = "Guardar Cambios"
        Me.Button14.UseVisualStyleBackColor = False
        Me.Button14.Visible = False
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(1288, 474)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(80, 13)
        Me.Label140.TabIndex = 37
        Me.Label140.Text = "DESCRIPCION"
        Me.Label140.Visible = False
        '
        'Text_DESC_07
        '
        Me.Text_DESC_07.Location = New System.Drawing.Point(1224, 610)
        Me.Text_DESC_07.MaxLength = 25
        Me.Text_DESC_07.Name = "Text_DESC_07"
        Me.Text_DESC_07.Size = New System.Drawing.Size(206, 20)
        Me.Text_DESC_07.TabIndex = 36
        Me.Text_DESC_07.Visible = False
        '
        'Text_DESC_06
        '
        Me.Text_DESC_06.Location = New System.Drawing.Point(1224, 590)
        Me.Text_DESC_06.MaxLength = 25
        Me.Text_DESC_06.Name = "Text_DESC_06"
        Me.Text_DESC_06.Size = New System.Drawing.Size(206, 20)
        Me.Text_DESC_06.TabIndex = 35
        Me.Text_DESC_06.Visible = False
        '
        'Text_DESC_05
        '
        Me.Text_DESC_05.Location = New System.Drawing.Point(1224, 570)
        Me.Text_DESC_05.MaxLength = 25
        Me.Text_DESC_05.Name = "Text_DESC_05"
        Me.Text_DESC_05.Size = New System.Drawing.Size(206, 20)
        Me.Text_DESC_05.TabIndex = 34
        Me.Text_DESC_05.Visible = False
        '
        'Text_DESC_04
        '
        Me.Text_DESC_04.Location = New System.Drawing.Point(1224, 550)
        Me.Text_DESC_04.MaxLength = 25
        Me.Text_DESC_04.Name = "Text_DESC_04"
        Me.Text_DESC_04.Size = New System.Drawing.Size(206, 20)
        Me.Text_DESC_04.TabIndex = 33
        Me.Text_DESC_04.Visible = False
        '
        'Text_DESC_03
        '
        Me.Text_DESC_03.Location = New System.Drawing.Point(1224, 530)
        Me.Text_DESC_03.MaxLength = 25
        Me.Text_DESC_03.Name = "Text_DESC_03"
        Me.Text_DESC_03.Size = New System.Drawing.Size(206, 20)
        Me.Text_DESC_03.TabIndex = 32
        Me.Text_DESC_03.Visible = False
        '
        'Text_DESC_02
        '
        Me.Text_DESC_02.Location = New System.Drawing.Point(1224, 510)
        Me.Text_DESC_02.MaxLength = 25
        Me.Text_DESC_02.Name = "Text_DESC_02"
        Me.Text_DESC_02.Size = New System.Drawing.Size(206, 20)
        Me.Text_DESC_02.TabIndex = 31
        Me.Text_DESC_02.Visible = False
        '
        'Text_DESC_01
        '
        Me.Text_DESC_01.Location = New System.Drawing.Point(1224, 490)
        Me.Text_DESC_01.MaxLength = 25
        Me.Text_DESC_01.Name = "Text_DESC_01"
        Me.Text_DESC_01.Size = New System.Drawing.Size(206, 20)
        Me.Text_DESC_01.TabIndex = 30
        Me.Text_DESC_01.Visible = False
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(1129, 474)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(47, 13)
        Me.Label139.TabIndex = 29
        Me.Label139.Text = "PRECIO"
        Me.Label139.Visible = False
        '
        'Text_PRECIO_07
        '
        Me.Text_PRECIO_07.Location = New System.Drawing.Point(1105, 610)
        Me.Text_PRECIO_07.MaxLength = 8
        Me.Text_PRECIO_07.Name = "Text_PRECIO_07"
        Me.Text_PRECIO_07.Size = New System.Drawing.Size(100, 20)
        Me.Text_PRECIO_07.TabIndex = 28
        Me.Text_PRECIO_07.Visible = False
        '
        'Text_PRECIO_06
        '
        Me.Text_PRECIO_06.Location = New System.Drawing.Point(1105, 590)
        Me.Text_PRECIO_06.MaxLength = 8
        Me.Text_PRECIO_06.Name = "Text_PRECIO_06"
        Me.Text_PRECIO_06.Size = New System.Drawing.Size(100, 20)
        Me.Text_PRECIO_06.TabIndex = 27
        Me.Text_PRECIO_06.Visible = False
        '
        'Text_PRECIO_05
        '
        Me.Text_PRECIO_05.Location = New System.Drawing.Point(1105, 570)
        Me.Text_PRECIO_05.MaxLength = 8
        Me.Text_PRECIO_05.Name = "Text_PRECIO_05"
        Me.Text_PRECIO_05.Size = New System.Drawing.Size(100, 20)
        Me.Text_PRECIO_05.TabIndex = 26
        Me.Text_PRECIO_05.Visible = False
        '
        'Text_PRECIO_04
        '
        Me.Text_PRECIO_04.Location = New System.Drawing.Point(1105, 550)
        Me.Text_PRECIO_04.MaxLength = 8
        Me.Text_PRECIO_04.Name = "Text_PRECIO_04"
        Me.Text_PRECIO_04.Size = New System.Drawing.Size(100, 20)
        Me.Text_PRECIO_04.TabIndex = 25
        Me.Text_PRECIO_04.Visible = False
        '
        'Text_PRECIO_03
        '
        Me.Text_PRECIO_03.Location = New System.Drawing.Point(1105, 530)
        Me.Text_PRECIO_03.MaxLength = 8
        Me.Text_PRECIO_03.Name = "Text_PRECIO_03"
        Me.Text_PRECIO_03.Size = New System.Drawing.Size(100, 20)
        Me.Text_PRECIO_03.TabIndex = 24
        Me.Text_PRECIO_03.Visible = False
        '
        'Text_PRECIO_02
        '
        Me.Text_PRECIO_02.Location = New System.Drawing.Point(1105, 510)
        Me.Text_PRECIO_02.MaxLength = 8
        Me.Text_PRECIO_02.Name = "Text_PRECIO_02"
        Me.Text_PRECIO_02.Size = New System.Drawing.Size(100, 20)
        Me.Text_PRECIO_02.TabIndex = 23
        Me.Text_PRECIO_02.Visible = False
        '
        'Text_PRECIO_01
        '
        Me.Text_PRECIO_01.Location = New System.Drawing.Point(1105, 490)
        Me.Text_PRECIO_01.MaxLength = 8
        Me.Text_PRECIO_01.Name = "Text_PRECIO_01"
        Me.Text_PRECIO_01.Size = New System.Drawing.Size(100, 20)
        Me.Text_PRECIO_01.TabIndex = 22
        Me.Text_PRECIO_01.Visible = False
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(929, 612)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(101, 13)
        Me.Label138.TabIndex = 21
        Me.Label138.Text = "Cantidad de Meses:"
        Me.Label138.Visible = False
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(929, 592)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(101, 13)
        Me.Label137.TabIndex = 20
        Me.Label137.Text = "Cantidad de Meses:"
        Me.Label137.Visible = False
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(929, 572)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(101, 13)
        Me.Label136.TabIndex = 19
        Me.Label136.Text = "Cantidad de Meses:"
        Me.Label136.Visible = False
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(929, 552)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(101, 13)
        Me.Label135.TabIndex = 18
        Me.Label135.Text = "Cantidad de Meses:"
        Me.Label135.Visible = False
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(929, 532)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(101, 13)
        Me.Label134.TabIndex = 17
        Me.Label134.Text = "Cantidad de Meses:"
        Me.Label134.Visible = False
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(929, 512)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(101, 13)
        Me.Label133.TabIndex = 16
        Me.Label133.Text = "Cantidad de Meses:"
        Me.Label133.Visible = False
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(929, 492)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(101, 13)
        Me.Label132.TabIndex = 15
        Me.Label132.Text = "Cantidad de Meses:"
        Me.Label132.Visible = False
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Location = New System.Drawing.Point(877, 433)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(466, 13)
        Me.Label131.TabIndex = 14
        Me.Label131.Text = "En la venta de Meses: Al seleccionar la cantidad de meses aplica la promoción auto" & _
    "máticamente."
        Me.Label131.Visible = False
        '
        'Check_SINO_07
        '
        Me.Check_SINO_07.AutoSize = True
        Me.Check_SINO_07.Location = New System.Drawing.Point(1449, 612)
        Me.Check_SINO_07.Name = "Check_SINO_07"
        Me.Check_SINO_07.Size = New System.Drawing.Size(59, 17)
        Me.Check_SINO_07.TabIndex = 13
        Me.Check_SINO_07.Text = "Activar"
        Me.Check_SINO_07.UseVisualStyleBackColor = True
        Me.Check_SINO_07.Visible = False
        '
        'Num_PROMO_07
        '
        Me.Num_PROMO_07.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Num_PROMO_07.Location = New System.Drawing.Point(1049, 610)
        Me.Num_PROMO_07.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_PROMO_07.Name = "Num_PROMO_07"
        Me.Num_PROMO_07.ReadOnly = True
        Me.Num_PROMO_07.Size = New System.Drawing.Size(40, 20)
        Me.Num_PROMO_07.TabIndex = 12
        Me.Num_PROMO_07.Value = New Decimal(New Integer() {12, 0, 0, 0})
        Me.Num_PROMO_07.Visible = False
        '
        'Num_PROMO_06
        '
        Me.Num_PROMO_06.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Num_PROMO_06.Location = New System.Drawing.Point(1049, 590)
        Me.Num_PROMO_06.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_PROMO_06.Name = "Num_PROMO_06"
        Me.Num_PROMO_06.ReadOnly = True
        Me.Num_PROMO_06.Size = New System.Drawing.Size(40, 20)
        Me.Num_PROMO_06.TabIndex = 11
        Me.Num_PROMO_06.Value = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Num_PROMO_06.Visible = False
        '
        'Num_PROMO_05
        '
        Me.Num_PROMO_05.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Num_PROMO_05.Location = New System.Drawing.Point(1049, 570)
        Me.Num_PROMO_05.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_PROMO_05.Name = "Num_PROMO_05"
        Me.Num_PROMO_05.ReadOnly = True
        Me.Num_PROMO_05.Size = New System.Drawing.Size(40, 20)
        Me.Num_PROMO_05.TabIndex = 10
        Me.Num_PROMO_05.Value = New Decimal(New Integer() {6, 0, 0, 0})
        Me.Num_PROMO_05.Visible = False
        '
        'Num_PROMO_04
        '
        Me.Num_PROMO_04.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Num_PROMO_04.Location = New System.Drawing.Point(1049, 550)
        Me.Num_PROMO_04.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_PROMO_04.Name = "Num_PROMO_04"
        Me.Num_PROMO_04.ReadOnly = True
        Me.Num_PROMO_04.Size = New System.Drawing.Size(40, 20)
        Me.Num_PROMO_04.TabIndex = 9
        Me.Num_PROMO_04.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Num_PROMO_04.Visible = False
        '
        'Num_PROMO_03
        '
        Me.Num_PROMO_03.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Num_PROMO_03.Location = New System.Drawing.Point(1049, 530)
        Me.Num_PROMO_03.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_PROMO_03.Name = "Num_PROMO_03"
        Me.Num_PROMO_03.ReadOnly = True
        Me.Num_PROMO_03.Size = New System.Drawing.Size(40, 20)
        Me.Num_PROMO_03.TabIndex = 8
        Me.Num_PROMO_03.Value = New Decimal(New Integer() {4, 0, 0, 0})
        Me.Num_PROMO_03.Visible = False
        '
        'Num_PROMO_02
        '
        Me.Num_PROMO_02.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Num_PROMO_02.Location = New System.Drawing.Point(1049, 510)
        Me.Num_PROMO_02.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_PROMO_02.Name = "Num_PROMO_02"
        Me.Num_PROMO_02.ReadOnly = True
        Me.Num_PROMO_02.Size = New System.Drawing.Size(40, 20)
        Me.Num_PROMO_02.TabIndex = 7
        Me.Num_PROMO_02.Value = New Decimal(New Integer() {3, 0, 0, 0})
        Me.Num_PROMO_02.Visible = False
        '
        'Num_PROMO_01
        '
        Me.Num_PROMO_01.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Num_PROMO_01.Location = New System.Drawing.Point(1049, 490)
        Me.Num_PROMO_01.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_PROMO_01.Name = "Num_PROMO_01"
        Me.Num_PROMO_01.ReadOnly = True
        Me.Num_PROMO_01.Size = New System.Drawing.Size(40, 20)
        Me.Num_PROMO_01.TabIndex = 6
        Me.Num_PROMO_01.Value = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Num_PROMO_01.Visible = False
        '
        'Check_SINO_06
        '
        Me.Check_SINO_06.AutoSize = True
        Me.Check_SINO_06.Location = New System.Drawing.Point(1449, 592)
        Me.Check_SINO_06.Name = "Check_SINO_06"
        Me.Check_SINO_06.Size = New System.Drawing.Size(59, 17)
        Me.Check_SINO_06.TabIndex = 5
        Me.Check_SINO_06.Text = "Activar"
        Me.Check_SINO_06.UseVisualStyleBackColor = True
        Me.Check_SINO_06.Visible = False
        '
        'Check_SINO_05
        '
        Me.Check_SINO_05.AutoSize = True
        Me.Check_SINO_05.Location = New System.Drawing.Point(1449, 572)
        Me.Check_SINO_05.Name = "Check_SINO_05"
        Me.Check_SINO_05.Size = New System.Drawing.Size(59, 17)
        Me.Check_SINO_05.TabIndex = 4
        Me.Check_SINO_05.Text = "Activar"
        Me.Check_SINO_05.UseVisualStyleBackColor = True
        Me.Check_SINO_05.Visible = False
        '
        'Check_SINO_04
        '
        Me.Check_SINO_04.AutoSize = True
        Me.Check_SINO_04.Location = New System.Drawing.Point(1449, 552)
        Me.Check_SINO_04.Name = "Check_SINO_04"
        Me.Check_SINO_04.Size = New System.Drawing.Size(59, 17)
        Me.Check_SINO_04.TabIndex = 3
        Me.Check_SINO_04.Text = "Activar"
        Me.Check_SINO_04.UseVisualStyleBackColor = True
        Me.Check_SINO_04.Visible = False
        '
        'Check_SINO_03
        '
        Me.Check_SINO_03.AutoSize = True
        Me.Check_SINO_03.Location = New System.Drawing.Point(1449, 532)
        Me.Check_SINO_03.Name = "Check_SINO_03"
        Me.Check_SINO_03.Size = New System.Drawing.Size(59, 17)
        Me.Check_SINO_03.TabIndex = 2
        Me.Check_SINO_03.Text = "Activar"
        Me.Check_SINO_03.UseVisualStyleBackColor = True
        Me.Check_SINO_03.Visible = False
        '
        'Check_SINO_02
        '
        Me.Check_SINO_02.AutoSize = True
        Me.Check_SINO_02.Location = New System.Drawing.Point(1449, 512)
        Me.Check_SINO_02.Name = "Check_SINO_02"
        Me.Check_SINO_02.Size = New System.Drawing.Size(59, 17)
        Me.Check_SINO_02.TabIndex = 1
        Me.Check_SINO_02.Text = "Activar"
        Me.Check_SINO_02.UseVisualStyleBackColor = True
        Me.Check_SINO_02.Visible = False
        '
        'Check_SINO_01
        '
        Me.Check_SINO_01.AutoSize = True
        Me.Check_SINO_01.Location = New System.Drawing.Point(1449, 492)
        Me.Check_SINO_01.Name = "Check_SINO_01"
        Me.Check_SINO_01.Size = New System.Drawing.Size(59, 17)
        Me.Check_SINO_01.TabIndex = 0
        Me.Check_SINO_01.Text = "Activar"
        Me.Check_SINO_01.UseVisualStyleBackColor = True
        Me.Check_SINO_01.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button3.Location = New System.Drawing.Point(918, 433)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(663, 24)
        Me.Button3.TabIndex = 90
        Me.Button3.Text = "Guardar"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(1505, 84)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(37, 13)
        Me.Label33.TabIndex = 125
        Me.Label33.Text = "Precio"
        Me.Label33.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(1426, 84)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(57, 13)
        Me.Label34.TabIndex = 124
        Me.Label34.Text = "Nom-Corto"
        Me.Label34.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(1280, 84)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(63, 13)
        Me.Label35.TabIndex = 123
        Me.Label35.Text = "Descripción"
        Me.Label35.Visible = False
        '
        'TextBox_PRE30
        '
        Me.TextBox_PRE30.Enabled = False
        Me.TextBox_PRE30.Location = New System.Drawing.Point(1508, 397)
        Me.TextBox_PRE30.Name = "TextBox_PRE30"
        Me.TextBox_PRE30.ReadOnly = True
        Me.TextBox_PRE30.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE30.TabIndex = 89
        Me.TextBox_PRE30.Visible = False
        '
        'TextBox_PRE29
        '
        Me.TextBox_PRE29.Enabled = False
        Me.TextBox_PRE29.Location = New System.Drawing.Point(1508, 376)
        Me.TextBox_PRE29.Name = "TextBox_PRE29"
        Me.TextBox_PRE29.ReadOnly = True
        Me.TextBox_PRE29.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE29.TabIndex = 86
        Me.TextBox_PRE29.Visible = False
        '
        'TextBox_PRE28
        '
        Me.TextBox_PRE28.Enabled = False
        Me.TextBox_PRE28.Location = New System.Drawing.Point(1508, 355)
        Me.TextBox_PRE28.Name = "TextBox_PRE28"
        Me.TextBox_PRE28.ReadOnly = True
        Me.TextBox_PRE28.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE28.TabIndex = 83
        Me.TextBox_PRE28.Visible = False
        '
        'TextBox_PRE27
        '
        Me.TextBox_PRE27.Enabled = False
        Me.TextBox_PRE27.Location = New System.Drawing.Point(1508, 334)
        Me.TextBox_PRE27.Name = "TextBox_PRE27"
        Me.TextBox_PRE27.ReadOnly = True
        Me.TextBox_PRE27.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE27.TabIndex = 80
        Me.TextBox_PRE27.Visible = False
        '
        'TextBox_PRE26
        '
        Me.TextBox_PRE26.Enabled = False
        Me.TextBox_PRE26.Location = New System.Drawing.Point(1508, 313)
        Me.TextBox_PRE26.Name = "TextBox_PRE26"
        Me.TextBox_PRE26.ReadOnly = True
        Me.TextBox_PRE26.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE26.TabIndex = 77
        Me.TextBox_PRE26.Visible = False
        '
        'TextBox_PRE25
        '
        Me.TextBox_PRE25.Enabled = False
        Me.TextBox_PRE25.Location = New System.Drawing.Point(1508, 292)
        Me.TextBox_PRE25.Name = "TextBox_PRE25"
        Me.TextBox_PRE25.ReadOnly = True
        Me.TextBox_PRE25.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE25.TabIndex = 74
        Me.TextBox_PRE25.Visible = False
        '
        'TextBox_PRE24
        '
        Me.TextBox_PRE24.Enabled = False
        Me.TextBox_PRE24.Location = New System.Drawing.Point(1508, 271)
        Me.TextBox_PRE24.Name = "TextBox_PRE24"
        Me.TextBox_PRE24.ReadOnly = True
        Me.TextBox_PRE24.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE24.TabIndex = 71
        Me.TextBox_PRE24.Visible = False
        '
        'TextBox_PRE23
        '
        Me.TextBox_PRE23.Enabled = False
        Me.TextBox_PRE23.Location = New System.Drawing.Point(1508, 250)
        Me.TextBox_PRE23.Name = "TextBox_PRE23"
        Me.TextBox_PRE23.ReadOnly = True
        Me.TextBox_PRE23.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE23.TabIndex = 68
        Me.TextBox_PRE23.Visible = False
        '
        'TextBox_PRE22
        '
        Me.TextBox_PRE22.Enabled = False
        Me.TextBox_PRE22.Location = New System.Drawing.Point(1508, 229)
        Me.TextBox_PRE22.Name = "TextBox_PRE22"
        Me.TextBox_PRE22.ReadOnly = True
        Me.TextBox_PRE22.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE22.TabIndex = 65
        Me.TextBox_PRE22.Visible = False
        '
        'TextBox_PRE21
        '
        Me.TextBox_PRE21.Enabled = False
        Me.TextBox_PRE21.Location = New System.Drawing.Point(1508, 208)
        Me.TextBox_PRE21.Name = "TextBox_PRE21"
        Me.TextBox_PRE21.ReadOnly = True
        Me.TextBox_PRE21.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE21.TabIndex = 62
        Me.TextBox_PRE21.Visible = False
        '
        'TextBox_PRE20
        '
        Me.TextBox_PRE20.Enabled = False
        Me.TextBox_PRE20.Location = New System.Drawing.Point(1508, 187)
        Me.TextBox_PRE20.Name = "TextBox_PRE20"
        Me.TextBox_PRE20.ReadOnly = True
        Me.TextBox_PRE20.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE20.TabIndex = 59
        Me.TextBox_PRE20.Visible = False
        '
        'TextBox_PRE19
        '
        Me.TextBox_PRE19.Enabled = False
        Me.TextBox_PRE19.Location = New System.Drawing.Point(1508, 166)
        Me.TextBox_PRE19.Name = "TextBox_PRE19"
        Me.TextBox_PRE19.ReadOnly = True
        Me.TextBox_PRE19.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE19.TabIndex = 56
        Me.TextBox_PRE19.Visible = False
        '
        'TextBox_PRE18
        '
        Me.TextBox_PRE18.Enabled = False
        Me.TextBox_PRE18.Location = New System.Drawing.Point(1508, 145)
        Me.TextBox_PRE18.Name = "TextBox_PRE18"
        Me.TextBox_PRE18.ReadOnly = True
        Me.TextBox_PRE18.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE18.TabIndex = 53
        Me.TextBox_PRE18.Visible = False
        '
        'TextBox_PRE17
        '
        Me.TextBox_PRE17.Enabled = False
        Me.TextBox_PRE17.Location = New System.Drawing.Point(1508, 124)
        Me.TextBox_PRE17.Name = "TextBox_PRE17"
        Me.TextBox_PRE17.ReadOnly = True
        Me.TextBox_PRE17.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE17.TabIndex = 50
        Me.TextBox_PRE17.Visible = False
        '
        'TextBox_PRE16
        '
        Me.TextBox_PRE16.Enabled = False
        Me.TextBox_PRE16.Location = New System.Drawing.Point(1508, 103)
        Me.TextBox_PRE16.Name = "TextBox_PRE16"
        Me.TextBox_PRE16.ReadOnly = True
        Me.TextBox_PRE16.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE16.TabIndex = 47
        Me.TextBox_PRE16.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(1254, 400)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 13)
        Me.Label36.TabIndex = 107
        Me.Label36.Text = "B30"
        Me.Label36.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(1254, 379)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(26, 13)
        Me.Label37.TabIndex = 106
        Me.Label37.Text = "B29"
        Me.Label37.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(1254, 358)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 13)
        Me.Label38.TabIndex = 105
        Me.Label38.Text = "B28"
        Me.Label38.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(1254, 337)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(26, 13)
        Me.Label39.TabIndex = 104
        Me.Label39.Text = "B27"
        Me.Label39.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(1254, 316)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(26, 13)
        Me.Label40.TabIndex = 103
        Me.Label40.Text = "B26"
        Me.Label40.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(1254, 295)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(26, 13)
        Me.Label41.TabIndex = 102
        Me.Label41.Text = "B25"
        Me.Label41.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(1254, 274)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(26, 13)
        Me.Label42.TabIndex = 101
        Me.Label42.Text = "B24"
        Me.Label42.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(1254, 253)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(26, 13)
        Me.Label43.TabIndex = 100
        Me.Label43.Text = "B23"
        Me.Label43.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(1254, 232)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(26, 13)
        Me.Label44.TabIndex = 99
        Me.Label44.Text = "B22"
        Me.Label44.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(1254, 211)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(26, 13)
        Me.Label45.TabIndex = 98
        Me.Label45.Text = "B21"
        Me.Label45.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(1254, 190)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(26, 13)
        Me.Label46.TabIndex = 97
        Me.Label46.Text = "B20"
        Me.Label46.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(1254, 169)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(26, 13)
        Me.Label47.TabIndex = 96
        Me.Label47.Text = "B19"
        Me.Label47.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(1254, 148)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(26, 13)
        Me.Label48.TabIndex = 95
        Me.Label48.Text = "B18"
        Me.Label48.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(1254, 127)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(26, 13)
        Me.Label49.TabIndex = 94
        Me.Label49.Text = "B17"
        Me.Label49.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(1254, 106)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(26, 13)
        Me.Label50.TabIndex = 93
        Me.Label50.Text = "B16"
        Me.Label50.Visible = False
        '
        'TextBox_NOM30
        '
        Me.TextBox_NOM30.Enabled = False
        Me.TextBox_NOM30.Location = New System.Drawing.Point(1429, 397)
        Me.TextBox_NOM30.Name = "TextBox_NOM30"
        Me.TextBox_NOM30.ReadOnly = True
        Me.TextBox_NOM30.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM30.TabIndex = 88
        Me.TextBox_NOM30.Visible = False
        '
        'TextBox_DES30
        '
        Me.TextBox_DES30.Enabled = False
        Me.TextBox_DES30.Location = New System.Drawing.Point(1280, 397)
        Me.TextBox_DES30.Name = "TextBox_DES30"
        Me.TextBox_DES30.ReadOnly = True
        Me.TextBox_DES30.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES30.TabIndex = 87
        Me.TextBox_DES30.Visible = False
        '
        'TextBox_NOM29
        '
        Me.TextBox_NOM29.Enabled = False
        Me.TextBox_NOM29.Location = New System.Drawing.Point(1429, 376)
        Me.TextBox_NOM29.Name = "TextBox_NOM29"
        Me.TextBox_NOM29.ReadOnly = True
        Me.TextBox_NOM29.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM29.TabIndex = 85
        Me.TextBox_NOM29.Visible = False
        '
        'TextBox_DES29
        '
        Me.TextBox_DES29.Enabled = False
        Me.TextBox_DES29.Location = New System.Drawing.Point(1280, 376)
        Me.TextBox_DES29.Name = "TextBox_DES29"
        Me.TextBox_DES29.ReadOnly = True
        Me.TextBox_DES29.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES29.TabIndex = 84
        Me.TextBox_DES29.Visible = False
        '
        'TextBox_NOM28
        '
        Me.TextBox_NOM28.Enabled = False
        Me.TextBox_NOM28.Location = New System.Drawing.Point(1429, 355)
        Me.TextBox_NOM28.Name = "TextBox_NOM28"
        Me.TextBox_NOM28.ReadOnly = True
        Me.TextBox_NOM28.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM28.TabIndex = 82
        Me.TextBox_NOM28.Visible = False
        '
        'TextBox_DES28
        '
        Me.TextBox_DES28.Enabled = False
        Me.TextBox_DES28.Location = New System.Drawing.Point(1280, 355)
        Me.TextBox_DES28.Name = "TextBox_DES28"
        Me.TextBox_DES28.ReadOnly = True
        Me.TextBox_DES28.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES28.TabIndex = 81
        Me.TextBox_DES28.Visible = False
        '
        'TextBox_NOM27
        '
        Me.TextBox_NOM27.Enabled = False
        Me.TextBox_NOM27.Location = New System.Drawing.Point(1429, 334)
        Me.TextBox_NOM27.Name = "TextBox_NOM27"
        Me.TextBox_NOM27.ReadOnly = True
        Me.TextBox_NOM27.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM27.TabIndex = 79
        Me.TextBox_NOM27.Visible = False
        '
        'TextBox_DES27
        '
        Me.TextBox_DES27.Enabled = False
        Me.TextBox_DES27.Location = New System.Drawing.Point(1280, 334)
        Me.TextBox_DES27.Name = "TextBox_DES27"
        Me.TextBox_DES27.ReadOnly = True
        Me.TextBox_DES27.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES27.TabIndex = 78
        Me.TextBox_DES27.Visible = False
        '
        'TextBox_NOM26
        '
        Me.TextBox_NOM26.Enabled = False
        Me.TextBox_NOM26.Location = New System.Drawing.Point(1429, 313)
        Me.TextBox_NOM26.Name = "TextBox_NOM26"
        Me.TextBox_NOM26.ReadOnly = True
        Me.TextBox_NOM26.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM26.TabIndex = 76
        Me.TextBox_NOM26.Visible = False
        '
        'TextBox_DES26
        '
        Me.TextBox_DES26.Enabled = False
        Me.TextBox_DES26.Location = New System.Drawing.Point(1280, 313)
        Me.TextBox_DES26.Name = "TextBox_DES26"
        Me.TextBox_DES26.ReadOnly = True
        Me.TextBox_DES26.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES26.TabIndex = 75
        Me.TextBox_DES26.Visible = False
        '
        'TextBox_NOM25
        '
        Me.TextBox_NOM25.Enabled = False
        Me.TextBox_NOM25.Location = New System.Drawing.Point(1429, 292)
        Me.TextBox_NOM25.Name = "TextBox_NOM25"
        Me.TextBox_NOM25.ReadOnly = True
        Me.TextBox_NOM25.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM25.TabIndex = 73
        Me.TextBox_NOM25.Visible = False
        '
        'TextBox_DES25
        '
        Me.TextBox_DES25.Enabled = False
        Me.TextBox_DES25.Location = New System.Drawing.Point(1280, 292)
        Me.TextBox_DES25.Name = "TextBox_DES25"
        Me.TextBox_DES25.ReadOnly = True
        Me.TextBox_DES25.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES25.TabIndex = 72
        Me.TextBox_DES25.Visible = False
        '
        'TextBox_NOM24
        '
        Me.TextBox_NOM24.Enabled = False
        Me.TextBox_NOM24.Location = New System.Drawing.Point(1429, 271)
        Me.TextBox_NOM24.Name = "TextBox_NOM24"
        Me.TextBox_NOM24.ReadOnly = True
        Me.TextBox_NOM24.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM24.TabIndex = 70
        Me.TextBox_NOM24.Visible = False
        '
        'TextBox_DES24
        '
        Me.TextBox_DES24.Enabled = False
        Me.TextBox_DES24.Location = New System.Drawing.Point(1280, 271)
        Me.TextBox_DES24.Name = "TextBox_DES24"
        Me.TextBox_DES24.ReadOnly = True
        Me.TextBox_DES24.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES24.TabIndex = 69
        Me.TextBox_DES24.Visible = False
        '
        'TextBox_NOM23
        '
        Me.TextBox_NOM23.Enabled = False
        Me.TextBox_NOM23.Location = New System.Drawing.Point(1429, 250)
        Me.TextBox_NOM23.Name = "TextBox_NOM23"
        Me.TextBox_NOM23.ReadOnly = True
        Me.TextBox_NOM23.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM23.TabIndex = 67
        Me.TextBox_NOM23.Visible = False
        '
        'TextBox_DES23
        '
        Me.TextBox_DES23.Enabled = False
        Me.TextBox_DES23.Location = New System.Drawing.Point(1280, 250)
        Me.TextBox_DES23.Name = "TextBox_DES23"
        Me.TextBox_DES23.ReadOnly = True
        Me.TextBox_DES23.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES23.TabIndex = 66
        Me.TextBox_DES23.Visible = False
        '
        'TextBox_NOM22
        '
        Me.TextBox_NOM22.Enabled = False
        Me.TextBox_NOM22.Location = New System.Drawing.Point(1429, 229)
        Me.TextBox_NOM22.Name = "TextBox_NOM22"
        Me.TextBox_NOM22.ReadOnly = True
        Me.TextBox_NOM22.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM22.TabIndex = 64
        Me.TextBox_NOM22.Visible = False
        '
        'TextBox_DES22
        '
        Me.TextBox_DES22.Enabled = False
        Me.TextBox_DES22.Location = New System.Drawing.Point(1280, 229)
        Me.TextBox_DES22.Name = "TextBox_DES22"
        Me.TextBox_DES22.ReadOnly = True
        Me.TextBox_DES22.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES22.TabIndex = 63
        Me.TextBox_DES22.Visible = False
        '
        'TextBox_NOM21
        '
        Me.TextBox_NOM21.Enabled = False
        Me.TextBox_NOM21.Location = New System.Drawing.Point(1429, 208)
        Me.TextBox_NOM21.Name = "TextBox_NOM21"
        Me.TextBox_NOM21.ReadOnly = True
        Me.TextBox_NOM21.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM21.TabIndex = 61
        Me.TextBox_NOM21.Visible = False
        '
        'TextBox_DES21
        '
        Me.TextBox_DES21.Enabled = False
        Me.TextBox_DES21.Location = New System.Drawing.Point(1280, 208)
        Me.TextBox_DES21.Name = "TextBox_DES21"
        Me.TextBox_DES21.ReadOnly = True
        Me.TextBox_DES21.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES21.TabIndex = 60
        Me.TextBox_DES21.Visible = False
        '
        'TextBox_NOM20
        '
        Me.TextBox_NOM20.Enabled = False
        Me.TextBox_NOM20.Location = New System.Drawing.Point(1429, 187)
        Me.TextBox_NOM20.Name = "TextBox_NOM20"
        Me.TextBox_NOM20.ReadOnly = True
        Me.TextBox_NOM20.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM20.TabIndex = 58
        Me.TextBox_NOM20.Visible = False
        '
        'TextBox_DES20
        '
        Me.TextBox_DES20.Enabled = False
        Me.TextBox_DES20.Location = New System.Drawing.Point(1280, 187)
        Me.TextBox_DES20.Name = "TextBox_DES20"
        Me.TextBox_DES20.ReadOnly = True
        Me.TextBox_DES20.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES20.TabIndex = 57
        Me.TextBox_DES20.Visible = False
        '
        'TextBox_NOM19
        '
        Me.TextBox_NOM19.Enabled = False
        Me.TextBox_NOM19.Location = New System.Drawing.Point(1429, 166)
        Me.TextBox_NOM19.Name = "TextBox_NOM19"
        Me.TextBox_NOM19.ReadOnly = True
        Me.TextBox_NOM19.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM19.TabIndex = 55
        Me.TextBox_NOM19.Visible = False
        '
        'TextBox_DES19
        '
        Me.TextBox_DES19.Enabled = False
        Me.TextBox_DES19.Location = New System.Drawing.Point(1280, 166)
        Me.TextBox_DES19.Name = "TextBox_DES19"
        Me.TextBox_DES19.ReadOnly = True
        Me.TextBox_DES19.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES19.TabIndex = 54
        Me.TextBox_DES19.Visible = False
        '
        'TextBox_NOM18
        '
        Me.TextBox_NOM18.Enabled = False
        Me.TextBox_NOM18.Location = New System.Drawing.Point(1429, 145)
        Me.TextBox_NOM18.Name = "TextBox_NOM18"
        Me.TextBox_NOM18.ReadOnly = True
        Me.TextBox_NOM18.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM18.TabIndex = 52
        Me.TextBox_NOM18.Visible = False
        '
        'TextBox_DES18
        '
        Me.TextBox_DES18.Enabled = False
        Me.TextBox_DES18.Location = New System.Drawing.Point(1280, 145)
        Me.TextBox_DES18.Name = "TextBox_DES18"
        Me.TextBox_DES18.ReadOnly = True
        Me.TextBox_DES18.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES18.TabIndex = 51
        Me.TextBox_DES18.Visible = False
        '
        'TextBox_NOM17
        '
        Me.TextBox_NOM17.Enabled = False
        Me.TextBox_NOM17.Location = New System.Drawing.Point(1429, 124)
        Me.TextBox_NOM17.Name = "TextBox_NOM17"
        Me.TextBox_NOM17.ReadOnly = True
        Me.TextBox_NOM17.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM17.TabIndex = 49
        Me.TextBox_NOM17.Visible = False
        '
        'TextBox_DES17
        '
        Me.TextBox_DES17.Enabled = False
        Me.TextBox_DES17.Location = New System.Drawing.Point(1280, 124)
        Me.TextBox_DES17.Name = "TextBox_DES17"
        Me.TextBox_DES17.ReadOnly = True
        Me.TextBox_DES17.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES17.TabIndex = 48
        Me.TextBox_DES17.Visible = False
        '
    End Sub

End Class
