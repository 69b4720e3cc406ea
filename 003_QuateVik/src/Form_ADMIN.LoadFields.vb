' Fills the administration form from two database tables and from saved user settings. It sets and
' opens the OLE DB connection, loads the DATOS and USUARIOS tables into Form_PRINCIPAL's
' DataGridView2 and DataGridView3, and closes the connection. It then copies fixed grid cells into
' this form's text boxes, combo boxes and check boxes. Each value's meaning comes only from its
' row and column position, so DATOS needs rows up to index 37 and USUARIOS rows up to index 6.
' Last, it lists the screens and installed printers, and binds DataGridView_PZ to the same table
' as DataGridView2 and lays out its columns.
Imports System.Data.Common
Imports System.Data.OleDb

Imports System
Imports System.Drawing.Imaging
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Security.Cryptography
Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All values are read back through the grids rather than straight from the tables, so the
    ''' grids must already be bound when the reads start. The two fills at the top do that binding.
    ''' </summary>
    Private Sub actualiza_campos()

        ' Reused for both queries. Each query gets a New DataTable, so DataGridView2 and
        ' DataGridView3 keep separate tables even though they share this variable.
        Dim ds As DataTable

        '--------------------------OLEDB----------------------------------
        Dim SQL As String
        ' If setting the connection string throws, only a message box is shown. The method still
        ' goes on to Open with whatever string the connection already holds.
        Try
        conexionX.ConnectionString = _
            "Provider=Microsoft.ACE.OLEDB.12.0;" & _
            "Data Source = C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='<database-password>'"
        Catch ex As Exception
        ' The fixed code in this message is the only hint of which step failed, since the
        ' exception text is not shown.
        MsgBox("Error.77", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try

        ' Open sits outside both Try blocks, so a failure to connect is not caught in this method
        ' and goes to the caller.
        conexionX.Open()
        Try

            ' DATOS is loaded first. Every cell read below, except the user rows, comes from this
            ' table.
            SQL = "select * from DATOS"
            Dim da As New OleDb.OleDbDataAdapter(SQL, conexionX)
            ds = New DataTable
            da.Fill(ds)
            ' Assigning the DataTable makes the grid on Form_PRINCIPAL the in-memory copy that the
            ' rest of this method and DataGridView_PZ read from.
            Form_PRINCIPAL.DataGridView2.DataSource = ds
            SQL = "select * from USUARIOS"
            Dim db As New OleDb.OleDbDataAdapter(SQL, conexionX)
            ds = New DataTable
            db.Fill(ds)
            ' USUARIOS feeds only the user name, code and type boxes further down.
            Form_PRINCIPAL.DataGridView3.DataSource = ds

        Catch ex As Exception
            ' If either Fill fails, the message is shown, the connection is closed and none of
            ' the cell reads below run.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR")
            ' Closing here keeps the connection from staying open after a failed fill, because
            ' Exit Sub skips the Close after the block.
            conexionX.Close()
            Exit Sub

        End Try

        ' After Fill the data lives in the DataTables, so the connection can be closed before any
        ' cell is read.
        conexionX.Close()

        ' Rows 30 to 37 of column 3 go to the eight MEMS boxes, one row per box. For example, row
        ' 32 fills TextBoxMEMS3. A missing row throws and stops the rest of the load.
        TextBoxMEMS1.Text = Form_PRINCIPAL.DataGridView2(3, 30).Value.ToString
        TextBoxMEMS2.Text = Form_PRINCIPAL.DataGridView2(3, 31).Value.ToString
        TextBoxMEMS3.Text = Form_PRINCIPAL.DataGridView2(3, 32).Value.ToString
        TextBoxMEMS4.Text = Form_PRINCIPAL.DataGridView2(3, 33).Value.ToString
        TextBoxMEMS5.Text = Form_PRINCIPAL.DataGridView2(3, 34).Value.ToString
        TextBoxMEMS6.Text = Form_PRINCIPAL.DataGridView2(3, 35).Value.ToString
        TextBoxMEMS7.Text = Form_PRINCIPAL.DataGridView2(3, 36).Value.ToString
        TextBoxMEMS8.Text = Form_PRINCIPAL.DataGridView2(3, 37).Value.ToString


        ' A null cell's ToString gives an empty string, so this catches both empty and null
        ' values. The default "1" is written into the grid cell, and through it into the bound
        ' DataTable row, but nothing is saved to the database here.
        If Form_PRINCIPAL.DataGridView2(4, 30).Value.ToString = "" Then Form_PRINCIPAL.DataGridView2(4, 30).Value = "1"
        If Form_PRINCIPAL.DataGridView2(4, 31).Value.ToString = "" Then Form_PRINCIPAL.DataGridView2(4, 31).Value = "1"
        If Form_PRINCIPAL.DataGridView2(4, 32).Value.ToString = "" Then Form_PRINCIPAL.DataGridView2(4, 32).Value = "1"
        If Form_PRINCIPAL.DataGridView2(4, 33).Value.ToString = "" Then Form_PRINCIPAL.DataGridView2(4, 33).Value = "1"
        If Form_PRINCIPAL.DataGridView2(4, 34).Value.ToString = "" Then Form_PRINCIPAL.DataGridView2(4, 34).Value = "1"
        If Form_PRINCIPAL.DataGridView2(4, 35).Value.ToString = "" Then Form_PRINCIPAL.DataGridView2(4, 35).Value = "1"
        If Form_PRINCIPAL.DataGridView2(4, 36).Value.ToString = "" Then Form_PRINCIPAL.DataGridView2(4, 36).Value = "1"
        If Form_PRINCIPAL.DataGridView2(4, 37).Value.ToString = "" Then Form_PRINCIPAL.DataGridView2(4, 37).Value = "1"


        ' These reads run after the defaults above, so each ID combo shows at least "1" and never
        ' an empty text.
        ComboBoxID1.Text = Form_PRINCIPAL.DataGridView2(4, 30).Value.ToString
        ComboBoxID2.Text = Form_PRINCIPAL.DataGridView2(4, 31).Value.ToString
        ComboBoxID3.Text = Form_PRINCIPAL.DataGridView2(4, 32).Value.ToString
        ComboBoxID4.Text = Form_PRINCIPAL.DataGridView2(4, 33).Value.ToString
        ComboBoxID5.Text = Form_PRINCIPAL.DataGridView2(4, 34).Value.ToString
        ComboBoxID6.Text = Form_PRINCIPAL.DataGridView2(4, 35).Value.ToString
        ComboBoxID7.Text = Form_PRINCIPAL.DataGridView2(4, 36).Value.ToString
        ComboBoxID8.Text = Form_PRINCIPAL.DataGridView2(4, 37).Value.ToString


        ' Rows 0 to 7 hold the memberships: column 2 is the name and column 3 is the cost.
        TextBox_MEM1.Text = Form_PRINCIPAL.DataGridView2(2, 0).Value.ToString
        ' The name column fills TextBox_MEM1 to TextBox_MEM8. The emptiness checks before the
        ' settings are saved later depend on these boxes.
        TextBox_MEM2.Text = Form_PRINCIPAL.DataGridView2(2, 1).Value.ToString
        TextBox_MEM3.Text = Form_PRINCIPAL.DataGridView2(2, 2).Value.ToString
        TextBox_MEM4.Text = Form_PRINCIPAL.DataGridView2(2, 3).Value.ToString
        TextBox_MEM5.Text = Form_PRINCIPAL.DataGridView2(2, 4).Value.ToString
        TextBox_MEM6.Text = Form_PRINCIPAL.DataGridView2(2, 5).Value.ToString
        TextBox_MEM7.Text = Form_PRINCIPAL.DataGridView2(2, 6).Value.ToString
        TextBox_MEM8.Text = Form_PRINCIPAL.DataGridView2(2, 7).Value.ToString

        ' The cost column for the same eight rows.
        TextBox_MEMC1.Text = Form_PRINCIPAL.DataGridView2(3, 0).Value.ToString
        TextBox_MEMC2.Text = Form_PRINCIPAL.DataGridView2(3, 1).Value.ToString
        TextBox_MEMC3.Text = Form_PRINCIPAL.DataGridView2(3, 2).Value.ToString
        TextBox_MEMC4.Text = Form_PRINCIPAL.DataGridView2(3, 3).Value.ToString
        TextBox_MEMC5.Text = Form_PRINCIPAL.DataGridView2(3, 4).Value.ToString
        TextBox_MEMC6.Text = Form_PRINCIPAL.DataGridView2(3, 5).Value.ToString
        TextBox_MEMC7.Text = Form_PRINCIPAL.DataGridView2(3, 6).Value.ToString
        TextBox_MEMC8.Text = Form_PRINCIPAL.DataGridView2(3, 7).Value.ToString

        ' Single values kept in column 4 at rows 4, 5 and 7. Row 5 is read again later into
        ' ComboBox1.Text.
        TextBox_CAM.Text = Form_PRINCIPAL.DataGridView2(4, 4).Value.ToString
        TextBox_IMP.Text = Form_PRINCIPAL.DataGridView2(4, 5).Value.ToString
        Monitor_OK.Text = Form_PRINCIPAL.DataGridView2(4, 7).Value.ToString


        ' Column 6 holds two single values at rows 0 and 1.
        TextBox_SEMANA.Text = Form_PRINCIPAL.DataGridView2(6, 0).Value.ToString
        TextBox_VISITA.Text = Form_PRINCIPAL.DataGridView2(6, 1).Value.ToString

        ' USUARIOS is read from row 1 to row 6. Row 0 is not loaded into these boxes, and
        ' ComboBox_T1 is given a fixed text further down.
        TextBox_US2.Text = Form_PRINCIPAL.DataGridView3(1, 1).Value.ToString
        TextBox_US3.Text = Form_PRINCIPAL.DataGridView3(1, 2).Value.ToString
        TextBox_US4.Text = Form_PRINCIPAL.DataGridView3(1, 3).Value.ToString
        TextBox_US5.Text = Form_PRINCIPAL.DataGridView3(1, 4).Value.ToString
        TextBox_US6.Text = Form_PRINCIPAL.DataGridView3(1, 5).Value.ToString
        TextBox_US7.Text = Form_PRINCIPAL.DataGridView3(1, 6).Value.ToString

        ' Column 2 of USUARIOS for the same six rows.
        TextBox_CO2.Text = Form_PRINCIPAL.DataGridView3(2, 1).Value.ToString
        TextBox_CO3.Text = Form_PRINCIPAL.DataGridView3(2, 2).Value.ToString
        TextBox_CO4.Text = Form_PRINCIPAL.DataGridView3(2, 3).Value.ToString
        TextBox_CO5.Text = Form_PRINCIPAL.DataGridView3(2, 4).Value.ToString
        TextBox_CO6.Text = Form_PRINCIPAL.DataGridView3(2, 5).Value.ToString
        TextBox_CO7.Text = Form_PRINCIPAL.DataGridView3(2, 6).Value.ToString

        ' Column 3 of USUARIOS sets the six type combos. Text is assigned directly, so a value
        ' that is not among the items is still shown.
        ComboBox_T2.Text = Form_PRINCIPAL.DataGridView3(3, 1).Value.ToString
        ComboBox_T3.Text = Form_PRINCIPAL.DataGridView3(3, 2).Value.ToString
        ComboBox_T4.Text = Form_PRINCIPAL.DataGridView3(3, 3).Value.ToString
        ComboBox_T5.Text = Form_PRINCIPAL.DataGridView3(3, 4).Value.ToString
        ComboBox_T6.Text = Form_PRINCIPAL.DataGridView3(3, 5).Value.ToString
        ComboBox_T7.Text = Form_PRINCIPAL.DataGridView3(3, 6).Value.ToString


        ' Columns 7, 8 and 9 of DATOS each hold a list of thirty entries in rows 0 to 29. Box n
        ' takes row n-1; for example, TextBox_DES30 reads row 29.
        TextBox_DES1.Text = Form_PRINCIPAL.DataGridView2(7, 0).Value.ToString
        TextBox_DES2.Text = Form_PRINCIPAL.DataGridView2(7, 1).Value.ToString
        TextBox_DES3.Text = Form_PRINCIPAL.DataGridView2(7, 2).Value.ToString
        TextBox_DES4.Text = Form_PRINCIPAL.DataGridView2(7, 3).Value.ToString
        TextBox_DES5.Text = Form_PRINCIPAL.DataGridView2(7, 4).Value.ToString
        TextBox_DES6.Text = Form_PRINCIPAL.DataGridView2(7, 5).Value.ToString
        TextBox_DES7.Text = Form_PRINCIPAL.DataGridView2(7, 6).Value.ToString
        TextBox_DES8.Text = Form_PRINCIPAL.DataGridView2(7, 7).Value.ToString
        TextBox_DES9.Text = Form_PRINCIPAL.DataGridView2(7, 8).Value.ToString
        TextBox_DES10.Text = Form_PRINCIPAL.DataGridView2(7, 9).Value.ToString
        TextBox_DES11.Text = Form_PRINCIPAL.DataGridView2(7, 10).Value.ToString
        TextBox_DES12.Text = Form_PRINCIPAL.DataGridView2(7, 11).Value.ToString
        TextBox_DES13.Text = Form_PRINCIPAL.DataGridView2(7, 12).Value.ToString
        TextBox_DES14.Text = Form_PRINCIPAL.DataGridView2(7, 13).Value.ToString
        TextBox_DES15.Text = Form_PRINCIPAL.DataGridView2(7, 14).Value.ToString
        TextBox_DES16.Text = Form_PRINCIPAL.DataGridView2(7, 15).Value.ToString
        TextBox_DES17.Text = Form_PRINCIPAL.DataGridView2(7, 16).Value.ToString
        TextBox_DES18.Text = Form_PRINCIPAL.DataGridView2(7, 17).Value.ToString
        TextBox_DES19.Text = Form_PRINCIPAL.DataGridView2(7, 18).Value.ToString
        TextBox_DES20.Text = Form_PRINCIPAL.DataGridView2(7, 19).Value.ToString
        TextBox_DES21.Text = Form_PRINCIPAL.DataGridView2(7, 20).Value.ToString
        TextBox_DES22.Text = Form_PRINCIPAL.DataGridView2(7, 21).Value.ToString
        TextBox_DES23.Text = Form_PRINCIPAL.DataGridView2(7, 22).Value.ToString
        TextBox_DES24.Text = Form_PRINCIPAL.DataGridView2(7, 23).Value.ToString
        TextBox_DES25.Text = Form_PRINCIPAL.DataGridView2(7, 24).Value.ToString
        TextBox_DES26.Text = Form_PRINCIPAL.DataGridView2(7, 25).Value.ToString
        TextBox_DES27.Text = Form_PRINCIPAL.DataGridView2(7, 26).Value.ToString
        TextBox_DES28.Text = Form_PRINCIPAL.DataGridView2(7, 27).Value.ToString
        TextBox_DES29.Text = Form_PRINCIPAL.DataGridView2(7, 28).Value.ToString
        TextBox_DES30.Text = Form_PRINCIPAL.DataGridView2(7, 29).Value.ToString

        ' Same thirty rows, column 8.
        TextBox_NOM1.Text = Form_PRINCIPAL.DataGridView2(8, 0).Value.ToString
        TextBox_NOM2.Text = Form_PRINCIPAL.DataGridView2(8, 1).Value.ToString
        TextBox_NOM3.Text = Form_PRINCIPAL.DataGridView2(8, 2).Value.ToString
        TextBox_NOM4.Text = Form_PRINCIPAL.DataGridView2(8, 3).Value.ToString
        TextBox_NOM5.Text = Form_PRINCIPAL.DataGridView2(8, 4).Value.ToString
        TextBox_NOM6.Text = Form_PRINCIPAL.DataGridView2(8, 5).Value.ToString
        TextBox_NOM7.Text = Form_PRINCIPAL.DataGridView2(8, 6).Value.ToString
        TextBox_NOM8.Text = Form_PRINCIPAL.DataGridView2(8, 7).Value.ToString
        TextBox_NOM9.Text = Form_PRINCIPAL.DataGridView2(8, 8).Value.ToString
        TextBox_NOM10.Text = Form_PRINCIPAL.DataGridView2(8, 9).Value.ToString
        TextBox_NOM11.Text = Form_PRINCIPAL.DataGridView2(8, 10).Value.ToString
        TextBox_NOM12.Text = Form_PRINCIPAL.DataGridView2(8, 11).Value.ToString
        TextBox_NOM13.Text = Form_PRINCIPAL.DataGridView2(8, 12).Value.ToString
        TextBox_NOM14.Text = Form_PRINCIPAL.DataGridView2(8, 13).Value.ToString
        TextBox_NOM15.Text = Form_PRINCIPAL.DataGridView2(8, 14).Value.ToString
        TextBox_NOM16.Text = Form_PRINCIPAL.DataGridView2(8, 15).Value.ToString
        TextBox_NOM17.Text = Form_PRINCIPAL.DataGridView2(8, 16).Value.ToString
        TextBox_NOM18.Text = Form_PRINCIPAL.DataGridView2(8, 17).Value.ToString
        TextBox_NOM19.Text = Form_PRINCIPAL.DataGridView2(8, 18).Value.ToString
        TextBox_NOM20.Text = Form_PRINCIPAL.DataGridView2(8, 19).Value.ToString
        TextBox_NOM21.Text = Form_PRINCIPAL.DataGridView2(8, 20).Value.ToString
        TextBox_NOM22.Text = Form_PRINCIPAL.DataGridView2(8, 21).Value.ToString
        TextBox_NOM23.Text = Form_PRINCIPAL.DataGridView2(8, 22).Value.ToString
        TextBox_NOM24.Text = Form_PRINCIPAL.DataGridView2(8, 23).Value.ToString
        TextBox_NOM25.Text = Form_PRINCIPAL.DataGridView2(8, 24).Value.ToString
        TextBox_NOM26.Text = Form_PRINCIPAL.DataGridView2(8, 25).Value.ToString
        TextBox_NOM27.Text = Form_PRINCIPAL.DataGridView2(8, 26).Value.ToString
        TextBox_NOM28.Text = Form_PRINCIPAL.DataGridView2(8, 27).Value.ToString
        TextBox_NOM29.Text = Form_PRINCIPAL.DataGridView2(8, 28).Value.ToString
        TextBox_NOM30.Text = Form_PRINCIPAL.DataGridView2(8, 29).Value.ToString

        ' Same thirty rows, column 9.
        TextBox_PRE1.Text = Form_PRINCIPAL.DataGridView2(9, 0).Value.ToString
        TextBox_PRE2.Text = Form_PRINCIPAL.DataGridView2(9, 1).Value.ToString
        TextBox_PRE3.Text = Form_PRINCIPAL.DataGridView2(9, 2).Value.ToString
        TextBox_PRE4.Text = Form_PRINCIPAL.DataGridView2(9, 3).Value.ToString
        TextBox_PRE5.Text = Form_PRINCIPAL.DataGridView2(9, 4).Value.ToString
        TextBox_PRE6.Text = Form_PRINCIPAL.DataGridView2(9, 5).Value.ToString
        TextBox_PRE7.Text = Form_PRINCIPAL.DataGridView2(9, 6).Value.ToString
        TextBox_PRE8.Text = Form_PRINCIPAL.DataGridView2(9, 7).Value.ToString
        TextBox_PRE9.Text = Form_PRINCIPAL.DataGridView2(9, 8).Value.ToString
        TextBox_PRE10.Text = Form_PRINCIPAL.DataGridView2(9, 9).Value.ToString
        TextBox_PRE11.Text = Form_PRINCIPAL.DataGridView2(9, 10).Value.ToString
        TextBox_PRE12.Text = Form_PRINCIPAL.DataGridView2(9, 11).Value.ToString
        TextBox_PRE13.Text = Form_PRINCIPAL.DataGridView2(9, 12).Value.ToString
        TextBox_PRE14.Text = Form_PRINCIPAL.DataGridView2(9, 13).Value.ToString
        TextBox_PRE15.Text = Form_PRINCIPAL.DataGridView2(9, 14).Value.ToString
        TextBox_PRE16.Text = Form_PRINCIPAL.DataGridView2(9, 15).Value.ToString
        TextBox_PRE17.Text = Form_PRINCIPAL.DataGridView2(9, 16).Value.ToString
        TextBox_PRE18.Text = Form_PRINCIPAL.DataGridView2(9, 17).Value.ToString
        TextBox_PRE19.Text = Form_PRINCIPAL.DataGridView2(9, 18).Value.ToString
        TextBox_PRE20.Text = Form_PRINCIPAL.DataGridView2(9, 19).Value.ToString
        TextBox_PRE21.Text = Form_PRINCIPAL.DataGridView2(9, 20).Value.ToString
        TextBox_PRE22.Text = Form_PRINCIPAL.DataGridView2(9, 21).Value.ToString
        TextBox_PRE23.Text = Form_PRINCIPAL.DataGridView2(9, 22).Value.ToString
        TextBox_PRE24.Text = Form_PRINCIPAL.DataGridView2(9, 23).Value.ToString
        TextBox_PRE25.Text = Form_PRINCIPAL.DataGridView2(9, 24).Value.ToString
        TextBox_PRE26.Text = Form_PRINCIPAL.DataGridView2(9, 25).Value.ToString
        TextBox_PRE27.Text = Form_PRINCIPAL.DataGridView2(9, 26).Value.ToString
        TextBox_PRE28.Text = Form_PRINCIPAL.DataGridView2(9, 27).Value.ToString
        TextBox_PRE29.Text = Form_PRINCIPAL.DataGridView2(9, 28).Value.ToString
        TextBox_PRE30.Text = Form_PRINCIPAL.DataGridView2(9, 29).Value.ToString

        '---------------------------------------------------------------------------------------------------

        Num_PROMO_01.Text = Form_PRINCIPAL.DataGridView2.Item("BASES_DE_DATOS", 20).Value.ToString
        ' From here the promotion rows 20 to 26 are read by column name instead of index. These
        ' reads stay correct if the columns are reordered, while the index reads above do not.
        Num_PROMO_02.Text = Form_PRINCIPAL.DataGridView2.Item("BASES_DE_DATOS", 21).Value.ToString
        Num_PROMO_03.Text = Form_PRINCIPAL.DataGridView2.Item("BASES_DE_DATOS", 22).Value.ToString
        Num_PROMO_04.Text = Form_PRINCIPAL.DataGridView2.Item("BASES_DE_DATOS", 23).Value.ToString
        Num_PROMO_05.Text = Form_PRINCIPAL.DataGridView2.Item("BASES_DE_DATOS", 24).Value.ToString
        Num_PROMO_06.Text = Form_PRINCIPAL.DataGridView2.Item("BASES_DE_DATOS", 25).Value.ToString
        Num_PROMO_07.Text = Form_PRINCIPAL.DataGridView2.Item("BASES_DE_DATOS", 26).Value.ToString

        ' Row 20 + k feeds box k + 1. For example, row 26 fills Text_PRECIO_07.
        Text_PRECIO_01.Text = Form_PRINCIPAL.DataGridView2.Item("TIPO_DE_CLIENTE", 20).Value.ToString
        Text_PRECIO_02.Text = Form_PRINCIPAL.DataGridView2.Item("TIPO_DE_CLIENTE", 21).Value.ToString
        Text_PRECIO_03.Text = Form_PRINCIPAL.DataGridView2.Item("TIPO_DE_CLIENTE", 22).Value.ToString
        Text_PRECIO_04.Text = Form_PRINCIPAL.DataGridView2.Item("TIPO_DE_CLIENTE", 23).Value.ToString
        Text_PRECIO_05.Text = Form_PRINCIPAL.DataGridView2.Item("TIPO_DE_CLIENTE", 24).Value.ToString
        Text_PRECIO_06.Text = Form_PRINCIPAL.DataGridView2.Item("TIPO_DE_CLIENTE", 25).Value.ToString
        Text_PRECIO_07.Text = Form_PRINCIPAL.DataGridView2.Item("TIPO_DE_CLIENTE", 26).Value.ToString

        ' The PRECIO column for the same seven promotion rows.
        Text_DESC_01.Text = Form_PRINCIPAL.DataGridView2.Item("PRECIO", 20).Value.ToString
        Text_DESC_02.Text = Form_PRINCIPAL.DataGridView2.Item("PRECIO", 21).Value.ToString
        Text_DESC_03.Text = Form_PRINCIPAL.DataGridView2.Item("PRECIO", 22).Value.ToString
        Text_DESC_04.Text = Form_PRINCIPAL.DataGridView2.Item("PRECIO", 23).Value.ToString
        Text_DESC_05.Text = Form_PRINCIPAL.DataGridView2.Item("PRECIO", 24).Value.ToString
        Text_DESC_06.Text = Form_PRINCIPAL.DataGridView2.Item("PRECIO", 25).Value.ToString
        Text_DESC_07.Text = Form_PRINCIPAL.DataGridView2.Item("PRECIO", 26).Value.ToString

        ' The eight C combos come from saved user settings, not from the database.
        ComboC1.Text = My.Settings.c1
        ComboBoxC2.Text = My.Settings.c2
        ComboBoxC3.Text = My.Settings.c3
        ComboBoxC4.Text = My.Settings.c4
        ComboBoxC5.Text = My.Settings.c5
        ComboBoxC6.Text = My.Settings.c6
        ComboBoxC7.Text = My.Settings.c7
        ComboBoxC8.Text = My.Settings.c8

        ' In a single-line If, every statement after the colon belongs to the Then part. So when a
        ' membership name is empty, both the combo and its setting become "0", and filled
        ' memberships keep their saved values.
        If TextBox_MEM1.Text = "" Then ComboC1.Text = "0" : My.Settings.c1 = "0"
        If TextBox_MEM2.Text = "" Then ComboBoxC2.Text = "0" : My.Settings.c2 = "0"
        If TextBox_MEM3.Text = "" Then ComboBoxC3.Text = "0" : My.Settings.c3 = "0"
        If TextBox_MEM4.Text = "" Then ComboBoxC4.Text = "0" : My.Settings.c4 = "0"
        If TextBox_MEM5.Text = "" Then ComboBoxC5.Text = "0" : My.Settings.c5 = "0"
        If TextBox_MEM6.Text = "" Then ComboBoxC6.Text = "0" : My.Settings.c6 = "0"
        If TextBox_MEM7.Text = "" Then ComboBoxC7.Text = "0" : My.Settings.c7 = "0"
        If TextBox_MEM8.Text = "" Then ComboBoxC8.Text = "0" : My.Settings.c8 = "0"

        ' Persists any "0" values forced just above, so they still hold the next time the settings
        ' are loaded.
        My.Settings.Save()

        ' The comparison is exact and case-sensitive. Only the text "SI" checks the box; any other
        ' text, or an empty or null cell, clears it.
        If Form_PRINCIPAL.DataGridView2.Item("T1", 20).Value.ToString = "SI" Then
            Check_SINO_01.Checked = True
            Else
            Check_SINO_01.Checked = False
        End If

        ' Same test for promotion row 21, and likewise for rows 22 to 26 below.
        If Form_PRINCIPAL.DataGridView2.Item("T1", 21).Value.ToString = "SI" Then
            Check_SINO_02.Checked = True
        Else
            Check_SINO_02.Checked = False
        End If

        If Form_PRINCIPAL.DataGridView2.Item("T1", 22).Value.ToString = "SI" Then
            Check_SINO_03.Checked = True
        Else
            Check_SINO_03.Checked = False
        End If

        If Form_PRINCIPAL.DataGridView2.Item("T1", 23).Value.ToString = "SI" Then
            Check_SINO_04.Checked = True
        Else
            Check_SINO_04.Checked = False
        End If

        If Form_PRINCIPAL.DataGridView2.Item("T1", 24).Value.ToString = "SI" Then
            Check_SINO_05.Checked = True
        Else
            Check_SINO_05.Checked = False
        End If

        If Form_PRINCIPAL.DataGridView2.Item("T1", 25).Value.ToString = "SI" Then
            Check_SINO_06.Checked = True
        Else
            Check_SINO_06.Checked = False
        End If

        If Form_PRINCIPAL.DataGridView2.Item("T1", 26).Value.ToString = "SI" Then
            Check_SINO_07.Checked = True
        Else
            Check_SINO_07.Checked = False
        End If

        ' Runs only after all seven promotion rows have been copied into the form, so it sees the
        ' values just loaded.
        reset_promociones()


        ' Binding the screen array makes Combo_MONITOR show one item per screen. Its Items.Count
        ' is therefore the number of screens.
        Dim screens = Screen.AllScreens
        Combo_MONITOR.DataSource = screens
        Dim num_monitores As Integer = Combo_MONITOR.Items.Count
        Dim num_monitoresx, i2 As Integer
        num_monitoresx = Combo_MONITOR.Items.Count
        ' Cleared first so repeated loads do not add the screen entries twice.
        Combo_SELECCIONADO.Items.Clear()
        For i2 = 1 To num_monitoresx
            Dim ag0 As String
            ' Takes the last character of the item's text, converts it with Val and subtracts one.
            ' For example, text ending in "2" gives 1. A non-digit ending gives Val 0 and so -1.
            ' The number is stored in a String, so the list holds its text form.
            ag0 = Val(Strings.Right(Combo_MONITOR.Items(i2 - 1).ToString, 1)) - 1
            Combo_SELECCIONADO.Items.Add(ag0)
        Next
        ' Appended after the numbered entries, so it is always the last item.
        Combo_SELECCIONADO.Items.Add("Automático")


        ' Both grids share one DataTable, so an edit to a row here is also visible through
        ' DataGridView2, and any reads from it will see the change.
        ' Mono binds a grid again when its handle is created (here when its tab is first shown), which
        ' drops the column settings below, so the handle is created first.
        Dim handle_PZ As IntPtr = DataGridView_PZ.Handle
        ' Both grids use the DATOS DataTable loaded above, so the column names used below must
        ' exist in that table or the lookups fail.
        DataGridView_PZ.DataSource = Form_PRINCIPAL.DataGridView2.DataSource

        ' These hidden columns are the ones read by name earlier for the promotion and option
        ' rows. Hiding them changes only this grid's view, not the data.
        DataGridView_PZ.Columns("BASES_DE_DATOS").Visible = False
        DataGridView_PZ.Columns("TIPO_DE_CLIENTE").Visible = False
        DataGridView_PZ.Columns("BASES_DE_DATOS").Visible = False
        DataGridView_PZ.Columns("T1").Visible = False
        DataGridView_PZ.Columns("COLUMNA5").Visible = False
        DataGridView_PZ.Columns("CAMPO1").Visible = False
        DataGridView_PZ.Columns("NU_OK").Visible = False
        DataGridView_PZ.Columns("PRECIO").Visible = False

        ' The first five visible columns are placed at positions 0 to 4 in this order.
        DataGridView_PZ.Columns("ID").DisplayIndex = 0
        DataGridView_PZ.Columns("COD_CORTO").DisplayIndex = 1
        DataGridView_PZ.Columns("COD_BARRAS").DisplayIndex = 2
        DataGridView_PZ.Columns("NOM_CORTO").DisplayIndex = 3
        DataGridView_PZ.Columns("DESCRIPCION").DisplayIndex = 4
        ' Mono puts a column after the one of lower index already at its place, which moved COD_BARRAS
        ' behind NOM_CORTO and DESCRIPCION; set again, it goes back before them.
        DataGridView_PZ.Columns("COD_BARRAS").DisplayIndex = 2

        ' The positions 9 and 12 leave room for the other visible columns, which keep their own
        ' display order between them.
        DataGridView_PZ.Columns("PRECIO_ART").DisplayIndex = 9
        DataGridView_PZ.Columns("EXISTENCIA").DisplayIndex = 12

        ' Widths are given in pixels for the designer's 6-unit character width. The loop below
        ' rescales them.
        DataGridView_PZ.Columns("ID").Width = 40
        DataGridView_PZ.Columns("COD_CORTO").Width = 80
        DataGridView_PZ.Columns("COD_BARRAS").Width = 130
        DataGridView_PZ.Columns("NOM_CORTO").Width = 100
        DataGridView_PZ.Columns("DESCRIPCION").Width = 230

        DataGridView_PZ.Columns("PRECIO_ART").Width = 60
        DataGridView_PZ.Columns("EXISTENCIA").Width = 60
        ' The widths are in the designer's scale (AutoScaleDimensions 6 x 13), as the header labels above the
        ' grid; those were scaled to the current font's, and so are the columns.
        For Each columna As DataGridViewColumn In DataGridView_PZ.Columns
            ' Every column is scaled, hidden ones included. For example, with a current width of
            ' 8, the DESCRIPCION width of 230 becomes 230 * 8 / 6 = 306.67, which rounds to 307
            ' when stored as an Integer. ID's 40 becomes 53.
            columna.Width = columna.Width * CurrentAutoScaleDimensions.Width / 6
        Next

        ' Only the ID, price and stock columns are centred. The rest keep the default alignment.
        DataGridView_PZ.Columns("ID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_PZ.Columns("PRECIO_ART").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_PZ.Columns("EXISTENCIA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_PZ.Update()

        ' Set after the list has been rebuilt above, so a stored value such as "1" or "Automático"
        ' matches one of the entries.
        Combo_SELECCIONADO.Text = Form_PRINCIPAL.DataGridView2.Item("T1", 9).Value.ToString

        ' The cell object is converted to Boolean implicitly, so that cell must hold a value that
        ' converts, such as True, False or a number.
        Check_LIMITE.Checked = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value


        ' Column 1, rows 10 to 13, holds four print options.
        ComboBox4.Text = Form_PRINCIPAL.DataGridView2.Item(1, 10).Value.ToString
        ComboBox5.Text = Form_PRINCIPAL.DataGridView2.Item(1, 11).Value.ToString
        ComboBox6.Text = Form_PRINCIPAL.DataGridView2.Item(1, 12).Value.ToString
        ComboBox7.Text = Form_PRINCIPAL.DataGridView2.Item(1, 13).Value.ToString

        ' Empty values get defaults, so the combos never start blank. The fourth option uses "NO"
        ' rather than "NO IMPRIMIR".
        If ComboBox4.Text = "" Then ComboBox4.Text = "NO IMPRIMIR"
        If ComboBox5.Text = "" Then ComboBox5.Text = "NO IMPRIMIR"
        If ComboBox6.Text = "" Then ComboBox6.Text = "NO IMPRIMIR"
        If ComboBox7.Text = "" Then ComboBox7.Text = "NO"

        ' Both printer lists are cleared so that a reload rebuilds them from the current list of
        ' installed printers.
        ComboBox1.Items.Clear()
        ComboBoxIMP.Items.Clear()
        ' iiz counts the printers from 0. iix and ii4 stay at -1 unless a printer name matches,
        ' and -1 later means no selection.
        iiz = -1
        iix = -1
        Dim ii4 As Integer = -1
        ComboBox_T1.Text = "ADMINISTRADOR"

        For Each Printers As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters

            iiz = iiz + 1

            ' A match records that printer's index. For example, if the third installed printer
            ' equals impresoraPre, iix becomes 2. If several names match, the last one wins.
            If Printers = impresoraPre Then iix = iiz
            If Printers = My.Settings.impresora_carta Then ii4 = iiz

            ' Both combos get the same printers in the same order, so one index is valid for
            ' either list.
            ComboBox1.Items.Add(Printers)
            ComboBoxIMP.Items.Add(Printers)

        Next

        ' The stored index is selected first, then Text is replaced with the value from DATOS row
        ' 5, column 4. That value is what the combo finally shows, even if it differs from
        ' impresoraPre.
        ComboBox1.SelectedIndex = iix
        ComboBox1.Text = Form_PRINCIPAL.DataGridView2.Item(4, 5).Value.ToString

        ' Same pattern for the letter printer: select its index if found, then show the saved name
        ' as text.
        ComboBoxIMP.SelectedIndex = ii4
        ComboBoxIMP.Text = My.Settings.impresora_carta

        ' The sound option comes from user settings, not the database.
        ComboBoxSON.Text = My.Settings.AUDIO_VENCIDO

        '------------------------------------------------------------------------


    End Sub

End Class
