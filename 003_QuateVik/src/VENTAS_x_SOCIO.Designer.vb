<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VENTAS_x_SOCIO
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VENTAS_x_SOCIO))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelALTA = New System.Windows.Forms.Label()
        Me.LabelFECHA = New System.Windows.Forms.Label()
        Me.DataGridViewVENTAS = New System.Windows.Forms.DataGridView()
        Me.ButtonELIMINAR = New System.Windows.Forms.Button()
        Me.LabelRESPONSABLE = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabelFECHA_CANCEL = New System.Windows.Forms.Label()
        Me.LabelNUEVA_F_VENCI = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label_f_orig_venta = New System.Windows.Forms.Label()
        CType(Me.DataGridViewVENTAS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(274, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 39)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(36, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(542, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Label5"
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(422, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(234, 19)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "1234567890123456789012345"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(36, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Label7"
        Me.Label7.Visible = False
        '
        'LabelALTA
        '
        Me.LabelALTA.AutoSize = True
        Me.LabelALTA.Location = New System.Drawing.Point(36, 144)
        Me.LabelALTA.Name = "LabelALTA"
        Me.LabelALTA.Size = New System.Drawing.Size(39, 13)
        Me.LabelALTA.TabIndex = 7
        Me.LabelALTA.Text = "Label8"
        Me.LabelALTA.Visible = False
        '
        'LabelFECHA
        '
        Me.LabelFECHA.AutoSize = True
        Me.LabelFECHA.BackColor = System.Drawing.Color.White
        Me.LabelFECHA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFECHA.Location = New System.Drawing.Point(422, 35)
        Me.LabelFECHA.Name = "LabelFECHA"
        Me.LabelFECHA.Size = New System.Drawing.Size(89, 20)
        Me.LabelFECHA.TabIndex = 8
        Me.LabelFECHA.Text = "16/12/1977"
        '
        'DataGridViewVENTAS
        '
        Me.DataGridViewVENTAS.AllowUserToAddRows = False
        Me.DataGridViewVENTAS.AllowUserToDeleteRows = False
        Me.DataGridViewVENTAS.AllowUserToResizeColumns = False
        Me.DataGridViewVENTAS.AllowUserToResizeRows = False
        Me.DataGridViewVENTAS.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridViewVENTAS.BackgroundColor = System.Drawing.Color.SteelBlue
        Me.DataGridViewVENTAS.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridViewVENTAS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewVENTAS.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.DarkSeaGreen
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridViewVENTAS.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewVENTAS.Location = New System.Drawing.Point(12, 65)
        Me.DataGridViewVENTAS.MultiSelect = False
        Me.DataGridViewVENTAS.Name = "DataGridViewVENTAS"
        Me.DataGridViewVENTAS.ReadOnly = True
        Me.DataGridViewVENTAS.RowHeadersVisible = False
        Me.DataGridViewVENTAS.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridViewVENTAS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridViewVENTAS.Size = New System.Drawing.Size(715, 297)
        Me.DataGridViewVENTAS.TabIndex = 9
        '
        'ButtonELIMINAR
        '
        Me.ButtonELIMINAR.BackColor = System.Drawing.Color.White
        Me.ButtonELIMINAR.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonELIMINAR.Enabled = False
        Me.ButtonELIMINAR.FlatAppearance.BorderSize = 0
        Me.ButtonELIMINAR.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Gold
        Me.ButtonELIMINAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonELIMINAR.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonELIMINAR.Location = New System.Drawing.Point(10, 9)
        Me.ButtonELIMINAR.Name = "ButtonELIMINAR"
        Me.ButtonELIMINAR.Size = New System.Drawing.Size(248, 46)
        Me.ButtonELIMINAR.TabIndex = 29
        Me.ButtonELIMINAR.Text = "Cancelar Venta Seleccionada"
        Me.ButtonELIMINAR.UseVisualStyleBackColor = False
        '
        'LabelRESPONSABLE
        '
        Me.LabelRESPONSABLE.AutoSize = True
        Me.LabelRESPONSABLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRESPONSABLE.Location = New System.Drawing.Point(91, 377)
        Me.LabelRESPONSABLE.Name = "LabelRESPONSABLE"
        Me.LabelRESPONSABLE.Size = New System.Drawing.Size(17, 18)
        Me.LabelRESPONSABLE.TabIndex = 30
        Me.LabelRESPONSABLE.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(357, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 20)
        Me.Label8.TabIndex = 31
        Me.Label8.Text = "Vence:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(519, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 18)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "="
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 377)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 18)
        Me.Label10.TabIndex = 33
        Me.Label10.Text = "Usuario:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.White
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(363, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(53, 20)
        Me.Label11.TabIndex = 34
        Me.Label11.Text = "Socio:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.QuateVik.My.Resources.Resources.btn_blanco_grande1
        Me.PictureBox1.Location = New System.Drawing.Point(338, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(389, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 35
        Me.PictureBox1.TabStop = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(422, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 20)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "DD/MM/AAAA"
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(364, 96)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(122, 13)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Fecha_de_cancelación:"
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(347, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(139, 13)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Fecha_nueva_vencimiento:"
        Me.Label14.Visible = False
        '
        'LabelFECHA_CANCEL
        '
        Me.LabelFECHA_CANCEL.AutoSize = True
        Me.LabelFECHA_CANCEL.Location = New System.Drawing.Point(492, 96)
        Me.LabelFECHA_CANCEL.Name = "LabelFECHA_CANCEL"
        Me.LabelFECHA_CANCEL.Size = New System.Drawing.Size(79, 13)
        Me.LabelFECHA_CANCEL.TabIndex = 39
        Me.LabelFECHA_CANCEL.Text = "DD/MM/AAAA"
        Me.LabelFECHA_CANCEL.Visible = False
        '
        'LabelNUEVA_F_VENCI
        '
        Me.LabelNUEVA_F_VENCI.AutoSize = True
        Me.LabelNUEVA_F_VENCI.Location = New System.Drawing.Point(492, 117)
        Me.LabelNUEVA_F_VENCI.Name = "LabelNUEVA_F_VENCI"
        Me.LabelNUEVA_F_VENCI.Size = New System.Drawing.Size(79, 13)
        Me.LabelNUEVA_F_VENCI.TabIndex = 40
        Me.LabelNUEVA_F_VENCI.Text = "DD/MM/AAAA"
        Me.LabelNUEVA_F_VENCI.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(742, 19)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(633, 184)
        Me.TextBox1.TabIndex = 41
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(742, 209)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(633, 184)
        Me.TextBox2.TabIndex = 42
        Me.TextBox2.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(742, 399)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(633, 184)
        Me.TextBox3.TabIndex = 43
        Me.TextBox3.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(347, 144)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(128, 13)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "Fecha_orig_de_la_venta:"
        Me.Label15.Visible = False
        '
        'Label_f_orig_venta
        '
        Me.Label_f_orig_venta.AutoSize = True
        Me.Label_f_orig_venta.Location = New System.Drawing.Point(492, 144)
        Me.Label_f_orig_venta.Name = "Label_f_orig_venta"
        Me.Label_f_orig_venta.Size = New System.Drawing.Size(79, 13)
        Me.Label_f_orig_venta.TabIndex = 45
        Me.Label_f_orig_venta.Text = "DD/MM/AAAA"
        Me.Label_f_orig_venta.Visible = False
        '
        'VENTAS_x_SOCIO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SteelBlue
        Me.ClientSize = New System.Drawing.Size(740, 408)
        Me.Controls.Add(Me.Label_f_orig_venta)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LabelNUEVA_F_VENCI)
        Me.Controls.Add(Me.LabelFECHA_CANCEL)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LabelRESPONSABLE)
        Me.Controls.Add(Me.ButtonELIMINAR)
        Me.Controls.Add(Me.DataGridViewVENTAS)
        Me.Controls.Add(Me.LabelFECHA)
        Me.Controls.Add(Me.LabelALTA)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "VENTAS_x_SOCIO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ventas por socio (Cancelar)"
        CType(Me.DataGridViewVENTAS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelALTA As System.Windows.Forms.Label
    Friend WithEvents LabelFECHA As System.Windows.Forms.Label
    Friend WithEvents DataGridViewVENTAS As System.Windows.Forms.DataGridView
    Friend WithEvents ButtonELIMINAR As System.Windows.Forms.Button
    Friend WithEvents LabelRESPONSABLE As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LabelFECHA_CANCEL As System.Windows.Forms.Label
    Friend WithEvents LabelNUEVA_F_VENCI As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label_f_orig_venta As System.Windows.Forms.Label
End Class
