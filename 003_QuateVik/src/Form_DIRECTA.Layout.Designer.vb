Partial Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tt_TODO = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.label_pz01 = New System.Windows.Forms.Label()
        Me.label_pz02 = New System.Windows.Forms.Label()
        Me.label_pz03 = New System.Windows.Forms.Label()
        Me.label_pz04 = New System.Windows.Forms.Label()
        Me.label_pz05 = New System.Windows.Forms.Label()
        Me.label_pz10 = New System.Windows.Forms.Label()
        Me.label_pz09 = New System.Windows.Forms.Label()
        Me.label_pz08 = New System.Windows.Forms.Label()
        Me.label_pz07 = New System.Windows.Forms.Label()
        Me.label_pz06 = New System.Windows.Forms.Label()
        Me.label_pz20 = New System.Windows.Forms.Label()
        Me.label_pz19 = New System.Windows.Forms.Label()
        Me.label_pz18 = New System.Windows.Forms.Label()
        Me.label_pz17 = New System.Windows.Forms.Label()
        Me.label_pz16 = New System.Windows.Forms.Label()
        Me.label_pz15 = New System.Windows.Forms.Label()
        Me.label_pz14 = New System.Windows.Forms.Label()
        Me.label_pz13 = New System.Windows.Forms.Label()
        Me.label_pz12 = New System.Windows.Forms.Label()
        Me.label_pz11 = New System.Windows.Forms.Label()
        Me.label_pz30 = New System.Windows.Forms.Label()
        Me.label_pz29 = New System.Windows.Forms.Label()
        Me.label_pz28 = New System.Windows.Forms.Label()
        Me.label_pz27 = New System.Windows.Forms.Label()
        Me.label_pz26 = New System.Windows.Forms.Label()
        Me.label_pz25 = New System.Windows.Forms.Label()
        Me.label_pz24 = New System.Windows.Forms.Label()
        Me.label_pz23 = New System.Windows.Forms.Label()
        Me.label_pz22 = New System.Windows.Forms.Label()
        Me.label_pz21 = New System.Windows.Forms.Label()
        Me.tt30 = New System.Windows.Forms.Label()
        Me.tt29 = New System.Windows.Forms.Label()
        Me.tt28 = New System.Windows.Forms.Label()
        Me.tt27 = New System.Windows.Forms.Label()
        Me.tt26 = New System.Windows.Forms.Label()
        Me.tt25 = New System.Windows.Forms.Label()
        Me.tt24 = New System.Windows.Forms.Label()
        Me.tt23 = New System.Windows.Forms.Label()
        Me.tt22 = New System.Windows.Forms.Label()
        Me.tt21 = New System.Windows.Forms.Label()
        Me.tt20 = New System.Windows.Forms.Label()
        Me.tt19 = New System.Windows.Forms.Label()
        Me.tt18 = New System.Windows.Forms.Label()
        Me.tt17 = New System.Windows.Forms.Label()
        Me.tt16 = New System.Windows.Forms.Label()
        Me.tt15 = New System.Windows.Forms.Label()
        Me.tt14 = New System.Windows.Forms.Label()
        Me.tt13 = New System.Windows.Forms.Label()
        Me.tt12 = New System.Windows.Forms.Label()
        Me.tt11 = New System.Windows.Forms.Label()
        Me.tt10 = New System.Windows.Forms.Label()
        Me.tt09 = New System.Windows.Forms.Label()
        Me.tt08 = New System.Windows.Forms.Label()
        Me.tt07 = New System.Windows.Forms.Label()
        Me.tt06 = New System.Windows.Forms.Label()
        Me.tt05 = New System.Windows.Forms.Label()
        Me.tt04 = New System.Windows.Forms.Label()
        Me.tt03 = New System.Windows.Forms.Label()
        Me.tt02 = New System.Windows.Forms.Label()
        Me.tt01 = New System.Windows.Forms.Label()
        Me.tt_TODOx = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox_BUSCAR = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.DataGridView_PRECIOS = New System.Windows.Forms.DataGridView()
        Me.ListBox_PZ = New System.Windows.Forms.ListBox()
        Me.ListBox_TOTAL = New System.Windows.Forms.ListBox()
        Me.ListBox_EXISTENCIA = New System.Windows.Forms.ListBox()
        Me.ListBox_TICKET = New System.Windows.Forms.ListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_PRECIOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Listas paralelas: los renglones 0 a 500 se escriben por índice, y Label16, TextBox8 y
        'NumericUpDown3 disparan manejadores que las recorren; por eso se llenan antes que todo.
        '
        For i As Integer = 0 To 500
            Me.ListBox1.Items.Add("")
            Me.ListBox2.Items.Add("")
            Me.ListBox3.Items.Add("")
            Me.ListBox4.Items.Add("")
            Me.ListBox_PZ.Items.Add("0")
            Me.ListBox_TOTAL.Items.Add("0")
            Me.ListBox_EXISTENCIA.Items.Add("0")
        Next
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.DarkOrange
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button50.ForeColor = System.Drawing.Color.White
        Me.Button50.Location = New System.Drawing.Point(112, 280)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(400, 60)
        Me.Button50.TabIndex = 40
        Me.Button50.UseVisualStyleBackColor = False
        Me.Button50.Visible = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Location = New System.Drawing.Point(12, 8)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(150, 60)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(172, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "VENTA DIRECTA"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(174, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 42
        Me.Label11.Text = "<Esc> borra la búsqueda; con total en 0 cierra la venta."
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(624, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(364, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox7)
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.TextBox_BUSCAR)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 74)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(600, 54)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.Text = "Buscar artículo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(10, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Código, nombre o código de barras:"
        '
        'TextBox_BUSCAR
        '
        Me.TextBox_BUSCAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_BUSCAR.Location = New System.Drawing.Point(230, 19)
        Me.TextBox_BUSCAR.Name = "TextBox_BUSCAR"
        Me.TextBox_BUSCAR.Size = New System.Drawing.Size(300, 22)
        Me.TextBox_BUSCAR.TabIndex = 0
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(540, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox2.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Location = New System.Drawing.Point(568, 19)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox7.TabStop = False
        '
        'DataGridView_PRECIOS
        '
        Me.DataGridView_PRECIOS.AllowUserToAddRows = False
        Me.DataGridView_PRECIOS.AllowUserToDeleteRows = False
        Me.DataGridView_PRECIOS.BackgroundColor = System.Drawing.Color.White
        Me.DataGridView_PRECIOS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_PRECIOS.Location = New System.Drawing.Point(12, 130)
        Me.DataGridView_PRECIOS.MultiSelect = False
        Me.DataGridView_PRECIOS.Name = "DataGridView_PRECIOS"
        Me.DataGridView_PRECIOS.ReadOnly = True
        Me.DataGridView_PRECIOS.RowHeadersVisible = False
        Me.DataGridView_PRECIOS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView_PRECIOS.Size = New System.Drawing.Size(600, 330)
        Me.DataGridView_PRECIOS.TabIndex = 1
        Me.DataGridView_PRECIOS.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 134)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Artículos"
        '
        'Button1 a Button30 (artículos 1 a 30 de DATOS), con label_pz01.. y tt01.. debajo
        '
        Dim articulos() As System.Windows.Forms.Button = {Me.Button1, Me.Button2, Me.Button3, Me.Button4, Me.Button5, Me.Button6, Me.Button7, Me.Button8, Me.Button9, Me.Button10, Me.Button11, Me.Button12, Me.Button13, Me.Button14, Me.Button15, Me.Button16, Me.Button17, Me.Button18, Me.Button19, Me.Button20, Me.Button21, Me.Button22, Me.Button23, Me.Button24, Me.Button25, Me.Button26, Me.Button27, Me.Button28, Me.Button29, Me.Button30}
        Dim piezas() As System.Windows.Forms.Label = {Me.label_pz01, Me.label_pz02, Me.label_pz03, Me.label_pz04, Me.label_pz05, Me.label_pz06, Me.label_pz07, Me.label_pz08, Me.label_pz09, Me.label_pz10, Me.label_pz11, Me.label_pz12, Me.label_pz13, Me.label_pz14, Me.label_pz15, Me.label_pz16, Me.label_pz17, Me.label_pz18, Me.label_pz19, Me.label_pz20, Me.label_pz21, Me.label_pz22, Me.label_pz23, Me.label_pz24, Me.label_pz25, Me.label_pz26, Me.label_pz27, Me.label_pz28, Me.label_pz29, Me.label_pz30}
        Dim importes() As System.Windows.Forms.Label = {Me.tt01, Me.tt02, Me.tt03, Me.tt04, Me.tt05, Me.tt06, Me.tt07, Me.tt08, Me.tt09, Me.tt10, Me.tt11, Me.tt12, Me.tt13, Me.tt14, Me.tt15, Me.tt16, Me.tt17, Me.tt18, Me.tt19, Me.tt20, Me.tt21, Me.tt22, Me.tt23, Me.tt24, Me.tt25, Me.tt26, Me.tt27, Me.tt28, Me.tt29, Me.tt30}
        For i As Integer = 0 To 29
            Dim x As Integer = 12 + 100 * (i Mod 6)
            Dim y As Integer = 154 + 78 * (i \ 6)
            articulos(i).BackColor = System.Drawing.Color.SteelBlue
            articulos(i).FlatStyle = System.Windows.Forms.FlatStyle.Flat
            articulos(i).Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            articulos(i).ForeColor = System.Drawing.Color.White
            articulos(i).Location = New System.Drawing.Point(x, y)
            articulos(i).Name = "Button" & (i + 1)
            articulos(i).Size = New System.Drawing.Size(94, 54)
            articulos(i).TabIndex = 10 + i
            articulos(i).UseVisualStyleBackColor = False
            articulos(i).Visible = False
            piezas(i).Location = New System.Drawing.Point(x, y + 56)
            piezas(i).Name = "label_pz" & (i + 1).ToString("00")
            piezas(i).Size = New System.Drawing.Size(40, 15)
            importes(i).Location = New System.Drawing.Point(x + 44, y + 56)
            importes(i).Name = "tt" & (i + 1).ToString("00")
            importes(i).Size = New System.Drawing.Size(50, 15)
            importes(i).TextAlign = System.Drawing.ContentAlignment.TopRight
        Next
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 544)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 44
        Me.Label2.Text = "Clic izquierdo: agrega una pieza.    Clic derecho: quita una pieza."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button46)
        Me.GroupBox1.Controls.Add(Me.Button48)
        Me.GroupBox1.Controls.Add(Me.Button49)
        Me.GroupBox1.Controls.Add(Me.Button44)
        Me.GroupBox1.Controls.Add(Me.Button47)
        Me.GroupBox1.Controls.Add(Me.Button45)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 566)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(600, 62)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.Text = "Funciones protegidas"
        '
        'Button46
        '
        Me.Button46.BackColor = System.Drawing.Color.Gray
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button46.ForeColor = System.Drawing.Color.White
        Me.Button46.Location = New System.Drawing.Point(10, 22)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(91, 30)
        Me.Button46.TabIndex = 0
        Me.Button46.Text = "Acceso 1"
        Me.Button46.UseVisualStyleBackColor = False
        '
        'Button48
        '
        Me.Button48.BackColor = System.Drawing.Color.Gray
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button48.ForeColor = System.Drawing.Color.White
        Me.Button48.Location = New System.Drawing.Point(107, 22)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(91, 30)
        Me.Button48.TabIndex = 1
        Me.Button48.Text = "Acceso 2"
        Me.Button48.UseVisualStyleBackColor = False
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.Color.Gray
        Me.Button49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button49.ForeColor = System.Drawing.Color.White
        Me.Button49.Location = New System.Drawing.Point(204, 22)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(91, 30)
        Me.Button49.TabIndex = 2
        Me.Button49.Text = "Acceso 3"
        Me.Button49.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.Color.Gray
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.ForeColor = System.Drawing.Color.White
        Me.Button44.Location = New System.Drawing.Point(301, 22)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(91, 30)
        Me.Button44.TabIndex = 3
        Me.Button44.Text = "Acceso 4"
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.Color.Gray
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button47.ForeColor = System.Drawing.Color.White
        Me.Button47.Location = New System.Drawing.Point(398, 22)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(91, 30)
        Me.Button47.TabIndex = 4
        Me.Button47.Text = "Acceso 5"
        Me.Button47.UseVisualStyleBackColor = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.Color.Gray
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.ForeColor = System.Drawing.Color.White
        Me.Button45.Location = New System.Drawing.Point(495, 22)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(91, 30)
        Me.Button45.TabIndex = 5
        Me.Button45.Text = "Acceso 6"
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(624, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "Ticket"
        '
        'ListBox4
        '
        Me.ListBox4.Font = New System.Drawing.Font("Courier New", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.IntegralHeight = False
        Me.ListBox4.Location = New System.Drawing.Point(624, 94)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(364, 290)
        Me.ListBox4.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.tt_TODO)
        Me.GroupBox2.Controls.Add(Me.tt_TODOx)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TextBox1)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.CheckBox1)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.TextBox8)
        Me.GroupBox2.Location = New System.Drawing.Point(624, 390)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(364, 178)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.Text = "Venta"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "TOTAL $"
        '
        'tt_TODO
        '
        Me.tt_TODO.BackColor = System.Drawing.Color.White
        Me.tt_TODO.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tt_TODO.Font = New System.Drawing.Font("Microsoft Sans Serif", 18!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tt_TODO.Location = New System.Drawing.Point(150, 18)
        Me.tt_TODO.Name = "tt_TODO"
        Me.tt_TODO.Size = New System.Drawing.Size(200, 34)
        Me.tt_TODO.TabIndex = 1
        Me.tt_TODO.Text = "0"
        Me.tt_TODO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tt_TODOx
        '
        Me.tt_TODOx.AutoSize = True
        Me.tt_TODOx.Location = New System.Drawing.Point(10, 52)
        Me.tt_TODOx.Name = "tt_TODOx"
        Me.tt_TODOx.TabIndex = 2
        Me.tt_TODOx.Text = "0"
        Me.tt_TODOx.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 64)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Pago con $"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(150, 60)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(120, 24)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(10, 96)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Cambio $"
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(150, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 24)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "0"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 128)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "Descuento"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.CheckBox1.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(110, 130)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Descuento $"
        Me.Label7.Visible = False
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(190, 126)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(70, 20)
        Me.NumericUpDown3.TabIndex = 9
        Me.NumericUpDown3.Visible = False
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(270, 130)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 16)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "0"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label16.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Atiende:"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(150, 148)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(200, 20)
        Me.TextBox8.TabIndex = 12
        Me.TextBox8.TabStop = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.Button31.Enabled = False
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.ForeColor = System.Drawing.Color.White
        Me.Button31.Location = New System.Drawing.Point(624, 574)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(364, 54)
        Me.Button31.TabIndex = 6
        Me.Button31.Text = "COBRAR"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(624, 94)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 95)
        Me.ListBox1.Visible = False
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(624, 94)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(120, 95)
        Me.ListBox2.Visible = False
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(624, 94)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(120, 95)
        Me.ListBox3.Visible = False
        '
        'ListBox_PZ
        '
        Me.ListBox_PZ.FormattingEnabled = True
        Me.ListBox_PZ.Location = New System.Drawing.Point(624, 94)
        Me.ListBox_PZ.Name = "ListBox_PZ"
        Me.ListBox_PZ.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_PZ.Visible = False
        '
        'ListBox_TOTAL
        '
        Me.ListBox_TOTAL.FormattingEnabled = True
        Me.ListBox_TOTAL.Location = New System.Drawing.Point(624, 94)
        Me.ListBox_TOTAL.Name = "ListBox_TOTAL"
        Me.ListBox_TOTAL.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_TOTAL.Visible = False
        '
        'ListBox_EXISTENCIA
        '
        Me.ListBox_EXISTENCIA.FormattingEnabled = True
        Me.ListBox_EXISTENCIA.Location = New System.Drawing.Point(624, 94)
        Me.ListBox_EXISTENCIA.Name = "ListBox_EXISTENCIA"
        Me.ListBox_EXISTENCIA.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_EXISTENCIA.Visible = False
        '
        'ListBox_TICKET
        '
        Me.ListBox_TICKET.FormattingEnabled = True
        Me.ListBox_TICKET.Location = New System.Drawing.Point(624, 94)
        Me.ListBox_TICKET.Name = "ListBox_TICKET"
        Me.ListBox_TICKET.Size = New System.Drawing.Size(120, 95)
        Me.ListBox_TICKET.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(624, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(624, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(624, 74)
        Me.Label14.Name = "Label14"
        Me.Label14.Visible = False
        '
        'Button32 a Button43 (sin uso en el código)
        '
        Dim sinUso() As System.Windows.Forms.Button = {Me.Button32, Me.Button33, Me.Button34, Me.Button35, Me.Button36, Me.Button37, Me.Button38, Me.Button39, Me.Button40, Me.Button41, Me.Button42, Me.Button43}
        For Each boton As System.Windows.Forms.Button In sinUso
            boton.Location = New System.Drawing.Point(624, 94)
            boton.Visible = False
        Next
        '
        'Form_DIRECTA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 640)
        Me.Controls.Add(Me.Button50)
        Me.Controls.Add(Me.DataGridView_PRECIOS)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.ListBox2)
        Me.Controls.Add(Me.ListBox3)
        Me.Controls.Add(Me.ListBox_PZ)
        Me.Controls.Add(Me.ListBox_TOTAL)
        Me.Controls.Add(Me.ListBox_EXISTENCIA)
        Me.Controls.Add(Me.ListBox_TICKET)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.AddRange(articulos)
        Me.Controls.AddRange(piezas)
        Me.Controls.AddRange(importes)
        Me.Controls.AddRange(sinUso)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form_DIRECTA"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Venta Directa"
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_PRECIOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
