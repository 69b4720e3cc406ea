Partial Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox_T9 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_T8 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_T7 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_T6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_T5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_T4 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_T3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_T2 = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ComboBox_T1 = New System.Windows.Forms.ComboBox()
        Me.TextBox_CO9 = New System.Windows.Forms.TextBox()
        Me.TextBox_CO8 = New System.Windows.Forms.TextBox()
        Me.TextBox_CO7 = New System.Windows.Forms.TextBox()
        Me.TextBox_CO6 = New System.Windows.Forms.TextBox()
        Me.TextBox_CO5 = New System.Windows.Forms.TextBox()
        Me.TextBox_CO4 = New System.Windows.Forms.TextBox()
        Me.TextBox_CO3 = New System.Windows.Forms.TextBox()
        Me.TextBox_CO2 = New System.Windows.Forms.TextBox()
        Me.TextBox_CO1 = New System.Windows.Forms.TextBox()
        Me.TextBox_US9 = New System.Windows.Forms.TextBox()
        Me.TextBox_US8 = New System.Windows.Forms.TextBox()
        Me.TextBox_US7 = New System.Windows.Forms.TextBox()
        Me.TextBox_US6 = New System.Windows.Forms.TextBox()
        Me.TextBox_US5 = New System.Windows.Forms.TextBox()
        Me.TextBox_US4 = New System.Windows.Forms.TextBox()
        Me.TextBox_US3 = New System.Windows.Forms.TextBox()
        Me.TextBox_US2 = New System.Windows.Forms.TextBox()
        Me.TextBox_US1 = New System.Windows.Forms.TextBox()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.LabelConf1 = New System.Windows.Forms.Label()
        Me.TextBox_EXISTENCIA = New System.Windows.Forms.TextBox()
        Me.TextBox_DESCRIPCION = New System.Windows.Forms.TextBox()
        Me.TextBox_PRECIO = New System.Windows.Forms.TextBox()
        Me.TextBox_CODIGO = New System.Windows.Forms.TextBox()
        Me.TextBox_CODIGOB = New System.Windows.Forms.TextBox()
        Me.TextBox_NOMCORTO = New System.Windows.Forms.TextBox()
        Me.Label_DOBLE = New System.Windows.Forms.Label()
        Me.Check_LIMITE = New System.Windows.Forms.CheckBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Label_ID = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.DataGridView_PZ = New System.Windows.Forms.DataGridView()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.DataGrid_CHART = New System.Windows.Forms.DataGridView()
        Me.CANTIDAD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PRECIO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DIA = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dx31 = New System.Windows.Forms.TextBox()
        Me.cx31 = New System.Windows.Forms.TextBox()
        Me.dx30 = New System.Windows.Forms.TextBox()
        Me.cx30 = New System.Windows.Forms.TextBox()
        Me.dx29 = New System.Windows.Forms.TextBox()
        Me.cx29 = New System.Windows.Forms.TextBox()
        Me.dx28 = New System.Windows.Forms.TextBox()
        Me.cx28 = New System.Windows.Forms.TextBox()
        Me.dx27 = New System.Windows.Forms.TextBox()
        Me.cx27 = New System.Windows.Forms.TextBox()
        Me.dx26 = New System.Windows.Forms.TextBox()
        Me.cx26 = New System.Windows.Forms.TextBox()
        Me.dx25 = New System.Windows.Forms.TextBox()
        Me.cx25 = New System.Windows.Forms.TextBox()
        Me.dx24 = New System.Windows.Forms.TextBox()
        Me.cx24 = New System.Windows.Forms.TextBox()
        Me.dx23 = New System.Windows.Forms.TextBox()
        Me.cx23 = New System.Windows.Forms.TextBox()
        Me.dx22 = New System.Windows.Forms.TextBox()
        Me.cx22 = New System.Windows.Forms.TextBox()
        Me.dx21 = New System.Windows.Forms.TextBox()
        Me.cx21 = New System.Windows.Forms.TextBox()
        Me.dx20 = New System.Windows.Forms.TextBox()
        Me.cx20 = New System.Windows.Forms.TextBox()
        Me.dx19 = New System.Windows.Forms.TextBox()
        Me.cx19 = New System.Windows.Forms.TextBox()
        Me.dx18 = New System.Windows.Forms.TextBox()
        Me.cx18 = New System.Windows.Forms.TextBox()
        Me.dx17 = New System.Windows.Forms.TextBox()
        Me.cx17 = New System.Windows.Forms.TextBox()
        Me.dx16 = New System.Windows.Forms.TextBox()
        Me.cx16 = New System.Windows.Forms.TextBox()
        Me.dx15 = New System.Windows.Forms.TextBox()
        Me.cx15 = New System.Windows.Forms.TextBox()
        Me.dx14 = New System.Windows.Forms.TextBox()
        Me.cx14 = New System.Windows.Forms.TextBox()
        Me.dx13 = New System.Windows.Forms.TextBox()
        Me.cx13 = New System.Windows.Forms.TextBox()
        Me.dx12 = New System.Windows.Forms.TextBox()
        Me.cx12 = New System.Windows.Forms.TextBox()
        Me.dx11 = New System.Windows.Forms.TextBox()
        Me.cx11 = New System.Windows.Forms.TextBox()
        Me.dx10 = New System.Windows.Forms.TextBox()
        Me.cx10 = New System.Windows.Forms.TextBox()
        Me.dx9 = New System.Windows.Forms.TextBox()
        Me.cx9 = New System.Windows.Forms.TextBox()
        Me.dx8 = New System.Windows.Forms.TextBox()
        Me.cx8 = New System.Windows.Forms.TextBox()
        Me.dx7 = New System.Windows.Forms.TextBox()
        Me.cx7 = New System.Windows.Forms.TextBox()
        Me.dx6 = New System.Windows.Forms.TextBox()
        Me.cx6 = New System.Windows.Forms.TextBox()
        Me.dx5 = New System.Windows.Forms.TextBox()
        Me.cx5 = New System.Windows.Forms.TextBox()
        Me.dx4 = New System.Windows.Forms.TextBox()
        Me.cx4 = New System.Windows.Forms.TextBox()
        Me.dx3 = New System.Windows.Forms.TextBox()
        Me.cx3 = New System.Windows.Forms.TextBox()
        Me.dx2 = New System.Windows.Forms.TextBox()
        Me.cx2 = New System.Windows.Forms.TextBox()
        Me.dx1 = New System.Windows.Forms.TextBox()
        Me.cx1 = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label_RESPONSABLE = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label_TOTAL_TICKET_CEL = New System.Windows.Forms.Label()
        Me.Label_TICKET_SEL = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.CheckBoxDESCUENTOS = New System.Windows.Forms.CheckBox()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.ComboBoxC8 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxC7 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxC6 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxC5 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxC4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxC3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxC2 = New System.Windows.Forms.ComboBox()
        Me.ComboC1 = New System.Windows.Forms.ComboBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.ComboBox9NLL = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCAL_VISITA = New System.Windows.Forms.ComboBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.ComboBoxTEMP = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.ComboBoxBOX = New System.Windows.Forms.ComboBox()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.ComboBoxID8 = New System.Windows.Forms.ComboBox()
        Me.TextBoxMEMS8 = New System.Windows.Forms.TextBox()
        Me.ComboBoxID7 = New System.Windows.Forms.ComboBox()
        Me.TextBoxMEMS7 = New System.Windows.Forms.TextBox()
        Me.ComboBoxID6 = New System.Windows.Forms.ComboBox()
        Me.TextBoxMEMS6 = New System.Windows.Forms.TextBox()
        Me.ComboBoxID5 = New System.Windows.Forms.ComboBox()
        Me.TextBoxMEMS5 = New System.Windows.Forms.TextBox()
        Me.ComboBoxID4 = New System.Windows.Forms.ComboBox()
        Me.TextBoxMEMS4 = New System.Windows.Forms.TextBox()
        Me.ComboBoxID3 = New System.Windows.Forms.ComboBox()
        Me.TextBoxMEMS3 = New System.Windows.Forms.TextBox()
        Me.ComboBoxID2 = New System.Windows.Forms.ComboBox()
        Me.TextBoxMEMS2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxID1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxMEMS1 = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.ComboBoxSON = New System.Windows.Forms.ComboBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.ComboBoxIMP = New System.Windows.Forms.ComboBox()
        Me.ComboBox_RELOJ_C = New System.Windows.Forms.ComboBox()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.ComboBox_RELOJ = New System.Windows.Forms.ComboBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.ComboBox_VISITAS_VENCIDO = New System.Windows.Forms.ComboBox()
        Me.ComboBox_VISITAS_POR_VENCER = New System.Windows.Forms.ComboBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Combo_MONITOR = New System.Windows.Forms.ComboBox()
        Me.Monitor_OK = New System.Windows.Forms.TextBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Combo_SELECCIONADO = New System.Windows.Forms.ComboBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox_VISITA = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextBox_SEMANA = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label_8 = New System.Windows.Forms.Label()
        Me.Label_7 = New System.Windows.Forms.Label()
        Me.Label_6 = New System.Windows.Forms.Label()
        Me.Label_5 = New System.Windows.Forms.Label()
        Me.Label_4 = New System.Windows.Forms.Label()
        Me.Label_3 = New System.Windows.Forms.Label()
        Me.Label_2 = New System.Windows.Forms.Label()
        Me.Label_1 = New System.Windows.Forms.Label()
        Me.TextBox130 = New System.Windows.Forms.TextBox()
        Me.TextBox_IMP = New System.Windows.Forms.TextBox()
        Me.TextBox_CAM = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TextBox_MEMC8 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEMC7 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEMC6 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEMC5 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEMC4 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEMC3 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEMC2 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEMC1 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEM8 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEM7 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEM6 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEM5 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEM4 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEM3 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEM2 = New System.Windows.Forms.TextBox()
        Me.TextBox_MEM1 = New System.Windows.Forms.TextBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.LabelUR = New System.Windows.Forms.Label()
        Me.LabelRESTA = New System.Windows.Forms.Label()
        Me.LabelMB_necesarios = New System.Windows.Forms.Label()
        Me.LabelMB_libres = New System.Windows.Forms.Label()
        Me.LabelRESULT = New System.Windows.Forms.Label()
        Me.LabelST = New System.Windows.Forms.Label()
        Me.LabelESPACIO = New System.Windows.Forms.Label()
        Me.ComboBoxUNIDADES = New System.Windows.Forms.ComboBox()
        Me.ListBoxUNIDADES = New System.Windows.Forms.ListBox()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.LabelPORC = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.ButtonRaUSB = New System.Windows.Forms.Button()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Text_DESC_07 = New System.Windows.Forms.TextBox()
        Me.Text_DESC_06 = New System.Windows.Forms.TextBox()
        Me.Text_DESC_05 = New System.Windows.Forms.TextBox()
        Me.Text_DESC_04 = New System.Windows.Forms.TextBox()
        Me.Text_DESC_03 = New System.Windows.Forms.TextBox()
        Me.Text_DESC_02 = New System.Windows.Forms.TextBox()
        Me.Text_DESC_01 = New System.Windows.Forms.TextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Text_PRECIO_07 = New System.Windows.Forms.TextBox()
        Me.Text_PRECIO_06 = New System.Windows.Forms.TextBox()
        Me.Text_PRECIO_05 = New System.Windows.Forms.TextBox()
        Me.Text_PRECIO_04 = New System.Windows.Forms.TextBox()
        Me.Text_PRECIO_03 = New System.Windows.Forms.TextBox()
        Me.Text_PRECIO_02 = New System.Windows.Forms.TextBox()
        Me.Text_PRECIO_01 = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Check_SINO_07 = New System.Windows.Forms.CheckBox()
        Me.Num_PROMO_07 = New System.Windows.Forms.NumericUpDown()
        Me.Num_PROMO_06 = New System.Windows.Forms.NumericUpDown()
        Me.Num_PROMO_05 = New System.Windows.Forms.NumericUpDown()
        Me.Num_PROMO_04 = New System.Windows.Forms.NumericUpDown()
        Me.Num_PROMO_03 = New System.Windows.Forms.NumericUpDown()
        Me.Num_PROMO_02 = New System.Windows.Forms.NumericUpDown()
        Me.Num_PROMO_01 = New System.Windows.Forms.NumericUpDown()
        Me.Check_SINO_06 = New System.Windows.Forms.CheckBox()
        Me.Check_SINO_05 = New System.Windows.Forms.CheckBox()
        Me.Check_SINO_04 = New System.Windows.Forms.CheckBox()
        Me.Check_SINO_03 = New System.Windows.Forms.CheckBox()
        Me.Check_SINO_02 = New System.Windows.Forms.CheckBox()
        Me.Check_SINO_01 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox_PRE30 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE29 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE28 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE27 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE26 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE25 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE24 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE23 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE22 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE21 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE20 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE19 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE18 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE17 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE16 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBox_NOM30 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES30 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM29 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES29 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM28 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES28 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM27 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES27 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM26 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES26 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM25 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES25 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM24 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES24 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM23 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES23 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM22 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES22 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM21 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES21 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM20 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES20 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM19 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES19 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM18 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES18 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM17 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES17 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM16 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES16 = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBox_PRE15 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE14 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE13 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE12 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE11 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE10 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE9 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE8 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE7 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE6 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE5 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE4 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE3 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE2 = New System.Windows.Forms.TextBox()
        Me.TextBox_PRE1 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox_NOM15 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES15 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM14 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES14 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM13 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES13 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM12 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES12 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM11 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES11 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM10 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES10 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM9 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES9 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM8 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES8 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM7 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES7 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM6 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES6 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM5 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES5 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM4 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES4 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM3 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES3 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM2 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES2 = New System.Windows.Forms.TextBox()
        Me.TextBox_NOM1 = New System.Windows.Forms.TextBox()
        Me.TextBox_DES1 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView_PZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.DataGrid_CHART, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.Num_PROMO_07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_PROMO_06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_PROMO_05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_PROMO_04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_PROMO_03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_PROMO_02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Num_PROMO_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.SteelBlue
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button5.FlatAppearance.BorderSize = 2
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(657, 40)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(140, 27)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Buscar"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Enabled = False
        Me.TabControl1.Location = New System.Drawing.Point(12, 63)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(829, 453)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 7
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Gray
        Me.TabPage4.Controls.Add(Me.Label174)
        Me.TabPage4.Controls.Add(Me.Label175)
        Me.TabPage4.Controls.Add(Me.Label168)
        Me.TabPage4.Controls.Add(Me.Label169)
        Me.TabPage4.Controls.Add(Me.Label170)
        Me.TabPage4.Controls.Add(Me.Label171)
        Me.TabPage4.Controls.Add(Me.Label172)
        Me.TabPage4.Controls.Add(Me.Label173)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Label56)
        Me.TabPage4.Controls.Add(Me.Label58)
        Me.TabPage4.Controls.Add(Me.Label59)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Label61)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.Label3)
        Me.TabPage4.Controls.Add(Me.Label2)
        Me.TabPage4.Controls.Add(Me.Label1)
        Me.TabPage4.Controls.Add(Me.ComboBox_T9)
        Me.TabPage4.Controls.Add(Me.ComboBox_T8)
        Me.TabPage4.Controls.Add(Me.ComboBox_T7)
        Me.TabPage4.Controls.Add(Me.ComboBox_T6)
        Me.TabPage4.Controls.Add(Me.ComboBox_T5)
        Me.TabPage4.Controls.Add(Me.ComboBox_T4)
        Me.TabPage4.Controls.Add(Me.ComboBox_T3)
        Me.TabPage4.Controls.Add(Me.ComboBox_T2)
        Me.TabPage4.Controls.Add(Me.CheckBox1)
        Me.TabPage4.Controls.Add(Me.ComboBox_T1)
        Me.TabPage4.Controls.Add(Me.TextBox_CO9)
        Me.TabPage4.Controls.Add(Me.TextBox_CO8)
        Me.TabPage4.Controls.Add(Me.TextBox_CO7)
        Me.TabPage4.Controls.Add(Me.TextBox_CO6)
        Me.TabPage4.Controls.Add(Me.TextBox_CO5)
        Me.TabPage4.Controls.Add(Me.TextBox_CO4)
        Me.TabPage4.Controls.Add(Me.TextBox_CO3)
        Me.TabPage4.Controls.Add(Me.TextBox_CO2)
        Me.TabPage4.Controls.Add(Me.TextBox_CO1)
        Me.TabPage4.Controls.Add(Me.TextBox_US9)
        Me.TabPage4.Controls.Add(Me.TextBox_US8)
        Me.TabPage4.Controls.Add(Me.TextBox_US7)
        Me.TabPage4.Controls.Add(Me.TextBox_US6)
        Me.TabPage4.Controls.Add(Me.TextBox_US5)
        Me.TabPage4.Controls.Add(Me.TextBox_US4)
        Me.TabPage4.Controls.Add(Me.TextBox_US3)
        Me.TabPage4.Controls.Add(Me.TextBox_US2)
        Me.TabPage4.Controls.Add(Me.TextBox_US1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(821, 427)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Usuarios"
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.White
        Me.Label174.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.Location = New System.Drawing.Point(-4, 9)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(829, 25)
        Me.Label174.TabIndex = 126
        Me.Label174.Text = "Usuario del Sistema (Configura nombre de usuario, contraseña y tipo de cuenta)"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.White
        Me.Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.Location = New System.Drawing.Point(-4, 27)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(829, 24)
        Me.Label175.TabIndex = 127
        Me.Label175.Text = "Empleado, Instructor, Administrador"
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(556, 278)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(28, 18)
        Me.Label168.TabIndex = 59
        Me.Label168.Text = "FF"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(556, 248)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(30, 18)
        Me.Label169.TabIndex = 58
        Me.Label169.Text = "EE"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.Location = New System.Drawing.Point(556, 218)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(32, 18)
        Me.Label170.TabIndex = 57
        Me.Label170.Text = "DD"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.Location = New System.Drawing.Point(556, 188)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(32, 18)
        Me.Label171.TabIndex = 56
        Me.Label171.Text = "CC"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.Location = New System.Drawing.Point(556, 158)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(30, 18)
        Me.Label172.TabIndex = 55
        Me.Label172.Text = "BB"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.Location = New System.Drawing.Point(556, 128)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(28, 18)
        Me.Label173.TabIndex = 54
        Me.Label173.Text = "AA"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(584, 390)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(16, 18)
        Me.Label64.TabIndex = 52
        Me.Label64.Text = "9"
        Me.Label64.Visible = False
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(584, 360)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(16, 18)
        Me.Label56.TabIndex = 51
        Me.Label56.Text = "8"
        Me.Label56.Visible = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(13, 278)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(16, 18)
        Me.Label58.TabIndex = 49
        Me.Label58.Text = "6"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(13, 248)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(16, 18)
        Me.Label59.TabIndex = 48
        Me.Label59.Text = "5"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(13, 218)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(16, 18)
        Me.Label60.TabIndex = 47
        Me.Label60.Text = "4"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(13, 188)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(16, 18)
        Me.Label61.TabIndex = 46
        Me.Label61.Text = "3"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(13, 158)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(16, 18)
        Me.Label62.TabIndex = 45
        Me.Label62.Text = "2"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(13, 128)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(16, 18)
        Me.Label63.TabIndex = 44
        Me.Label63.Text = "1"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGreen
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(346, 307)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(204, 72)
        Me.Button2.TabIndex = 28
        Me.Button2.Text = "Guardar Cambios"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(393, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 18)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Tipo de Cuenta"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(248, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 18)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Contraseña"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(107, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 18)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Usuario"
        '
        'ComboBox_T9
        '
        Me.ComboBox_T9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T9.FormattingEnabled = True
        Me.ComboBox_T9.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T9.Location = New System.Drawing.Point(917, 387)
        Me.ComboBox_T9.Name = "ComboBox_T9"
        Me.ComboBox_T9.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T9.TabIndex = 24
        Me.ComboBox_T9.Visible = False
        '
        'ComboBox_T8
        '
        Me.ComboBox_T8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T8.FormattingEnabled = True
        Me.ComboBox_T8.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T8.Location = New System.Drawing.Point(917, 357)
        Me.ComboBox_T8.Name = "ComboBox_T8"
        Me.ComboBox_T8.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T8.TabIndex = 21
        Me.ComboBox_T8.Visible = False
        '
        'ComboBox_T7
        '
        Me.ComboBox_T7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T7.FormattingEnabled = True
        Me.ComboBox_T7.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T7.Location = New System.Drawing.Point(346, 275)
        Me.ComboBox_T7.Name = "ComboBox_T7"
        Me.ComboBox_T7.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T7.TabIndex = 18
        '
        'ComboBox_T6
        '
        Me.ComboBox_T6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T6.FormattingEnabled = True
        Me.ComboBox_T6.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T6.Location = New System.Drawing.Point(346, 245)
        Me.ComboBox_T6.Name = "ComboBox_T6"
        Me.ComboBox_T6.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T6.TabIndex = 15
        '
        'ComboBox_T5
        '
        Me.ComboBox_T5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T5.FormattingEnabled = True
        Me.ComboBox_T5.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T5.Location = New System.Drawing.Point(346, 215)
        Me.ComboBox_T5.Name = "ComboBox_T5"
        Me.ComboBox_T5.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T5.TabIndex = 12
        '
        'ComboBox_T4
        '
        Me.ComboBox_T4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T4.FormattingEnabled = True
        Me.ComboBox_T4.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T4.Location = New System.Drawing.Point(346, 185)
        Me.ComboBox_T4.Name = "ComboBox_T4"
        Me.ComboBox_T4.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T4.TabIndex = 9
        '
        'ComboBox_T3
        '
        Me.ComboBox_T3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T3.FormattingEnabled = True
        Me.ComboBox_T3.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T3.Location = New System.Drawing.Point(346, 155)
        Me.ComboBox_T3.Name = "ComboBox_T3"
        Me.ComboBox_T3.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T3.TabIndex = 6
        '
        'ComboBox_T2
        '
        Me.ComboBox_T2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T2.FormattingEnabled = True
        Me.ComboBox_T2.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T2.Location = New System.Drawing.Point(346, 125)
        Me.ComboBox_T2.Name = "ComboBox_T2"
        Me.ComboBox_T2.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T2.TabIndex = 3
        '
        'CheckBox1
        '
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(240, 305)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 36)
        Me.CheckBox1.TabIndex = 29
        Me.CheckBox1.Text = "Mostrar Contraseñas"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'ComboBox_T1
        '
        Me.ComboBox_T1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_T1.Enabled = False
        Me.ComboBox_T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox_T1.FormattingEnabled = True
        Me.ComboBox_T1.Items.AddRange(New Object() {"ADMINISTRADOR", "USUARIO"})
        Me.ComboBox_T1.Location = New System.Drawing.Point(346, 95)
        Me.ComboBox_T1.Name = "ComboBox_T1"
        Me.ComboBox_T1.Size = New System.Drawing.Size(204, 26)
        Me.ComboBox_T1.TabIndex = 20
        '
        'TextBox_CO9
        '
        Me.TextBox_CO9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO9.Location = New System.Drawing.Point(811, 387)
        Me.TextBox_CO9.MaxLength = 4
        Me.TextBox_CO9.Name = "TextBox_CO9"
        Me.TextBox_CO9.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO9.TabIndex = 23
        Me.TextBox_CO9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO9.UseSystemPasswordChar = True
        Me.TextBox_CO9.Visible = False
        '
        'TextBox_CO8
        '
        Me.TextBox_CO8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO8.Location = New System.Drawing.Point(811, 357)
        Me.TextBox_CO8.MaxLength = 4
        Me.TextBox_CO8.Name = "TextBox_CO8"
        Me.TextBox_CO8.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO8.TabIndex = 20
        Me.TextBox_CO8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO8.UseSystemPasswordChar = True
        Me.TextBox_CO8.Visible = False
        '
        'TextBox_CO7
        '
        Me.TextBox_CO7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO7.Location = New System.Drawing.Point(240, 275)
        Me.TextBox_CO7.MaxLength = 4
        Me.TextBox_CO7.Name = "TextBox_CO7"
        Me.TextBox_CO7.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO7.TabIndex = 17
        Me.TextBox_CO7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO7.UseSystemPasswordChar = True
        '
        'TextBox_CO6
        '
        Me.TextBox_CO6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO6.Location = New System.Drawing.Point(240, 245)
        Me.TextBox_CO6.MaxLength = 4
        Me.TextBox_CO6.Name = "TextBox_CO6"
        Me.TextBox_CO6.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO6.TabIndex = 14
        Me.TextBox_CO6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO6.UseSystemPasswordChar = True
        '
        'TextBox_CO5
        '
        Me.TextBox_CO5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO5.Location = New System.Drawing.Point(240, 215)
        Me.TextBox_CO5.MaxLength = 4
        Me.TextBox_CO5.Name = "TextBox_CO5"
        Me.TextBox_CO5.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO5.TabIndex = 11
        Me.TextBox_CO5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO5.UseSystemPasswordChar = True
        '
        'TextBox_CO4
        '
        Me.TextBox_CO4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO4.Location = New System.Drawing.Point(240, 185)
        Me.TextBox_CO4.MaxLength = 4
        Me.TextBox_CO4.Name = "TextBox_CO4"
        Me.TextBox_CO4.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO4.TabIndex = 8
        Me.TextBox_CO4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO4.UseSystemPasswordChar = True
        '
        'TextBox_CO3
        '
        Me.TextBox_CO3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO3.Location = New System.Drawing.Point(240, 155)
        Me.TextBox_CO3.MaxLength = 4
        Me.TextBox_CO3.Name = "TextBox_CO3"
        Me.TextBox_CO3.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO3.TabIndex = 5
        Me.TextBox_CO3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO3.UseSystemPasswordChar = True
        '
        'TextBox_CO2
        '
        Me.TextBox_CO2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO2.Location = New System.Drawing.Point(240, 125)
        Me.TextBox_CO2.MaxLength = 4
        Me.TextBox_CO2.Name = "TextBox_CO2"
        Me.TextBox_CO2.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO2.TabIndex = 2
        Me.TextBox_CO2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO2.UseSystemPasswordChar = True
        '
        'TextBox_CO1
        '
        Me.TextBox_CO1.Enabled = False
        Me.TextBox_CO1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CO1.Location = New System.Drawing.Point(240, 95)
        Me.TextBox_CO1.MaxLength = 4
        Me.TextBox_CO1.Name = "TextBox_CO1"
        Me.TextBox_CO1.Size = New System.Drawing.Size(100, 24)
        Me.TextBox_CO1.TabIndex = 10
        Me.TextBox_CO1.Text = "1120"
        Me.TextBox_CO1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox_CO1.UseSystemPasswordChar = True
        '
        'TextBox_US9
        '
        Me.TextBox_US9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US9.Location = New System.Drawing.Point(606, 387)
        Me.TextBox_US9.MaxLength = 15
        Me.TextBox_US9.Name = "TextBox_US9"
        Me.TextBox_US9.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US9.TabIndex = 22
        Me.TextBox_US9.Visible = False
        '
        'TextBox_US8
        '
        Me.TextBox_US8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US8.Location = New System.Drawing.Point(606, 357)
        Me.TextBox_US8.MaxLength = 15
        Me.TextBox_US8.Name = "TextBox_US8"
        Me.TextBox_US8.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US8.TabIndex = 19
        Me.TextBox_US8.Visible = False
        '
        'TextBox_US7
        '
        Me.TextBox_US7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US7.Location = New System.Drawing.Point(35, 275)
        Me.TextBox_US7.MaxLength = 15
        Me.TextBox_US7.Name = "TextBox_US7"
        Me.TextBox_US7.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US7.TabIndex = 16
        '
        'TextBox_US6
        '
        Me.TextBox_US6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US6.Location = New System.Drawing.Point(35, 245)
        Me.TextBox_US6.MaxLength = 15
        Me.TextBox_US6.Name = "TextBox_US6"
        Me.TextBox_US6.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US6.TabIndex = 13
        '
        'TextBox_US5
        '
        Me.TextBox_US5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_US5.Location = New System.Drawing.Point(35, 215)
        Me.TextBox_US5.MaxLength = 15
        Me.TextBox_US5.Name = "TextBox_US5"
        Me.TextBox_US5.Size = New System.Drawing.Size(199, 24)
        Me.TextBox_US5.TabIndex = 10
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
