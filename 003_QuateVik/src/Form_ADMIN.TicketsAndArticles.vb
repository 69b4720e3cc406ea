' Handles the sales filter, the saving of configuration values and article edits to the DATOS
' table, and the reset of the seven promotion rows, all on an admin form. Every save opens the
' shared OleDb connection conexion, runs its updates inside a Try that shows any exception in a
' message box, then closes it, so conexion must be closed when a handler starts. Article edits
' move from the current DataGridView_PZ row into the edit boxes, back into the grid and then into
' DATOS, after which grid rows 0 to 29 are copied into the numbered DES, NOM and PRE boxes. The
' filter handlers show or hide inputs and then call buscar_ventas, and the configuration save
' calls actualiza_campos once the connection is closed.
Imports System.Net.Mime.MediaTypeNames
Imports System.Data.OleDb
Imports System.Drawing.Imaging
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports System.Threading
Imports System.Math
Imports MonthCalendar
Imports System.Drawing.Printing


Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' ComboBox2 is visible in ListBox3 modes 1 and 2, so this handler reruns the search for either
    ''' mode.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' Label81 is updated before buscar_ventas runs.
        Label81.Text = ComboBox2.Text
        buscar_ventas()
    End Sub
    ''' <summary>
    ''' ListBox3 picks the filter mode. Index 0 shows NumericUpDown5 and TextBox3, index 1 shows
    ''' ComboBox12 and ComboBox2, index 2 shows only ComboBox2, and index 3 shows MonthCalendar1
    ''' preset to the current Monday-to-Sunday week. Any other index only hides NumericUpDown5 and
    ''' TextBox3 and leaves the other controls as they were.
    ''' </summary>
    Private Sub ListBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox3.SelectedIndexChanged
        If ListBox3.SelectedIndex = 0 Then
            NumericUpDown5.Visible = True
            TextBox3.Visible = True
            ComboBox12.Visible = False
            ComboBox2.Visible = False
            MonthCalendar1.Visible = False
        Else
            NumericUpDown5.Visible = False
            TextBox3.Visible = False
        End If
        If ListBox3.SelectedIndex = 1 Then
            NumericUpDown5.Visible = False
            TextBox3.Visible = False
            ComboBox12.Visible = True
            ComboBox2.Visible = True
            MonthCalendar1.Visible = False
        End If
        If ListBox3.SelectedIndex = 2 Then
            NumericUpDown5.Visible = False
            TextBox3.Visible = False
            ComboBox12.Visible = False
            ComboBox2.Visible = True
            MonthCalendar1.Visible = False
        End If
        If ListBox3.SelectedIndex = 3 Then
            ComboBox2.Visible = False
            ComboBox12.Visible = False

            Dim dt As System.DateTime
            Dim dwDay As [Enum] 'Días
            Dim startdate1 As String
            Dim enddate As String
            Dim mm As DateTime
            ' dt is today with the time removed. Both bounds start as today's short-date string
            ' and are overwritten below.
            dt = Now.Date
            startdate1 = Now.ToShortDateString
            enddate = Now.ToShortDateString
            '-------------------------------------------------------------
            dwDay = dt.Date.DayOfWeek
            ' DayOfWeek counts Sunday as 0 and Monday as 1, so each weekday branch subtracts
            ' (value − 1) days to reach that week's Monday. For example, Thursday (4) minus 3 days
            ' gives the Monday of the same week.
            If dt.Date.DayOfWeek = 1 Then
                mm = dt.Date
                startdate1 = mm.ToShortDateString
            End If
            If dt.Date.DayOfWeek = 2 Then
                mm = dt.Date
                mm = mm.AddDays(-1)
                startdate1 = mm.ToShortDateString
            End If
            If dt.Date.DayOfWeek = 3 Then
                mm = dt.Date
                mm = mm.AddDays(-2)
                startdate1 = mm.ToShortDateString
            End If
            If dt.Date.DayOfWeek = 4 Then
                mm = dt.Date
                mm = mm.AddDays(-3)
                startdate1 = mm.ToShortDateString
            End If
            If dt.Date.DayOfWeek = 5 Then
                mm = dt.Date
                mm = mm.AddDays(-4)
                startdate1 = mm.ToShortDateString
            End If
            If dt.Date.DayOfWeek = 6 Then
                mm = dt.Date
                mm = mm.AddDays(-5)
                startdate1 = mm.ToShortDateString
            End If
            If dt.Date.DayOfWeek = 7 Then
                mm = dt.Date
                mm = mm.AddDays(-6)
                startdate1 = mm.ToShortDateString
            End If
            ' Sunday is treated as the last day of the week, so it maps to the Monday six days
            ' earlier rather than to the next day.
            If dt.Date.DayOfWeek = 0 Then
                mm = dt.Date
                mm = mm.AddDays(-6)
                startdate1 = mm.ToShortDateString
            End If
            '-------------------------------------------------------------
            mm = Convert.ToDateTime(startdate1)
            ' Adding six days to the Monday gives that week's Sunday, so the range always covers
            ' seven days.
            mm = mm.AddDays(6)
            enddate = mm.ToShortDateString

            ' MonthCalendar limits a selection to MaxSelectionCount days, so the limit is raised
            ' before the range is assigned. The seven-day week fits within 8.
            MonthCalendar1.MaxSelectionCount = 8
            ' The week bounds are also stored as short-date strings in the fields primer_fecha and
            ' ultima_fecha.
            primer_fecha = startdate1
            ultima_fecha = enddate
            ' SelectionStart and SelectionEnd are DateTime properties. The strings are converted
            ' implicitly using the current culture.
            MonthCalendar1.SelectionStart = startdate1
            MonthCalendar1.SelectionEnd = enddate
            MonthCalendar1.Visible = True
        End If
        ' buscar_ventas runs for every selection, after the controls have been shown or hidden.
        buscar_ventas()
    End Sub
    ''' <summary>
    ''' Saves the four choices in ComboBox4 to ComboBox7 into BASES_DE_DATOS of DATOS rows 11, 12,
    ''' 13 and 14, with one parameterized update per row. Only the row count of the fourth update
    ''' decides whether Button4 flashes.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Me.Cursor = Cursors.WaitCursor

        ' Open sits outside the Try, so an exception from opening bypasses the message box below
        ' and leaves the handler with the wait cursor still set.
        conexion.Open()

        Try

            Dim cmd11 As OleDbCommand
            Dim cmd12 As OleDbCommand
            Dim cmd13 As OleDbCommand
            Dim cmd14 As OleDbCommand
            cmd11 = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 11", conexion)
            ' OleDb parameters are matched by position, not by name. The "?" name has no effect,
            ' and the order of AddWithValue calls must follow the placeholders.
            cmd11.Parameters.AddWithValue("?", ComboBox4.Text)
            cmd11.ExecuteNonQuery()
            cmd12 = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 12", conexion)
            cmd12.Parameters.AddWithValue("?", ComboBox5.Text)
            cmd12.ExecuteNonQuery()
            cmd13 = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 13", conexion)
            cmd13.Parameters.AddWithValue("?", ComboBox6.Text)
            cmd13.ExecuteNonQuery()
            cmd14 = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 14", conexion)
            cmd14.Parameters.AddWithValue("?", ComboBox7.Text)
            If cmd14.ExecuteNonQuery > 0 Then

                ' Button4 is shown for one second as confirmation. Update forces a repaint,
                ' because Sleep blocks the UI thread, and without it the button would never be
                ' drawn before it is hidden again.
                Button4.Visible = True
                Button4.Update()
                ' The whole form stays frozen during this one-second sleep.
                System.Threading.Thread.Sleep(1000)
                Button4.Visible = False
                Button4.Update()

            End If

        Catch ex As Exception
            MsgBox("Error: " & ex.Message.ToString(), MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        conexion.Close()
        ' actualiza_campos runs after the connection is closed, whether or not the updates succeeded.
        actualiza_campos()
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Replacing KeyChar with Chr(0) discards every typed key, so this combo box can only be
    ''' changed by picking from its list.
    ''' </summary>
    Private Sub ComboBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox4.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    ''' <summary>
    ''' Same typing block as ComboBox4.
    ''' </summary>
    Private Sub ComboBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox5.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    ''' <summary>
    ''' Same typing block as ComboBox4.
    ''' </summary>
    Private Sub ComboBox6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox6.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    ''' <summary>
    ''' Same typing block as ComboBox4.
    ''' </summary>
    Private Sub ComboBox7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox7.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    ''' <summary>
    ''' Closing returns the admin form to its starting state: the user labels on Form_PRINCIPAL are
    ''' blanked, grids are unbound, counters are set to "0", TabControl1 is disabled and Button8 is
    ''' re-enabled. Focus then returns to Form_PRINCIPAL.TextBox4.
    ''' </summary>
    Private Sub Form_ADMIN_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Label68.Text = ""
        Form_PRINCIPAL.Label_NU.Text = ""
        Form_PRINCIPAL.Label_CU.Text = ""
        Form_PRINCIPAL.Label_TU.Text = ""
        Form_PRINCIPAL.Label_PU.Text = ""
        Button8.Enabled = True
        TabControl1.SelectedIndex = 0
        TabControl1.Enabled = False
        DataGridView1.DataSource = Nothing
        DataGridView2.DataSource = Nothing
        DataGridView3.DataSource = Nothing
        Label104.Text = ""
        Label103.Text = ""
        Label5.Text = "0"
        Label88.Text = "0"
        Label9.Text = "0"
        ' Setting SelectedIndex to 0 requires at least one item in each list box. If ListBox3 was
        ' not already at 0, its SelectedIndexChanged handler runs and calls buscar_ventas during
        ' closing.
        ListBox1.SelectedIndex = 0
        ListBox3.SelectedIndex = 0
        Form_PRINCIPAL.TextBox4.Text = ""
        Form_PRINCIPAL.TextBox4.Focus()
    End Sub
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick

    End Sub
    Private Sub DataGridView2_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView2.SelectionChanged

    End Sub
    ''' <summary>
    ''' CheckBox2, CheckBox3 and CheckBox4 act as mutually exclusive filters. Checking one clears
    ''' the grid selection and unchecks the others, and each uncheck raises that box's own
    ''' CheckedChanged.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            DataGridView2.ClearSelection()
            CheckBox3.CheckState = CheckState.Unchecked
            CheckBox4.CheckState = CheckState.Unchecked
            Label_TICKET_SEL.Text = "Ninguno"
            Label_RESPONSABLE.Text = "N/A"
            Label_TOTAL_TICKET_CEL.Text = "$ 0"
        End If
        ' These lines run on both check and uncheck, so the ticket summary always returns to
        ' "Ninguno", "N/A" and "$ 0".
        Label_TICKET_SEL.Text = "Ninguno"
        Label_RESPONSABLE.Text = "N/A"
        Label_TOTAL_TICKET_CEL.Text = "$ 0"
    End Sub
    ''' <summary>
    ''' Same exclusive pattern as CheckBox2, with CheckBox2 and CheckBox4 cleared when this box is
    ''' checked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            DataGridView2.ClearSelection()
            CheckBox2.CheckState = CheckState.Unchecked
            CheckBox4.CheckState = CheckState.Unchecked
            Label_TICKET_SEL.Text = "Ninguno"
            Label_RESPONSABLE.Text = "N/A"
            Label_TOTAL_TICKET_CEL.Text = "$ 0"
        End If
        Label_TICKET_SEL.Text = "Ninguno"
        Label_RESPONSABLE.Text = "N/A"
        Label_TOTAL_TICKET_CEL.Text = "$ 0"
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' ShowDialog on the default FORM_CHART instance blocks this handler until the chart form
        ' is closed.
        FORM_CHART.ShowDialog()
    End Sub

    Private Sub ComboBox8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox8.SelectedIndexChanged
        ' Monitor_OK mirrors the text of the chosen ComboBox8 item.
        Monitor_OK.Text = ComboBox8.Text
    End Sub

    Private Sub DataGridView_PZ_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_PZ.CellContentClick

    End Sub

    ''' <summary>
    ''' Fills the edit boxes from the current row; with no current cell (Mono raises this while
    ''' actualiza_campos rebinds the grid) there is nothing to show. DBNull cells become "" through ToString.
    ''' </summary>
    Private Sub DataGridView_PZ_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView_PZ.SelectionChanged
        Dim fila As Integer
        If DataGridView_PZ.CurrentCell Is Nothing Then Exit Sub
        fila = DataGridView_PZ.CurrentCell.RowIndex
        TextBox_CODIGO.Text = DataGridView_PZ.Item("COD_CORTO", fila).Value.ToString()
        TextBox_CODIGOB.Text = DataGridView_PZ.Item("COD_BARRAS", fila).Value.ToString()
        TextBox_NOMCORTO.Text = DataGridView_PZ.Item("NOM_CORTO", fila).Value.ToString()
        TextBox_DESCRIPCION.Text = DataGridView_PZ.Item("DESCRIPCION", fila).Value.ToString()
        TextBox_PRECIO.Text = DataGridView_PZ.Item("PRECIO_ART", fila).Value.ToString()
        TextBox_EXISTENCIA.Text = DataGridView_PZ.Item("EXISTENCIA", fila).Value.ToString()
        Label_ID.Text = DataGridView_PZ.Item("ID", fila).Value.ToString()
        ' Rows with ID 31 or higher hide the short-name box and Label123, while lower IDs show
        ' them. Val returns 0 for non-numeric text, so such rows count as below 31.
        If Val(Label_ID.Text) >= 31 Then
            TextBox_NOMCORTO.Visible = False
            Label123.Visible = False
        Else
            TextBox_NOMCORTO.Visible = True
            Label123.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Writes the edit boxes into the current grid row, then saves each field of DATOS with its own
    ''' update keyed by Label_ID, and stores Check_LIMITE in T1 of row 15. Finally it refreshes the
    ''' thirty DES, NOM and PRE boxes from grid columns 7, 8 and 9.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Me.Cursor = Cursors.WaitCursor

        Dim fila As Integer
        ' Requires a current cell. Unlike the selection handler there is no Nothing check, so
        ' reading RowIndex throws when the grid has no current cell.
        fila = DataGridView_PZ.CurrentCell.RowIndex

        ' The grid is changed before the database, so it shows the edits even when a later update
        ' fails.
        DataGridView_PZ.Item("EXISTENCIA", fila).Value = TextBox_EXISTENCIA.Text
        DataGridView_PZ.Item("COD_CORTO", fila).Value = TextBox_CODIGO.Text
        DataGridView_PZ.Item("COD_BARRAS", fila).Value = TextBox_CODIGOB.Text
        DataGridView_PZ.Item("NOM_CORTO", fila).Value = TextBox_NOMCORTO.Text
        DataGridView_PZ.Item("DESCRIPCION", fila).Value = TextBox_DESCRIPCION.Text
        DataGridView_PZ.Item("PRECIO_ART", fila).Value = TextBox_PRECIO.Text
        conexion.Open()


        Try
            Dim cmd6, cmd7, cmd8, cmd9 As OleDbCommand

            ' Each placeholder pair is filled in order: the new value first, then the ID for the
            ' WHERE clause.
            cmd6 = New OleDbCommand("update DATOS set DESCRIPCION = ? where ID = (?)", conexion)
            cmd6.Parameters.AddWithValue("?", TextBox_DESCRIPCION.Text)
            ' CInt throws on empty or non-numeric Label_ID text. Because that happens inside the
            ' Try, it shows the message box and skips all later updates, while earlier ones stay
            ' saved.
            cmd6.Parameters.AddWithValue("?", CInt(Label_ID.Text))
            cmd6.ExecuteNonQuery()
            cmd7 = New OleDbCommand("update DATOS set NOM_CORTO = ? where ID = (?)", conexion)
            cmd7.Parameters.AddWithValue("?", TextBox_NOMCORTO.Text)
            cmd7.Parameters.AddWithValue("?", CInt(Label_ID.Text))
            cmd7.ExecuteNonQuery()
            cmd8 = New OleDbCommand("update DATOS set COD_BARRAS = ? where ID = (?)", conexion)
            cmd8.Parameters.AddWithValue("?", TextBox_CODIGOB.Text)
            cmd8.Parameters.AddWithValue("?", CInt(Label_ID.Text))
            cmd8.ExecuteNonQuery()
            cmd9 = New OleDbCommand("update DATOS set COD_CORTO = ? where ID = (?)", conexion)
            cmd9.Parameters.AddWithValue("?", TextBox_CODIGO.Text)
            cmd9.Parameters.AddWithValue("?", CInt(Label_ID.Text))
            cmd9.ExecuteNonQuery()

            Dim cmd10, cmd11, cmd12 As OleDbCommand
            cmd10 = New OleDbCommand("update DATOS set PRECIO_ART = ? where ID = (?)", conexion)
            cmd10.Parameters.AddWithValue("?", TextBox_PRECIO.Text)
            cmd10.Parameters.AddWithValue("?", CInt(Label_ID.Text))
            cmd10.ExecuteNonQuery()
            cmd11 = New OleDbCommand("update DATOS set EXISTENCIA = ? where ID = (?)", conexion)
            cmd11.Parameters.AddWithValue("?", TextBox_EXISTENCIA.Text)
            cmd11.Parameters.AddWithValue("?", CInt(Label_ID.Text))
            cmd11.ExecuteNonQuery()
            ' Check_LIMITE.Checked is concatenated as the text "True" or "False" into T1 of row
            ' 15. Only this statement's row count triggers the Button4 flash.
            cmd12 = New OleDbCommand("update DATOS set T1 = '" & Check_LIMITE.Checked & "' where ID = 15", conexion)
            If cmd12.ExecuteNonQuery > 0 Then

                Button4.Visible = True
                Button4.Update()
                System.Threading.Thread.Sleep(1000)
                Button4.Visible = False
                Button4.Update()

            End If


        Catch ex As Exception
            MsgBox("Error: " & ex.Message.ToString(), MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        ' The connection is closed before the boxes are refreshed from the grid, so the refresh
        ' reads only the in-memory rows.
        conexion.Close()
        ' Box n takes row n−1 of column 7, so TextBox_DES1 reads row 0 and TextBox_DES30 reads row
        ' 29. This runs outside the Try, so a grid with fewer than 30 rows or 8 columns throws
        ' here. DBNull cells become "" through ToString.
        TextBox_DES1.Text = DataGridView_PZ.Item(7, 0).Value.ToString()
        TextBox_DES2.Text = DataGridView_PZ.Item(7, 1).Value.ToString()
        TextBox_DES3.Text = DataGridView_PZ.Item(7, 2).Value.ToString()
        TextBox_DES4.Text = DataGridView_PZ.Item(7, 3).Value.ToString()
        TextBox_DES5.Text = DataGridView_PZ.Item(7, 4).Value.ToString()
        TextBox_DES6.Text = DataGridView_PZ.Item(7, 5).Value.ToString()
        TextBox_DES7.Text = DataGridView_PZ.Item(7, 6).Value.ToString()
        TextBox_DES8.Text = DataGridView_PZ.Item(7, 7).Value.ToString()
        TextBox_DES9.Text = DataGridView_PZ.Item(7, 8).Value.ToString()
        TextBox_DES10.Text = DataGridView_PZ.Item(7, 9).Value.ToString()
        TextBox_DES11.Text = DataGridView_PZ.Item(7, 10).Value.ToString()
        TextBox_DES12.Text = DataGridView_PZ.Item(7, 11).Value.ToString()
        TextBox_DES13.Text = DataGridView_PZ.Item(7, 12).Value.ToString()
        TextBox_DES14.Text = DataGridView_PZ.Item(7, 13).Value.ToString()
        TextBox_DES15.Text = DataGridView_PZ.Item(7, 14).Value.ToString()
        TextBox_DES16.Text = DataGridView_PZ.Item(7, 15).Value.ToString()
        TextBox_DES17.Text = DataGridView_PZ.Item(7, 16).Value.ToString()
        TextBox_DES18.Text = DataGridView_PZ.Item(7, 17).Value.ToString()
        TextBox_DES19.Text = DataGridView_PZ.Item(7, 18).Value.ToString()
        TextBox_DES20.Text = DataGridView_PZ.Item(7, 19).Value.ToString()
        TextBox_DES21.Text = DataGridView_PZ.Item(7, 20).Value.ToString()
        TextBox_DES22.Text = DataGridView_PZ.Item(7, 21).Value.ToString()
        TextBox_DES23.Text = DataGridView_PZ.Item(7, 22).Value.ToString()
        TextBox_DES24.Text = DataGridView_PZ.Item(7, 23).Value.ToString()
        TextBox_DES25.Text = DataGridView_PZ.Item(7, 24).Value.ToString()
        TextBox_DES26.Text = DataGridView_PZ.Item(7, 25).Value.ToString()
        TextBox_DES27.Text = DataGridView_PZ.Item(7, 26).Value.ToString()
        TextBox_DES28.Text = DataGridView_PZ.Item(7, 27).Value.ToString()
        TextBox_DES29.Text = DataGridView_PZ.Item(7, 28).Value.ToString()
        TextBox_DES30.Text = DataGridView_PZ.Item(7, 29).Value.ToString()

        ' Same row mapping, reading column 8 into the NOM boxes.
        TextBox_NOM1.Text = DataGridView_PZ.Item(8, 0).Value.ToString()
        TextBox_NOM2.Text = DataGridView_PZ.Item(8, 1).Value.ToString()
        TextBox_NOM3.Text = DataGridView_PZ.Item(8, 2).Value.ToString()
        TextBox_NOM4.Text = DataGridView_PZ.Item(8, 3).Value.ToString()
        TextBox_NOM5.Text = DataGridView_PZ.Item(8, 4).Value.ToString()
        TextBox_NOM6.Text = DataGridView_PZ.Item(8, 5).Value.ToString()
        TextBox_NOM7.Text = DataGridView_PZ.Item(8, 6).Value.ToString()
        TextBox_NOM8.Text = DataGridView_PZ.Item(8, 7).Value.ToString()
        TextBox_NOM9.Text = DataGridView_PZ.Item(8, 8).Value.ToString()
        TextBox_NOM10.Text = DataGridView_PZ.Item(8, 9).Value.ToString()
        TextBox_NOM11.Text = DataGridView_PZ.Item(8, 10).Value.ToString()
        TextBox_NOM12.Text = DataGridView_PZ.Item(8, 11).Value.ToString()
        TextBox_NOM13.Text = DataGridView_PZ.Item(8, 12).Value.ToString()
        TextBox_NOM14.Text = DataGridView_PZ.Item(8, 13).Value.ToString()
        TextBox_NOM15.Text = DataGridView_PZ.Item(8, 14).Value.ToString()
        TextBox_NOM16.Text = DataGridView_PZ.Item(8, 15).Value.ToString()
        TextBox_NOM17.Text = DataGridView_PZ.Item(8, 16).Value.ToString()
        TextBox_NOM18.Text = DataGridView_PZ.Item(8, 17).Value.ToString()
        TextBox_NOM19.Text = DataGridView_PZ.Item(8, 18).Value.ToString()
        TextBox_NOM20.Text = DataGridView_PZ.Item(8, 19).Value.ToString()
        TextBox_NOM21.Text = DataGridView_PZ.Item(8, 20).Value.ToString()
        TextBox_NOM22.Text = DataGridView_PZ.Item(8, 21).Value.ToString()
        TextBox_NOM23.Text = DataGridView_PZ.Item(8, 22).Value.ToString()
        TextBox_NOM24.Text = DataGridView_PZ.Item(8, 23).Value.ToString()
        TextBox_NOM25.Text = DataGridView_PZ.Item(8, 24).Value.ToString()
        TextBox_NOM26.Text = DataGridView_PZ.Item(8, 25).Value.ToString()
        TextBox_NOM27.Text = DataGridView_PZ.Item(8, 26).Value.ToString()
        TextBox_NOM28.Text = DataGridView_PZ.Item(8, 27).Value.ToString()
        TextBox_NOM29.Text = DataGridView_PZ.Item(8, 28).Value.ToString()
        TextBox_NOM30.Text = DataGridView_PZ.Item(8, 29).Value.ToString()

        ' Same row mapping, reading column 9 into the PRE boxes.
        TextBox_PRE1.Text = DataGridView_PZ.Item(9, 0).Value.ToString()
        TextBox_PRE2.Text = DataGridView_PZ.Item(9, 1).Value.ToString()
        TextBox_PRE3.Text = DataGridView_PZ.Item(9, 2).Value.ToString()
        TextBox_PRE4.Text = DataGridView_PZ.Item(9, 3).Value.ToString()
        TextBox_PRE5.Text = DataGridView_PZ.Item(9, 4).Value.ToString()
        TextBox_PRE6.Text = DataGridView_PZ.Item(9, 5).Value.ToString()
        TextBox_PRE7.Text = DataGridView_PZ.Item(9, 6).Value.ToString()
        TextBox_PRE8.Text = DataGridView_PZ.Item(9, 7).Value.ToString()
        TextBox_PRE9.Text = DataGridView_PZ.Item(9, 8).Value.ToString()
        TextBox_PRE10.Text = DataGridView_PZ.Item(9, 9).Value.ToString()
        TextBox_PRE11.Text = DataGridView_PZ.Item(9, 10).Value.ToString()
        TextBox_PRE12.Text = DataGridView_PZ.Item(9, 11).Value.ToString()
        TextBox_PRE13.Text = DataGridView_PZ.Item(9, 12).Value.ToString()
        TextBox_PRE14.Text = DataGridView_PZ.Item(9, 13).Value.ToString()
        TextBox_PRE15.Text = DataGridView_PZ.Item(9, 14).Value.ToString()
        TextBox_PRE16.Text = DataGridView_PZ.Item(9, 15).Value.ToString()
        TextBox_PRE17.Text = DataGridView_PZ.Item(9, 16).Value.ToString()
        TextBox_PRE18.Text = DataGridView_PZ.Item(9, 17).Value.ToString()
        TextBox_PRE19.Text = DataGridView_PZ.Item(9, 18).Value.ToString()
        TextBox_PRE20.Text = DataGridView_PZ.Item(9, 19).Value.ToString()
        TextBox_PRE21.Text = DataGridView_PZ.Item(9, 20).Value.ToString()
        TextBox_PRE22.Text = DataGridView_PZ.Item(9, 21).Value.ToString()
        TextBox_PRE23.Text = DataGridView_PZ.Item(9, 22).Value.ToString()
        TextBox_PRE24.Text = DataGridView_PZ.Item(9, 23).Value.ToString()
        TextBox_PRE25.Text = DataGridView_PZ.Item(9, 24).Value.ToString()
        TextBox_PRE26.Text = DataGridView_PZ.Item(9, 25).Value.ToString()
        TextBox_PRE27.Text = DataGridView_PZ.Item(9, 26).Value.ToString()
        TextBox_PRE28.Text = DataGridView_PZ.Item(9, 27).Value.ToString()
        TextBox_PRE29.Text = DataGridView_PZ.Item(9, 28).Value.ToString()
        TextBox_PRE30.Text = DataGridView_PZ.Item(9, 29).Value.ToString()


        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Adds the NumericUpDown1 amount to the stock of the current article, resets the amount to 0,
    ''' and saves only EXISTENCIA for the row in Label_ID. The confirmation flash here lasts 200 ms.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Me.Cursor = Cursors.WaitCursor

        ' Val reads the leading number of the text and gives 0 for empty text. For example, stock
        ' "12" plus an amount of 5 gives "17", which is then written back as text.
        TextBox_EXISTENCIA.Text = Val(TextBox_EXISTENCIA.Text) + NumericUpDown1.Value
        NumericUpDown1.Value = 0
        NumericUpDown1.Update()


        Dim fila As Integer
        ' Needs a current cell for the same reason as Button13; with none, reading RowIndex
        ' throws.
        fila = DataGridView_PZ.CurrentCell.RowIndex

        ' The grid is updated before the database update, so the new stock shows even if the save
        ' fails.
        DataGridView_PZ.Item("EXISTENCIA", fila).Value = TextBox_EXISTENCIA.Text

        conexion.Open()
        Try
            Dim cmd11 As OleDbCommand
            cmd11 = New OleDbCommand("update DATOS set EXISTENCIA = ? where ID = (?)", conexion)
            cmd11.Parameters.AddWithValue("?", TextBox_EXISTENCIA.Text)
            cmd11.Parameters.AddWithValue("?", CInt(Label_ID.Text))
            If cmd11.ExecuteNonQuery > 0 Then

                Button4.Visible = True
                Button4.Update()
                System.Threading.Thread.Sleep(200)
                Button4.Visible = False
                Button4.Update()

            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message.ToString(), MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        conexion.Close()

        Me.Cursor = Cursors.Default


    End Sub

    Private Sub TextBox_CO2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_CO2.TextChanged

    End Sub

    Private Sub TextBox_MEMC1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_MEMC1.TextChanged

    End Sub

    Private Sub TextBox_VISITA_TextChanged(sender As Object, e As EventArgs) Handles TextBox_VISITA.TextChanged

    End Sub


    Private Sub TextBox_PRECIO_TextChanged(sender As Object, e As EventArgs) Handles TextBox_PRECIO.TextChanged

    End Sub

    Private Sub TextBox_PRECIO_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_PRECIO.KeyPress
        ' InStr returns 0 when the key is not in the allowed set of digits, ".", backspace (Chr 8)
        ' and Enter (Chr 13). Any other key is replaced with Chr(0) and discarded.
        If InStr(1, "1234567890." & Chr(8) & Chr(13), e.KeyChar) = 0 Then e.KeyChar = Chr(0)
    End Sub
    Private Sub TextBox_PRE16_TextChanged(sender As Object, e As EventArgs) Handles TextBox_PRE16.TextChanged

    End Sub

    ''' <summary>
    ''' Resets the seven promotion rows on screen to quantity "2", empty price and description, and
    ''' unchecked. It then writes those values to DATOS rows 21 to 27, where screen row n maps to id
    ''' 20 + n. The controls are set first because the SQL text is built by reading them back.
    ''' </summary>
    Private Sub reset_promociones()
        Me.Cursor = Cursors.WaitCursor
        Num_PROMO_01.Text = "2"
        Num_PROMO_02.Text = "2"
        Num_PROMO_03.Text = "2"
        Num_PROMO_04.Text = "2"
        Num_PROMO_05.Text = "2"
        Num_PROMO_06.Text = "2"
        Num_PROMO_07.Text = "2"
        Text_PRECIO_01.Text = ""
        Text_PRECIO_02.Text = ""
        Text_PRECIO_03.Text = ""
        Text_PRECIO_04.Text = ""
        Text_PRECIO_05.Text = ""
        Text_PRECIO_06.Text = ""
        Text_PRECIO_07.Text = ""
        Text_DESC_01.Text = ""
        Text_DESC_02.Text = ""
        Text_DESC_03.Text = ""
        Text_DESC_04.Text = ""
        Text_DESC_05.Text = ""
        Text_DESC_06.Text = ""
        Text_DESC_07.Text = ""
        Check_SINO_01.Checked = False
        Check_SINO_02.Checked = False
        Check_SINO_03.Checked = False
        Check_SINO_04.Checked = False
        Check_SINO_05.Checked = False
        Check_SINO_06.Checked = False
        Check_SINO_07.Checked = False

        ' Both batches run in one Try with no transaction. The first failure skips the remaining
        ' updates, and rows already written keep their new values.
        conexion.Open()
        Try
            Dim cmd1, cmd2, cmd3, cmd4, cmd5, cmd6, cmd7 As OleDbCommand

            ' Values are spliced into the SQL as quoted literals. Text_PRECIO goes to
            ' tipo_de_cliente and Text_DESC goes to precio, so after the reset row 21 gets
            ' BASES_DE_DATOS '2' and empty text in both other columns.
            cmd1 = New OleDbCommand("update DATOS set BASES_DE_DATOS = '" & Num_PROMO_01.Text & "', tipo_de_cliente = '" & Text_PRECIO_01.Text & "', precio = '" & Text_DESC_01.Text & "' where id = 21", conexion)
            cmd1.ExecuteNonQuery()
            cmd2 = New OleDbCommand("update DATOS set BASES_DE_DATOS = '" & Num_PROMO_02.Text & "', tipo_de_cliente = '" & Text_PRECIO_02.Text & "', precio = '" & Text_DESC_02.Text & "' where id = 22", conexion)
            cmd2.ExecuteNonQuery()
            cmd3 = New OleDbCommand("update DATOS set BASES_DE_DATOS = '" & Num_PROMO_03.Text & "', tipo_de_cliente = '" & Text_PRECIO_03.Text & "', precio = '" & Text_DESC_03.Text & "' where id = 23", conexion)
            cmd3.ExecuteNonQuery()
            cmd4 = New OleDbCommand("update DATOS set BASES_DE_DATOS = '" & Num_PROMO_04.Text & "', tipo_de_cliente = '" & Text_PRECIO_04.Text & "', precio = '" & Text_DESC_04.Text & "' where id = 24", conexion)
            cmd4.ExecuteNonQuery()
            cmd5 = New OleDbCommand("update DATOS set BASES_DE_DATOS = '" & Num_PROMO_05.Text & "', tipo_de_cliente = '" & Text_PRECIO_05.Text & "', precio = '" & Text_DESC_05.Text & "' where id = 25", conexion)
            cmd5.ExecuteNonQuery()
            cmd6 = New OleDbCommand("update DATOS set BASES_DE_DATOS = '" & Num_PROMO_06.Text & "', tipo_de_cliente = '" & Text_PRECIO_06.Text & "', precio = '" & Text_DESC_06.Text & "' where id = 26", conexion)
            cmd6.ExecuteNonQuery()
            cmd7 = New OleDbCommand("update DATOS set BASES_DE_DATOS = '" & Num_PROMO_07.Text & "', tipo_de_cliente = '" & Text_PRECIO_07.Text & "', precio = '" & Text_DESC_07.Text & "' where id = 27", conexion)
            cmd7.ExecuteNonQuery()

            Dim sinotexto As String
            sinotexto = ""

            ' sinotexto is reassigned before each row's update, turning each check state into "SI"
            ' or "NO". Because every box was just unchecked, all seven T1 values become "NO".
            If Check_SINO_01.Checked = True Then
                sinotexto = "SI"
            Else
                sinotexto = "NO"
            End If
            Dim cmd1n, cmd2n, cmd3n, cmd4n, cmd5n, cmd6n, cmd7n As OleDbCommand
            cmd1n = New OleDbCommand("update DATOS Set T1 = '" & sinotexto & "' where id = 21", conexion)
            cmd1n.ExecuteNonQuery()

            If Check_SINO_02.Checked = True Then
                sinotexto = "SI"
            Else
                sinotexto = "NO"
            End If
            cmd2n = New OleDbCommand("update DATOS Set T1 = '" & sinotexto & "' where id = 22", conexion)
            cmd2n.ExecuteNonQuery()

            If Check_SINO_03.Checked = True Then
                sinotexto = "SI"
            Else
                sinotexto = "NO"
            End If
            cmd3n = New OleDbCommand("update DATOS Set T1 = '" & sinotexto & "' where id = 23", conexion)
            cmd3n.ExecuteNonQuery()

            If Check_SINO_04.Checked = True Then
                sinotexto = "SI"
            Else
                sinotexto = "NO"
            End If
            cmd4n = New OleDbCommand("update DATOS Set T1 = '" & sinotexto & "' where id = 24", conexion)
            cmd4n.ExecuteNonQuery()

            If Check_SINO_05.Checked = True Then
                sinotexto = "SI"
            Else
                sinotexto = "NO"
            End If
            cmd5n = New OleDbCommand("update DATOS Set T1 = '" & sinotexto & "' where id = 25", conexion)
            cmd5n.ExecuteNonQuery()


            If Check_SINO_06.Checked = True Then
                sinotexto = "SI"
            Else
                sinotexto = "NO"
            End If
            cmd6n = New OleDbCommand("update DATOS Set T1 = '" & sinotexto & "' where id = 26", conexion)
            cmd6n.ExecuteNonQuery()


            If Check_SINO_07.Checked = True Then
                sinotexto = "SI"
            Else
                sinotexto = "NO"
            End If
            cmd7n = New OleDbCommand("update DATOS Set T1 = '" & sinotexto & "' where id = 27", conexion)
            cmd7n.ExecuteNonQuery()


        Catch ex As Exception
            MsgBox("Error: " & ex.Message.ToString(), MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        ' Close runs whether or not an update failed, so the next handler can open conexion again.
        conexion.Close()
        Me.Cursor = Cursors.Default
    End Sub

End Class
