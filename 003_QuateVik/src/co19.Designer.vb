<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class co19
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(co19))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NFECHA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.d1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelINI = New System.Windows.Forms.Label()
        Me.LabelFIN = New System.Windows.Forms.Label()
        Me.DataVISUAL = New System.Windows.Forms.DataGridView()
        Me.SOCIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SOCIONOM = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FECHA1a = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DIAS1a = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FECHA2a = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DIAS2a = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VERIFICADO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataVISUAL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkOrange
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Orange
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(16, 257)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(198, 47)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Procesar..."
        Me.Button1.UseVisualStyleBackColor = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(15, 88)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(479, 26)
        Me.DateTimePicker1.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(430, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Fecha de primer dia cerrado de las instalaciones deportivas:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 162)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(398, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Fecha de primer dia en el que se reanudan actividades:"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DateTimePicker2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Location = New System.Drawing.Point(15, 187)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(479, 26)
        Me.DateTimePicker2.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.LimeGreen
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LawnGreen
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(296, 257)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(198, 47)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Guardar cambios!!"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 431)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(482, 252)
        Me.DataGridView1.TabIndex = 6
        Me.DataGridView1.Visible = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.ColumnHeadersVisible = False
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.NFECHA, Me.d1})
        Me.DataGridView2.Location = New System.Drawing.Point(155, 431)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.Size = New System.Drawing.Size(139, 252)
        Me.DataGridView2.TabIndex = 8
        Me.DataGridView2.Visible = False
        '
        'ID
        '
        Me.ID.HeaderText = "#Socio"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 45
        '
        'NFECHA
        '
        Me.NFECHA.HeaderText = "Nueva Fecha"
        Me.NFECHA.Name = "NFECHA"
        Me.NFECHA.ReadOnly = True
        Me.NFECHA.Width = 95
        '
        'd1
        '
        Me.d1.HeaderText = "Días"
        Me.d1.Name = "d1"
        Me.d1.ReadOnly = True
        Me.d1.Width = 45
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(500, 449)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(417, 12)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Se muestran sólo los usuarios que se encuentren vigentes de acuerdo a la primer f" & _
    "echa seleccionada."
        '
        'LabelINI
        '
        Me.LabelINI.AutoSize = True
        Me.LabelINI.Location = New System.Drawing.Point(381, 43)
        Me.LabelINI.Name = "LabelINI"
        Me.LabelINI.Size = New System.Drawing.Size(50, 13)
        Me.LabelINI.TabIndex = 11
        Me.LabelINI.Text = "Fecha ini"
        Me.LabelINI.Visible = False
        '
        'LabelFIN
        '
        Me.LabelFIN.AutoSize = True
        Me.LabelFIN.Location = New System.Drawing.Point(381, 149)
        Me.LabelFIN.Name = "LabelFIN"
        Me.LabelFIN.Size = New System.Drawing.Size(51, 13)
        Me.LabelFIN.TabIndex = 12
        Me.LabelFIN.Text = "Fecha fin"
        Me.LabelFIN.Visible = False
        '
        'DataVISUAL
        '
        Me.DataVISUAL.AllowUserToAddRows = False
        Me.DataVISUAL.AllowUserToDeleteRows = False
        Me.DataVISUAL.AllowUserToResizeColumns = False
        Me.DataVISUAL.AllowUserToResizeRows = False
        Me.DataVISUAL.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataVISUAL.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataVISUAL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataVISUAL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataVISUAL.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SOCIO, Me.SOCIONOM, Me.FECHA1a, Me.DIAS1a, Me.FECHA2a, Me.DIAS2a, Me.VERIFICADO})
        Me.DataVISUAL.Location = New System.Drawing.Point(500, 63)
        Me.DataVISUAL.Name = "DataVISUAL"
        Me.DataVISUAL.ReadOnly = True
        Me.DataVISUAL.RowHeadersVisible = False
        Me.DataVISUAL.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataVISUAL.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataVISUAL.Size = New System.Drawing.Size(576, 383)
        Me.DataVISUAL.TabIndex = 13
        '
        'SOCIO
        '
        Me.SOCIO.HeaderText = "#Socio"
        Me.SOCIO.Name = "SOCIO"
        Me.SOCIO.ReadOnly = True
        Me.SOCIO.Width = 45
        '
        'SOCIONOM
        '
        Me.SOCIONOM.HeaderText = "Nombre"
        Me.SOCIONOM.Name = "SOCIONOM"
        Me.SOCIONOM.ReadOnly = True
        Me.SOCIONOM.Width = 200
        '
        'FECHA1a
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FECHA1a.DefaultCellStyle = DataGridViewCellStyle2
        Me.FECHA1a.HeaderText = "Fecha Original"
        Me.FECHA1a.Name = "FECHA1a"
        Me.FECHA1a.ReadOnly = True
        Me.FECHA1a.Width = 95
        '
        'DIAS1a
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DIAS1a.DefaultCellStyle = DataGridViewCellStyle3
        Me.DIAS1a.HeaderText = "Días"
        Me.DIAS1a.Name = "DIAS1a"
        Me.DIAS1a.ReadOnly = True
        Me.DIAS1a.Width = 45
        '
        'FECHA2a
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.FECHA2a.DefaultCellStyle = DataGridViewCellStyle4
        Me.FECHA2a.HeaderText = "Nueva Fecha"
        Me.FECHA2a.Name = "FECHA2a"
        Me.FECHA2a.ReadOnly = True
        Me.FECHA2a.Width = 95
        '
        'DIAS2a
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DIAS2a.DefaultCellStyle = DataGridViewCellStyle5
        Me.DIAS2a.HeaderText = "Días"
        Me.DIAS2a.Name = "DIAS2a"
        Me.DIAS2a.ReadOnly = True
        Me.DIAS2a.Width = 45
        '
        'VERIFICADO
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.VERIFICADO.DefaultCellStyle = DataGridViewCellStyle6
        Me.VERIFICADO.HeaderText = "V"
        Me.VERIFICADO.Name = "VERIFICADO"
        Me.VERIFICADO.ReadOnly = True
        Me.VERIFICADO.Width = 30
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(60, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(957, 24)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "PRECAUCION, Verifique que las fechas sean correctas y sólo usar este proceso en u" & _
    "na sola ocasión."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(16, 311)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(478, 150)
        Me.TextBox1.TabIndex = 15
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(939, 449)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(137, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "MILETOR-Systems Technologies"
        '
        'co19
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(1088, 468)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DataVISUAL)
        Me.Controls.Add(Me.LabelFIN)
        Me.Controls.Add(Me.LabelINI)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "co19"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contingencia-19  (ADMINISTRADOR)"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataVISUAL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NFECHA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents d1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LabelINI As System.Windows.Forms.Label
    Friend WithEvents LabelFIN As System.Windows.Forms.Label
    Friend WithEvents SOCIO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SOCIONOM As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FECHA1a As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DIAS1a As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FECHA2a As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DIAS2a As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VERIFICADO As System.Windows.Forms.DataGridViewTextBoxColumn
    Protected WithEvents DataVISUAL As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
