Partial Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form_ADMIN))
        '
        'TextBox_NOM16
        '
        Me.TextBox_NOM16.Enabled = False
        Me.TextBox_NOM16.Location = New System.Drawing.Point(1429, 103)
        Me.TextBox_NOM16.Name = "TextBox_NOM16"
        Me.TextBox_NOM16.ReadOnly = True
        Me.TextBox_NOM16.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM16.TabIndex = 46
        Me.TextBox_NOM16.Visible = False
        '
        'TextBox_DES16
        '
        Me.TextBox_DES16.Enabled = False
        Me.TextBox_DES16.Location = New System.Drawing.Point(1280, 103)
        Me.TextBox_DES16.Name = "TextBox_DES16"
        Me.TextBox_DES16.ReadOnly = True
        Me.TextBox_DES16.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES16.TabIndex = 45
        Me.TextBox_DES16.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(1143, 81)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(37, 13)
        Me.Label32.TabIndex = 62
        Me.Label32.Text = "Precio"
        Me.Label32.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(1064, 81)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(57, 13)
        Me.Label31.TabIndex = 61
        Me.Label31.Text = "Nom-Corto"
        Me.Label31.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(918, 81)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 13)
        Me.Label30.TabIndex = 60
        Me.Label30.Text = "Descripción"
        Me.Label30.Visible = False
        '
        'TextBox_PRE15
        '
        Me.TextBox_PRE15.Enabled = False
        Me.TextBox_PRE15.Location = New System.Drawing.Point(1146, 394)
        Me.TextBox_PRE15.Name = "TextBox_PRE15"
        Me.TextBox_PRE15.ReadOnly = True
        Me.TextBox_PRE15.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE15.TabIndex = 44
        Me.TextBox_PRE15.Visible = False
        '
        'TextBox_PRE14
        '
        Me.TextBox_PRE14.Enabled = False
        Me.TextBox_PRE14.Location = New System.Drawing.Point(1146, 373)
        Me.TextBox_PRE14.Name = "TextBox_PRE14"
        Me.TextBox_PRE14.ReadOnly = True
        Me.TextBox_PRE14.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE14.TabIndex = 41
        Me.TextBox_PRE14.Visible = False
        '
        'TextBox_PRE13
        '
        Me.TextBox_PRE13.Enabled = False
        Me.TextBox_PRE13.Location = New System.Drawing.Point(1146, 352)
        Me.TextBox_PRE13.Name = "TextBox_PRE13"
        Me.TextBox_PRE13.ReadOnly = True
        Me.TextBox_PRE13.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE13.TabIndex = 38
        Me.TextBox_PRE13.Visible = False
        '
        'TextBox_PRE12
        '
        Me.TextBox_PRE12.Enabled = False
        Me.TextBox_PRE12.Location = New System.Drawing.Point(1146, 331)
        Me.TextBox_PRE12.Name = "TextBox_PRE12"
        Me.TextBox_PRE12.ReadOnly = True
        Me.TextBox_PRE12.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE12.TabIndex = 35
        Me.TextBox_PRE12.Visible = False
        '
        'TextBox_PRE11
        '
        Me.TextBox_PRE11.Enabled = False
        Me.TextBox_PRE11.Location = New System.Drawing.Point(1146, 310)
        Me.TextBox_PRE11.Name = "TextBox_PRE11"
        Me.TextBox_PRE11.ReadOnly = True
        Me.TextBox_PRE11.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE11.TabIndex = 32
        Me.TextBox_PRE11.Visible = False
        '
        'TextBox_PRE10
        '
        Me.TextBox_PRE10.Enabled = False
        Me.TextBox_PRE10.Location = New System.Drawing.Point(1146, 289)
        Me.TextBox_PRE10.Name = "TextBox_PRE10"
        Me.TextBox_PRE10.ReadOnly = True
        Me.TextBox_PRE10.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE10.TabIndex = 29
        Me.TextBox_PRE10.Visible = False
        '
        'TextBox_PRE9
        '
        Me.TextBox_PRE9.Enabled = False
        Me.TextBox_PRE9.Location = New System.Drawing.Point(1146, 268)
        Me.TextBox_PRE9.Name = "TextBox_PRE9"
        Me.TextBox_PRE9.ReadOnly = True
        Me.TextBox_PRE9.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE9.TabIndex = 26
        Me.TextBox_PRE9.Visible = False
        '
        'TextBox_PRE8
        '
        Me.TextBox_PRE8.Enabled = False
        Me.TextBox_PRE8.Location = New System.Drawing.Point(1146, 247)
        Me.TextBox_PRE8.Name = "TextBox_PRE8"
        Me.TextBox_PRE8.ReadOnly = True
        Me.TextBox_PRE8.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE8.TabIndex = 23
        Me.TextBox_PRE8.Visible = False
        '
        'TextBox_PRE7
        '
        Me.TextBox_PRE7.Enabled = False
        Me.TextBox_PRE7.Location = New System.Drawing.Point(1146, 226)
        Me.TextBox_PRE7.Name = "TextBox_PRE7"
        Me.TextBox_PRE7.ReadOnly = True
        Me.TextBox_PRE7.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE7.TabIndex = 20
        Me.TextBox_PRE7.Visible = False
        '
        'TextBox_PRE6
        '
        Me.TextBox_PRE6.Enabled = False
        Me.TextBox_PRE6.Location = New System.Drawing.Point(1146, 205)
        Me.TextBox_PRE6.Name = "TextBox_PRE6"
        Me.TextBox_PRE6.ReadOnly = True
        Me.TextBox_PRE6.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE6.TabIndex = 17
        Me.TextBox_PRE6.Visible = False
        '
        'TextBox_PRE5
        '
        Me.TextBox_PRE5.Enabled = False
        Me.TextBox_PRE5.Location = New System.Drawing.Point(1146, 184)
        Me.TextBox_PRE5.Name = "TextBox_PRE5"
        Me.TextBox_PRE5.ReadOnly = True
        Me.TextBox_PRE5.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE5.TabIndex = 14
        Me.TextBox_PRE5.Visible = False
        '
        'TextBox_PRE4
        '
        Me.TextBox_PRE4.Enabled = False
        Me.TextBox_PRE4.Location = New System.Drawing.Point(1146, 163)
        Me.TextBox_PRE4.Name = "TextBox_PRE4"
        Me.TextBox_PRE4.ReadOnly = True
        Me.TextBox_PRE4.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE4.TabIndex = 11
        Me.TextBox_PRE4.Visible = False
        '
        'TextBox_PRE3
        '
        Me.TextBox_PRE3.Enabled = False
        Me.TextBox_PRE3.Location = New System.Drawing.Point(1146, 142)
        Me.TextBox_PRE3.Name = "TextBox_PRE3"
        Me.TextBox_PRE3.ReadOnly = True
        Me.TextBox_PRE3.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE3.TabIndex = 8
        Me.TextBox_PRE3.Visible = False
        '
        'TextBox_PRE2
        '
        Me.TextBox_PRE2.Enabled = False
        Me.TextBox_PRE2.Location = New System.Drawing.Point(1146, 121)
        Me.TextBox_PRE2.Name = "TextBox_PRE2"
        Me.TextBox_PRE2.ReadOnly = True
        Me.TextBox_PRE2.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE2.TabIndex = 5
        Me.TextBox_PRE2.Visible = False
        '
        'TextBox_PRE1
        '
        Me.TextBox_PRE1.Enabled = False
        Me.TextBox_PRE1.Location = New System.Drawing.Point(1146, 100)
        Me.TextBox_PRE1.Name = "TextBox_PRE1"
        Me.TextBox_PRE1.ReadOnly = True
        Me.TextBox_PRE1.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_PRE1.TabIndex = 2
        Me.TextBox_PRE1.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(892, 397)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(26, 13)
        Me.Label29.TabIndex = 44
        Me.Label29.Text = "B15"
        Me.Label29.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(892, 376)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(26, 13)
        Me.Label28.TabIndex = 43
        Me.Label28.Text = "B14"
        Me.Label28.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(892, 355)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(26, 13)
        Me.Label27.TabIndex = 42
        Me.Label27.Text = "B13"
        Me.Label27.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(892, 339)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 13)
        Me.Label26.TabIndex = 41
        Me.Label26.Text = "B12"
        Me.Label26.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(892, 313)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(26, 13)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "B11"
        Me.Label25.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(892, 292)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 13)
        Me.Label24.TabIndex = 39
        Me.Label24.Text = "B10"
        Me.Label24.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(892, 271)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(20, 13)
        Me.Label23.TabIndex = 38
        Me.Label23.Text = "B9"
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(892, 250)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(20, 13)
        Me.Label22.TabIndex = 37
        Me.Label22.Text = "B8"
        Me.Label22.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(892, 229)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(20, 13)
        Me.Label21.TabIndex = 36
        Me.Label21.Text = "B7"
        Me.Label21.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(892, 208)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(20, 13)
        Me.Label20.TabIndex = 35
        Me.Label20.Text = "B6"
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(892, 187)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(20, 13)
        Me.Label19.TabIndex = 34
        Me.Label19.Text = "B5"
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(892, 166)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(20, 13)
        Me.Label18.TabIndex = 33
        Me.Label18.Text = "B4"
        Me.Label18.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(892, 145)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(20, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "B3"
        Me.Label17.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(892, 124)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(20, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "B2"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(892, 103)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(20, 13)
        Me.Label15.TabIndex = 30
        Me.Label15.Text = "B1"
        Me.Label15.Visible = False
        '
        'TextBox_NOM15
        '
        Me.TextBox_NOM15.Enabled = False
        Me.TextBox_NOM15.Location = New System.Drawing.Point(1067, 394)
        Me.TextBox_NOM15.Name = "TextBox_NOM15"
        Me.TextBox_NOM15.ReadOnly = True
        Me.TextBox_NOM15.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM15.TabIndex = 43
        Me.TextBox_NOM15.Visible = False
        '
        'TextBox_DES15
        '
        Me.TextBox_DES15.Enabled = False
        Me.TextBox_DES15.Location = New System.Drawing.Point(918, 394)
        Me.TextBox_DES15.Name = "TextBox_DES15"
        Me.TextBox_DES15.ReadOnly = True
        Me.TextBox_DES15.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES15.TabIndex = 42
        Me.TextBox_DES15.Visible = False
        '
        'TextBox_NOM14
        '
        Me.TextBox_NOM14.Enabled = False
        Me.TextBox_NOM14.Location = New System.Drawing.Point(1067, 373)
        Me.TextBox_NOM14.Name = "TextBox_NOM14"
        Me.TextBox_NOM14.ReadOnly = True
        Me.TextBox_NOM14.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM14.TabIndex = 40
        Me.TextBox_NOM14.Visible = False
        '
        'TextBox_DES14
        '
        Me.TextBox_DES14.Enabled = False
        Me.TextBox_DES14.Location = New System.Drawing.Point(918, 373)
        Me.TextBox_DES14.Name = "TextBox_DES14"
        Me.TextBox_DES14.ReadOnly = True
        Me.TextBox_DES14.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES14.TabIndex = 39
        Me.TextBox_DES14.Visible = False
        '
        'TextBox_NOM13
        '
        Me.TextBox_NOM13.Enabled = False
        Me.TextBox_NOM13.Location = New System.Drawing.Point(1067, 352)
        Me.TextBox_NOM13.Name = "TextBox_NOM13"
        Me.TextBox_NOM13.ReadOnly = True
        Me.TextBox_NOM13.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM13.TabIndex = 37
        Me.TextBox_NOM13.Visible = False
        '
        'TextBox_DES13
        '
        Me.TextBox_DES13.Enabled = False
        Me.TextBox_DES13.Location = New System.Drawing.Point(918, 352)
        Me.TextBox_DES13.Name = "TextBox_DES13"
        Me.TextBox_DES13.ReadOnly = True
        Me.TextBox_DES13.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES13.TabIndex = 36
        Me.TextBox_DES13.Visible = False
        '
        'TextBox_NOM12
        '
        Me.TextBox_NOM12.Enabled = False
        Me.TextBox_NOM12.Location = New System.Drawing.Point(1067, 331)
        Me.TextBox_NOM12.Name = "TextBox_NOM12"
        Me.TextBox_NOM12.ReadOnly = True
        Me.TextBox_NOM12.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM12.TabIndex = 34
        Me.TextBox_NOM12.Visible = False
        '
        'TextBox_DES12
        '
        Me.TextBox_DES12.Enabled = False
        Me.TextBox_DES12.Location = New System.Drawing.Point(918, 331)
        Me.TextBox_DES12.Name = "TextBox_DES12"
        Me.TextBox_DES12.ReadOnly = True
        Me.TextBox_DES12.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES12.TabIndex = 33
        Me.TextBox_DES12.Visible = False
        '
        'TextBox_NOM11
        '
        Me.TextBox_NOM11.Enabled = False
        Me.TextBox_NOM11.Location = New System.Drawing.Point(1067, 310)
        Me.TextBox_NOM11.Name = "TextBox_NOM11"
        Me.TextBox_NOM11.ReadOnly = True
        Me.TextBox_NOM11.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM11.TabIndex = 31
        Me.TextBox_NOM11.Visible = False
        '
        'TextBox_DES11
        '
        Me.TextBox_DES11.Enabled = False
        Me.TextBox_DES11.Location = New System.Drawing.Point(918, 310)
        Me.TextBox_DES11.Name = "TextBox_DES11"
        Me.TextBox_DES11.ReadOnly = True
        Me.TextBox_DES11.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES11.TabIndex = 30
        Me.TextBox_DES11.Visible = False
        '
        'TextBox_NOM10
        '
        Me.TextBox_NOM10.Enabled = False
        Me.TextBox_NOM10.Location = New System.Drawing.Point(1067, 289)
        Me.TextBox_NOM10.Name = "TextBox_NOM10"
        Me.TextBox_NOM10.ReadOnly = True
        Me.TextBox_NOM10.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM10.TabIndex = 28
        Me.TextBox_NOM10.Visible = False
        '
        'TextBox_DES10
        '
        Me.TextBox_DES10.Enabled = False
        Me.TextBox_DES10.Location = New System.Drawing.Point(918, 289)
        Me.TextBox_DES10.Name = "TextBox_DES10"
        Me.TextBox_DES10.ReadOnly = True
        Me.TextBox_DES10.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES10.TabIndex = 27
        Me.TextBox_DES10.Visible = False
        '
        'TextBox_NOM9
        '
        Me.TextBox_NOM9.Enabled = False
        Me.TextBox_NOM9.Location = New System.Drawing.Point(1067, 268)
        Me.TextBox_NOM9.Name = "TextBox_NOM9"
        Me.TextBox_NOM9.ReadOnly = True
        Me.TextBox_NOM9.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM9.TabIndex = 25
        Me.TextBox_NOM9.Visible = False
        '
        'TextBox_DES9
        '
        Me.TextBox_DES9.Enabled = False
        Me.TextBox_DES9.Location = New System.Drawing.Point(918, 268)
        Me.TextBox_DES9.Name = "TextBox_DES9"
        Me.TextBox_DES9.ReadOnly = True
        Me.TextBox_DES9.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES9.TabIndex = 24
        Me.TextBox_DES9.Visible = False
        '
        'TextBox_NOM8
        '
        Me.TextBox_NOM8.Enabled = False
        Me.TextBox_NOM8.Location = New System.Drawing.Point(1067, 247)
        Me.TextBox_NOM8.Name = "TextBox_NOM8"
        Me.TextBox_NOM8.ReadOnly = True
        Me.TextBox_NOM8.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM8.TabIndex = 22
        Me.TextBox_NOM8.Visible = False
        '
        'TextBox_DES8
        '
        Me.TextBox_DES8.Enabled = False
        Me.TextBox_DES8.Location = New System.Drawing.Point(918, 247)
        Me.TextBox_DES8.Name = "TextBox_DES8"
        Me.TextBox_DES8.ReadOnly = True
        Me.TextBox_DES8.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES8.TabIndex = 21
        Me.TextBox_DES8.Visible = False
        '
        'TextBox_NOM7
        '
        Me.TextBox_NOM7.Enabled = False
        Me.TextBox_NOM7.Location = New System.Drawing.Point(1067, 226)
        Me.TextBox_NOM7.Name = "TextBox_NOM7"
        Me.TextBox_NOM7.ReadOnly = True
        Me.TextBox_NOM7.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM7.TabIndex = 19
        Me.TextBox_NOM7.Visible = False
        '
        'TextBox_DES7
        '
        Me.TextBox_DES7.Enabled = False
        Me.TextBox_DES7.Location = New System.Drawing.Point(918, 226)
        Me.TextBox_DES7.Name = "TextBox_DES7"
        Me.TextBox_DES7.ReadOnly = True
        Me.TextBox_DES7.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES7.TabIndex = 18
        Me.TextBox_DES7.Visible = False
        '
        'TextBox_NOM6
        '
        Me.TextBox_NOM6.Enabled = False
        Me.TextBox_NOM6.Location = New System.Drawing.Point(1067, 205)
        Me.TextBox_NOM6.Name = "TextBox_NOM6"
        Me.TextBox_NOM6.ReadOnly = True
        Me.TextBox_NOM6.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM6.TabIndex = 16
        Me.TextBox_NOM6.Visible = False
        '
        'TextBox_DES6
        '
        Me.TextBox_DES6.Enabled = False
        Me.TextBox_DES6.Location = New System.Drawing.Point(918, 205)
        Me.TextBox_DES6.Name = "TextBox_DES6"
        Me.TextBox_DES6.ReadOnly = True
        Me.TextBox_DES6.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES6.TabIndex = 15
        Me.TextBox_DES6.Visible = False
        '
        'TextBox_NOM5
        '
        Me.TextBox_NOM5.Enabled = False
        Me.TextBox_NOM5.Location = New System.Drawing.Point(1067, 184)
        Me.TextBox_NOM5.Name = "TextBox_NOM5"
        Me.TextBox_NOM5.ReadOnly = True
        Me.TextBox_NOM5.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM5.TabIndex = 13
        Me.TextBox_NOM5.Visible = False
        '
        'TextBox_DES5
        '
        Me.TextBox_DES5.Enabled = False
        Me.TextBox_DES5.Location = New System.Drawing.Point(918, 184)
        Me.TextBox_DES5.Name = "TextBox_DES5"
        Me.TextBox_DES5.ReadOnly = True
        Me.TextBox_DES5.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES5.TabIndex = 12
        Me.TextBox_DES5.Visible = False
        '
        'TextBox_NOM4
        '
        Me.TextBox_NOM4.Enabled = False
        Me.TextBox_NOM4.Location = New System.Drawing.Point(1067, 163)
        Me.TextBox_NOM4.Name = "TextBox_NOM4"
        Me.TextBox_NOM4.ReadOnly = True
        Me.TextBox_NOM4.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM4.TabIndex = 10
        Me.TextBox_NOM4.Visible = False
        '
        'TextBox_DES4
        '
        Me.TextBox_DES4.Enabled = False
        Me.TextBox_DES4.Location = New System.Drawing.Point(918, 163)
        Me.TextBox_DES4.Name = "TextBox_DES4"
        Me.TextBox_DES4.ReadOnly = True
        Me.TextBox_DES4.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES4.TabIndex = 9
        Me.TextBox_DES4.Visible = False
        '
        'TextBox_NOM3
        '
        Me.TextBox_NOM3.Enabled = False
        Me.TextBox_NOM3.Location = New System.Drawing.Point(1067, 142)
        Me.TextBox_NOM3.Name = "TextBox_NOM3"
        Me.TextBox_NOM3.ReadOnly = True
        Me.TextBox_NOM3.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM3.TabIndex = 7
        Me.TextBox_NOM3.Visible = False
        '
        'TextBox_DES3
        '
        Me.TextBox_DES3.Enabled = False
        Me.TextBox_DES3.Location = New System.Drawing.Point(918, 142)
        Me.TextBox_DES3.Name = "TextBox_DES3"
        Me.TextBox_DES3.ReadOnly = True
        Me.TextBox_DES3.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES3.TabIndex = 6
        Me.TextBox_DES3.Visible = False
        '
        'TextBox_NOM2
        '
        Me.TextBox_NOM2.Enabled = False
        Me.TextBox_NOM2.Location = New System.Drawing.Point(1067, 121)
        Me.TextBox_NOM2.Name = "TextBox_NOM2"
        Me.TextBox_NOM2.ReadOnly = True
        Me.TextBox_NOM2.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM2.TabIndex = 4
        Me.TextBox_NOM2.Visible = False
        '
        'TextBox_DES2
        '
        Me.TextBox_DES2.Enabled = False
        Me.TextBox_DES2.Location = New System.Drawing.Point(918, 121)
        Me.TextBox_DES2.Name = "TextBox_DES2"
        Me.TextBox_DES2.ReadOnly = True
        Me.TextBox_DES2.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES2.TabIndex = 3
        Me.TextBox_DES2.Visible = False
        '
        'TextBox_NOM1
        '
        Me.TextBox_NOM1.Enabled = False
        Me.TextBox_NOM1.Location = New System.Drawing.Point(1067, 100)
        Me.TextBox_NOM1.Name = "TextBox_NOM1"
        Me.TextBox_NOM1.ReadOnly = True
        Me.TextBox_NOM1.Size = New System.Drawing.Size(73, 20)
        Me.TextBox_NOM1.TabIndex = 1
        Me.TextBox_NOM1.Visible = False
        '
        'TextBox_DES1
        '
        Me.TextBox_DES1.Enabled = False
        Me.TextBox_DES1.Location = New System.Drawing.Point(918, 100)
        Me.TextBox_DES1.Name = "TextBox_DES1"
        Me.TextBox_DES1.ReadOnly = True
        Me.TextBox_DES1.Size = New System.Drawing.Size(143, 20)
        Me.TextBox_DES1.TabIndex = 0
        Me.TextBox_DES1.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(529, 13)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(194, 34)
        Me.Button4.TabIndex = 8
        Me.Button4.Text = "Guardando..."
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.Enabled = True
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Location = New System.Drawing.Point(12, 13)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(132, 29)
        Me.Button8.TabIndex = 9
        Me.Button8.Text = "Administrador"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(164, 21)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(0, 13)
        Me.Label68.TabIndex = 10
        Me.Label68.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Location = New System.Drawing.Point(729, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(112, 78)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'Form_ADMIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(853, 527)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Text_DESC_07)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Text_DESC_06)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Text_DESC_05)
        Me.Controls.Add(Me.Label68)
        Me.Controls.Add(Me.Text_DESC_04)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Text_DESC_03)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Text_DESC_02)
        Me.Controls.Add(Me.TextBox_PRE30)
        Me.Controls.Add(Me.Text_DESC_01)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.TextBox_PRE29)
        Me.Controls.Add(Me.Text_PRECIO_07)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Text_PRECIO_06)
        Me.Controls.Add(Me.TextBox_PRE28)
        Me.Controls.Add(Me.Text_PRECIO_05)
        Me.Controls.Add(Me.TextBox_DES1)
        Me.Controls.Add(Me.Text_PRECIO_04)
        Me.Controls.Add(Me.TextBox_PRE27)
        Me.Controls.Add(Me.Text_PRECIO_03)
        Me.Controls.Add(Me.TextBox_NOM1)
        Me.Controls.Add(Me.Text_PRECIO_02)
        Me.Controls.Add(Me.TextBox_PRE26)
        Me.Controls.Add(Me.Text_PRECIO_01)
        Me.Controls.Add(Me.TextBox_DES2)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.TextBox_PRE25)
        Me.Controls.Add(Me.Label137)
        Me.Controls.Add(Me.TextBox_NOM2)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.TextBox_PRE24)
        Me.Controls.Add(Me.Label135)
        Me.Controls.Add(Me.TextBox_DES3)
        Me.Controls.Add(Me.Label134)
        Me.Controls.Add(Me.TextBox_PRE23)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.TextBox_NOM3)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.TextBox_PRE22)
        Me.Controls.Add(Me.Label131)
        Me.Controls.Add(Me.Check_SINO_07)
        Me.Controls.Add(Me.TextBox_DES4)
        Me.Controls.Add(Me.Num_PROMO_07)
        Me.Controls.Add(Me.TextBox_PRE21)
        Me.Controls.Add(Me.Num_PROMO_06)
        Me.Controls.Add(Me.TextBox_NOM4)
        Me.Controls.Add(Me.Num_PROMO_05)
        Me.Controls.Add(Me.TextBox_PRE20)
        Me.Controls.Add(Me.Num_PROMO_04)
        Me.Controls.Add(Me.TextBox_DES5)
        Me.Controls.Add(Me.Num_PROMO_03)
        Me.Controls.Add(Me.TextBox_PRE19)
        Me.Controls.Add(Me.Num_PROMO_02)
        Me.Controls.Add(Me.TextBox_NOM5)
        Me.Controls.Add(Me.Num_PROMO_01)
        Me.Controls.Add(Me.TextBox_PRE18)
        Me.Controls.Add(Me.Check_SINO_06)
        Me.Controls.Add(Me.TextBox_DES6)
        Me.Controls.Add(Me.Check_SINO_05)
        Me.Controls.Add(Me.TextBox_PRE17)
        Me.Controls.Add(Me.Check_SINO_04)
        Me.Controls.Add(Me.TextBox_NOM6)
        Me.Controls.Add(Me.Check_SINO_03)
        Me.Controls.Add(Me.TextBox_PRE16)
        Me.Controls.Add(Me.Check_SINO_02)
        Me.Controls.Add(Me.TextBox_DES7)
        Me.Controls.Add(Me.Check_SINO_01)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.TextBox_NOM7)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.TextBox_DES8)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.TextBox_NOM8)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.TextBox_DES9)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.TextBox_NOM9)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.TextBox_DES10)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.TextBox_NOM10)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.TextBox_DES11)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.TextBox_NOM11)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.TextBox_DES12)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.TextBox_NOM12)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.TextBox_DES13)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.TextBox_NOM13)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.TextBox_DES14)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.TextBox_NOM14)
        Me.Controls.Add(Me.TextBox_NOM30)
        Me.Controls.Add(Me.TextBox_DES15)
        Me.Controls.Add(Me.TextBox_DES30)
        Me.Controls.Add(Me.TextBox_NOM15)
        Me.Controls.Add(Me.TextBox_NOM29)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.TextBox_DES29)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox_NOM28)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox_DES28)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.TextBox_NOM27)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.TextBox_DES27)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.TextBox_NOM26)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.TextBox_DES26)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.TextBox_NOM25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.TextBox_DES25)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.TextBox_NOM24)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.TextBox_DES24)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.TextBox_NOM23)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TextBox_DES23)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.TextBox_NOM22)
        Me.Controls.Add(Me.TextBox_PRE1)
        Me.Controls.Add(Me.TextBox_DES22)
        Me.Controls.Add(Me.TextBox_PRE2)
        Me.Controls.Add(Me.TextBox_NOM21)
        Me.Controls.Add(Me.TextBox_PRE3)
        Me.Controls.Add(Me.TextBox_DES21)
        Me.Controls.Add(Me.TextBox_PRE4)
        Me.Controls.Add(Me.TextBox_NOM20)
        Me.Controls.Add(Me.TextBox_PRE5)
        Me.Controls.Add(Me.TextBox_DES20)
        Me.Controls.Add(Me.TextBox_PRE6)
        Me.Controls.Add(Me.TextBox_NOM19)
        Me.Controls.Add(Me.TextBox_PRE7)
        Me.Controls.Add(Me.TextBox_DES19)
        Me.Controls.Add(Me.TextBox_PRE8)
        Me.Controls.Add(Me.TextBox_NOM18)
        Me.Controls.Add(Me.TextBox_PRE9)
        Me.Controls.Add(Me.TextBox_DES18)
        Me.Controls.Add(Me.TextBox_PRE10)
        Me.Controls.Add(Me.TextBox_NOM17)
        Me.Controls.Add(Me.TextBox_PRE11)
        Me.Controls.Add(Me.TextBox_DES17)
        Me.Controls.Add(Me.TextBox_PRE12)
        Me.Controls.Add(Me.TextBox_NOM16)
        Me.Controls.Add(Me.TextBox_PRE13)
        Me.Controls.Add(Me.TextBox_DES16)
        Me.Controls.Add(Me.TextBox_PRE14)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.TextBox_PRE15)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form_ADMIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Administrador"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView_PZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DataGrid_CHART, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.Num_PROMO_07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_PROMO_06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_PROMO_05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_PROMO_04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_PROMO_03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_PROMO_02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Num_PROMO_01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
