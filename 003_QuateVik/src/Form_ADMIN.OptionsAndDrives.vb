' Serves the admin form's options and drives panel. It saves the seven promotion rows (ids 21 to
' 27) of table DATOS from paired boxes and adjusts one row's stock, both through the shared OleDb
' connection conexion, which each database handler opens and closes itself. It stores option
' combos in My.Settings with an immediate Save. It groups and totals rows of DataGridView2 by
' ticket, responsible or IDV, and snaps the calendar to a Monday to Sunday week kept in
' primer_fecha and ultima_fecha. It also lists removable drives with their free space, and it
' needs conexion closed whenever a handler starts, because Open fails on a connection that is
' already open.
Imports System.Data.OleDb
Imports MonthCalendar
Imports System.Net.Mail
Imports System.Data
Imports System.Management
Imports System.IO
Imports System.Data.SqlClient

Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the seven promotion rows in two passes: first the three text fields of ids 21 to 27,
    ''' then the SI/NO flag in column T1 of the same ids. Each statement runs on its own, so an
    ''' error part way stops the rest, while the statements already run are not undone here. The
    ''' message is shown, the connection is closed and actualiza_campos runs whether or not every
    ''' update succeeded.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Me.Cursor = Cursors.WaitCursor

        conexion.Open()
        Try
            'ACTUALIZA 
            '/ 1 /

            Dim update07 As New OleDbCommand("update DATOS set BASES_DE_DATOS = ?, tipo_de_cliente = ?, precio = ? where id = 21", conexion)
            ' OleDb parameters bind by position, not by name, so each value lands in the column at
            ' the same place in the SQL. Num_PROMO_01 goes to BASES_DE_DATOS, Text_PRECIO_01 to
            ' tipo_de_cliente and Text_DESC_01 to precio, all passed as strings; keep the three
            ' AddWithValue calls in this order.
            update07.Parameters.AddWithValue("?", Num_PROMO_01.Text)
            update07.Parameters.AddWithValue("?", Text_PRECIO_01.Text)
            update07.Parameters.AddWithValue("?", Text_DESC_01.Text)
            update07.ExecuteNonQuery()

            Dim update08 As New OleDbCommand("update DATOS set BASES_DE_DATOS = ?, tipo_de_cliente = ?, precio = ? where id = 22", conexion)
            update08.Parameters.AddWithValue("?", Num_PROMO_02.Text)
            update08.Parameters.AddWithValue("?", Text_PRECIO_02.Text)
            update08.Parameters.AddWithValue("?", Text_DESC_02.Text)
            update08.ExecuteNonQuery()

            Dim update09 As New OleDbCommand("update DATOS set BASES_DE_DATOS = ?, tipo_de_cliente = ?, precio = ? where id = 23", conexion)
            update09.Parameters.AddWithValue("?", Num_PROMO_03.Text)
            update09.Parameters.AddWithValue("?", Text_PRECIO_03.Text)
            update09.Parameters.AddWithValue("?", Text_DESC_03.Text)
            update09.ExecuteNonQuery()

            Dim update10 As New OleDbCommand("update DATOS set BASES_DE_DATOS = ?, tipo_de_cliente = ?, precio = ? where id = 24", conexion)
            update10.Parameters.AddWithValue("?", Num_PROMO_04.Text)
            update10.Parameters.AddWithValue("?", Text_PRECIO_04.Text)
            update10.Parameters.AddWithValue("?", Text_DESC_04.Text)
            update10.ExecuteNonQuery()

            Dim update11 As New OleDbCommand("update DATOS set BASES_DE_DATOS = ?, tipo_de_cliente = ?, precio = ? where id = 25", conexion)
            update11.Parameters.AddWithValue("?", Num_PROMO_05.Text)
            update11.Parameters.AddWithValue("?", Text_PRECIO_05.Text)
            update11.Parameters.AddWithValue("?", Text_DESC_05.Text)
            update11.ExecuteNonQuery()

            Dim update12 As New OleDbCommand("update DATOS set BASES_DE_DATOS = ?, tipo_de_cliente = ?, precio = ? where id = 26", conexion)
            update12.Parameters.AddWithValue("?", Num_PROMO_06.Text)
            update12.Parameters.AddWithValue("?", Text_PRECIO_06.Text)
            update12.Parameters.AddWithValue("?", Text_DESC_06.Text)
            update12.ExecuteNonQuery()

            Dim update13 As New OleDbCommand("update DATOS set BASES_DE_DATOS = ?, tipo_de_cliente = ?, precio = ? where id = 27", conexion)
            update13.Parameters.AddWithValue("?", Num_PROMO_07.Text)
            update13.Parameters.AddWithValue("?", Text_PRECIO_07.Text)
            update13.Parameters.AddWithValue("?", Text_DESC_07.Text)
            update13.ExecuteNonQuery()


            '/ FECHAS SINO /


            Dim grabado As String = ""

            'ACTUALIZA 
            '/ 1 /

            If Check_SINO_01.Checked = True Then
                ' grabado is reused for all seven rows and is set again before every update, so no
                ' row inherits the previous row's flag.
                grabado = "SI"
            Else
                grabado = "NO"
            End If
            ' The flag is joined into the SQL text instead of bound, and it only ever holds one of
            ' the two literals assigned just above.
            Dim update20 As New OleDbCommand("update DATOS Set T1 = '" & grabado & "' where id = 21", conexion)
            update20.ExecuteNonQuery()
            '/ 2 /
            If Check_SINO_02.Checked = True Then
                grabado = "SI"
            Else
                grabado = "NO"
            End If
            Dim update21 As New OleDbCommand("update DATOS Set T1 = '" & grabado & "' where id = 22", conexion)
            update21.ExecuteNonQuery()
            '/ 3 /
            If Check_SINO_03.Checked = True Then
                grabado = "SI"
            Else
                grabado = "NO"
            End If
            Dim update22 As New OleDbCommand("update DATOS Set T1 = '" & grabado & "' where id = 23", conexion)
            update22.ExecuteNonQuery()
            '/ 4 /
            If Check_SINO_04.Checked = True Then
                grabado = "SI"
            Else
                grabado = "NO"
            End If
            Dim update23 As New OleDbCommand("update DATOS Set T1 = '" & grabado & "' where id = 24", conexion)
            update23.ExecuteNonQuery()
            '/ 5 /
            If Check_SINO_05.Checked = True Then
                grabado = "SI"
            Else
                grabado = "NO"
            End If
            Dim update24 As New OleDbCommand("update DATOS Set T1 = '" & grabado & "' where id = 25", conexion)
            update24.ExecuteNonQuery()
            '/ 6 /
            If Check_SINO_06.Checked = True Then
                grabado = "SI"
            Else
                grabado = "NO"
            End If
            Dim update25 As New OleDbCommand("update DATOS Set T1 = '" & grabado & "' where id = 26", conexion)
            update25.ExecuteNonQuery()
            '/ 7 /
            If Check_SINO_07.Checked = True Then
                grabado = "SI"
            Else
                grabado = "NO"
            End If
            Dim update26 As New OleDbCommand("update DATOS Set T1 = '" & grabado & "' where id = 27", conexion)
            ' Only the last update's row count decides the confirmation. When row 27 changed,
            ' Button4 appears for one second; the UI thread sleeps meanwhile, so each Update call
            ' forces the paint that the blocked message loop could not do.
            If update26.ExecuteNonQuery() > 0 Then
                Me.Button4.Visible = True
                Me.Button4.Update()
                Threading.Thread.Sleep(1000)
                Me.Button4.Visible = False
                Me.Button4.Update()
            End If

        Catch ex As Exception
            MsgBox("Error: " + ex.Message.ToString, MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        conexion.Close()
        actualiza_campos()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Text_PRECIO_01_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_PRECIO_01.TextChanged

    End Sub

    ''' <summary>
    ''' InStr returns 0 when the typed character is not among the digits, the point, Backspace and
    ''' Enter, and replacing KeyChar with Chr(0) discards the key. Each key is judged alone, so the
    ''' number of points in the text is not limited.
    ''' </summary>
    Private Sub Text_PRECIO_01_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PRECIO_01.KeyPress
        If InStr(1, "1234567890." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub Text_PRECIO_02_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_PRECIO_02.TextChanged

    End Sub

    ''' <summary>
    ''' Price boxes 02 to 07 repeat this filter character for character, so a change to the allowed
    ''' set has to be made in all seven handlers.
    ''' </summary>
    Private Sub Text_PRECIO_02_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PRECIO_02.KeyPress
        If InStr(1, "1234567890." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub Text_PRECIO_03_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_PRECIO_03.TextChanged
    End Sub

    Private Sub Text_PRECIO_03_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PRECIO_03.KeyPress
        If InStr(1, "1234567890." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub Text_PRECIO_04_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_PRECIO_04.TextChanged
    End Sub

    Private Sub Text_PRECIO_04_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PRECIO_04.KeyPress
        If InStr(1, "1234567890." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub Text_PRECIO_05_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_PRECIO_05.TextChanged

    End Sub

    Private Sub Text_PRECIO_05_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PRECIO_05.KeyPress
        If InStr(1, "1234567890." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub Text_PRECIO_06_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_PRECIO_06.TextChanged

    End Sub

    Private Sub Text_PRECIO_06_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PRECIO_06.KeyPress
        If InStr(1, "1234567890." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub Text_PRECIO_07_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Text_PRECIO_07.TextChanged

    End Sub

    Private Sub Text_PRECIO_07_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PRECIO_07.KeyPress
        If InStr(1, "1234567890." & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Every typed character is discarded, so the combo changes only by picking an entry from its
    ''' list.
    ''' </summary>
    Private Sub Combo_SELECCIONADO_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Combo_SELECCIONADO.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Double-click unlocks the stock box; the LostFocus handler below locks it again.
    ''' </summary>
    Private Sub TextBox_EXISTENCIA_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox_EXISTENCIA.MouseDoubleClick
        TextBox_EXISTENCIA.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Stock accepts digits only, with no point, since it is a whole count.
    ''' </summary>
    Private Sub TextBox_EXISTENCIA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_EXISTENCIA.KeyPress
        If InStr(1, "1234567890" & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' On every focus loss, even without a prior double-click, the spinner's value is added to the
    ''' typed stock: text 10 with spinner 5 becomes 15. The spinner then goes back to 0, the grid's
    ''' EXISTENCIA cell takes the new value and DATOS is updated, so a second loss of focus writes
    ''' 15 again unchanged.
    ''' </summary>
    Private Sub TextBox_EXISTENCIA_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_EXISTENCIA.LostFocus
        TextBox_EXISTENCIA.ReadOnly = True
        ' Val reads up to the first non-digit, and empty text counts as 0, so an empty box with
        ' spinner 3 stores 3.
        TextBox_EXISTENCIA.Text = Val(TextBox_EXISTENCIA.Text) + NumericUpDown1.Value
        NumericUpDown1.Value = 0
        NumericUpDown1.Update()
        ' The grid is changed through the current cell's row, while the database row is picked by
        ' Label_ID, so both have to describe the same record when focus leaves.
        Dim index As Integer = Me.DataGridView_PZ.CurrentCell.RowIndex
        With DataGridView_PZ
            Me.DataGridView_PZ.Item("EXISTENCIA", index).Value = TextBox_EXISTENCIA.Text
        End With

        conexion.Open()
        Try
            ' Parameters bind by position: stock first, then the id taken as text from Label_ID.
            Dim update09 As New OleDbCommand("update DATOS set EXISTENCIA = ? where ID = (?)", conexion)
            update09.Parameters.AddWithValue("?", TextBox_EXISTENCIA.Text)
            update09.Parameters.AddWithValue("?", Label_ID.Text)
            update09.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox("Error: " + ex.Message.ToString, MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        conexion.Close()
    End Sub

    Private Sub TextBox_EXISTENCIA_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_EXISTENCIA.MouseHover
        ' The hint label is visible only while the pointer rests over the stock box.
        Me.Label_DOBLE.Visible = True
    End Sub

    Private Sub TextBox_EXISTENCIA_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_EXISTENCIA.MouseLeave
        Me.Label_DOBLE.Visible = False
    End Sub

    Private Sub ComboBox_VISITAS_POR_VENCER_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_VISITAS_POR_VENCER.SelectedIndexChanged
        ' The setting changes only for the exact texts ACTIVADO or DESACTIVADO; any other text
        ' keeps the stored value, though Save still runs.
        If ComboBox_VISITAS_POR_VENCER.Text = "ACTIVADO" Then
            My.Settings.activado_VISITAS_porvencer = True
        End If
        If ComboBox_VISITAS_POR_VENCER.Text = "DESACTIVADO" Then
            My.Settings.activado_VISITAS_porvencer = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub ComboBox_VISITAS_VENCIDO_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_VISITAS_VENCIDO.SelectedIndexChanged
        If ComboBox_VISITAS_VENCIDO.Text = "ACTIVADO" Then
            My.Settings.activado_VISITAS_vencidos = True
        End If
        If ComboBox_VISITAS_VENCIDO.Text = "DESACTIVADO" Then
            My.Settings.activado_VISITAS_vencidos = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub Form_ADMIN_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        TabControl1.Enabled = False

    End Sub

    Private Sub ComboBox_RELOJ_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_RELOJ.SelectedIndexChanged
        If ComboBox_RELOJ.Text = "ACTIVADO" Then
            My.Settings.reloj_activado = True
        End If
        If ComboBox_RELOJ.Text = "DESACTIVADO" Then
            My.Settings.reloj_activado = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub ComboBox_RELOJ_C_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_RELOJ_C.SelectedIndexChanged
        ' Only the three named colours are stored; any other text leaves the previous colour in
        ' place.
        If ComboBox_RELOJ_C.Text = "ROJO" Then
            My.Settings.reloj_color = "ROJO"
        End If
        If ComboBox_RELOJ_C.Text = "VERDE" Then
            My.Settings.reloj_color = "VERDE"
        End If
        If ComboBox_RELOJ_C.Text = "AZUL" Then
            My.Settings.reloj_color = "AZUL"
        End If
        My.Settings.Save()
    End Sub

    Private Sub ComboBoxIMP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxIMP.SelectedIndexChanged
        ' The chosen printer name is saved as shown, with no check that it still exists.
        My.Settings.impresora_carta = ComboBoxIMP.Text
        My.Settings.Save()
    End Sub

    Private Sub ComboBoxSON_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxSON.SelectedIndexChanged
        My.Settings.AUDIO_VENCIDO = ComboBoxSON.Text
        My.Settings.Save()
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged


        ' Ticking this box unticks the other two grouping modes, so the cell-click handler runs a
        ' single mode. Selection and labels are cleared on every change, ticked or not, so the
        ' reset inside the If happens twice when ticking.
        If CheckBox4.Checked Then
            DataGridView2.ClearSelection()
            CheckBox3.CheckState = CheckState.Unchecked
            CheckBox2.CheckState = CheckState.Unchecked

            Label_TICKET_SEL.Text = "Ninguno"
            Label_RESPONSABLE.Text = "N/A"
            Label_TOTAL_TICKET_CEL.Text = "$ 0"
        End If

        DataGridView2.ClearSelection()
        Label_TICKET_SEL.Text = "Ninguno"
        Label_RESPONSABLE.Text = "N/A"
        Label_TOTAL_TICKET_CEL.Text = "$ 0"
    End Sub

    Private Sub ComboBox9_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Three modes chosen by check box: CheckBox2 groups by ticket (column 11), CheckBox3 by
    ''' RESPONSABLE, CheckBox4 by IDV. Each marks the matching rows as selected and writes the count
    ''' and total to the labels. Mono raises CellClick on the button's press, before it selects the clicked row
    ''' alone, so the handler runs on CellMouseClick, which comes after.
    ''' </summary>
    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseClick

        ' The three modes are tested one after another, not as alternatives. If more than one box
        ' is ticked, all of them run, rows selected by an earlier mode stay selected, and the last
        ' mode's label texts win.
        If DataGridView2.Rows.Count > 0 Then
            If DataGridView2.CurrentCell.RowIndex >= 0 Then
                If CheckBox2.Checked Then


                    If DataGridView2.RowCount > 0 Then

                        If DataGridView2.CurrentCell.RowIndex >= 0 Then
                            ' Ticket is read from column 11 and the responsible from column 10 by
                            ' position, so reordering the grid's columns changes what is grouped.
                            Dim ident As String = DataGridView2.Item(11, DataGridView2.CurrentCell.RowIndex).Value.ToString
                            Dim cellValue As String = ident
                            Label_TICKET_SEL.Text = ident
                            ' Totals are summed into an Integer, so with fractional TOTAL values
                            ' each partial sum is rounded: 10.5 then 3.2 give 10 and then 13.
                            Dim sumatot As Integer = 0
                            For j As Integer = 0 To DataGridView2.RowCount - 1
                                If DataGridView2.Item(11, j).Value.ToString = cellValue Then
                                    DataGridView2.Rows(j).Selected = True
                                    ' The label ends up with the responsible of the last matching
                                    ' row.
                                    Label_RESPONSABLE.Text = DataGridView2.Item(10, j).Value
                                    sumatot = sumatot + Me.DataGridView2.Item("TOTAL", j).Value
                                End If
                            Next
                            Label_TOTAL_TICKET_CEL.Text = "$ " & sumatot

                        End If

                    End If

                End If

                If CheckBox3.Checked Then


                    If DataGridView2.RowCount > 0 Then
                        If DataGridView2.CurrentCell.RowIndex >= 0 Then
                            Dim responsa As String = DataGridView2.Item("RESPONSABLE", DataGridView2.CurrentCell.RowIndex).Value.ToString
                            Dim cellValue As String = responsa
                            Label_TICKET_SEL.Text = responsa
                            Label_RESPONSABLE.Text = responsa
                            ' This mode sums into a Double, so fractional totals are kept, unlike
                            ' the ticket and IDV modes.
                            Dim sumado As Double = 0
                            Dim SUXVENTAS As Integer = 0
                            Dim SUXTICKET As Integer = 0


                            For j As Integer = 0 To DataGridView2.RowCount - 1
                                If DataGridView2.Item("RESPONSABLE", j).Value.ToString = cellValue Then
                                    SUXVENTAS = SUXVENTAS + 1
                                    DataGridView2.Rows(j).Selected = True
                                    sumado = sumado + Me.DataGridView2.Item("TOTAL", j).Value
                                    ' A ticket is counted whenever its number differs from the
                                    ' previous matching row's, so runs are counted in grid order:
                                    ' tickets 5, 5, 7, 5 give 3. ticket_anterior is not declared
                                    ' in this method and keeps its value between clicks, so the
                                    ' first match is compared against the last ticket seen before.
                                    ' Val makes 007 and 7 the same ticket.
                                    If ticket_anterior <> Val(Me.DataGridView2.Item(11, j).Value) Then
                                        SUXTICKET = SUXTICKET + 1

                                    End If
                                    ticket_anterior = Val(Me.DataGridView2.Item(11, j).Value)

                                End If
                            Next

                            ' A floor of one ticket is reported, for example when every match
                            ' shares the ticket left over from the previous click.
                            If SUXTICKET = 0 Then
                                SUXTICKET = 1
                            End If

                            Label_TICKET_SEL.Text = "Ventas: " & SUXVENTAS & " Tickets: " & SUXTICKET
                            Label_TOTAL_TICKET_CEL.Text = "$ " & sumado
                        End If

                    End If

                End If

                If CheckBox4.Checked Then


                    If DataGridView2.RowCount > -1 Then
                        If DataGridView2.CurrentCell.RowIndex >= 0 Then
                            ' IDV mode counts every matching row as a ticket and, like the ticket
                            ' mode, sums TOTAL into an Integer.
                            Dim responsa As String = DataGridView2.Item("IDV", DataGridView2.CurrentCell.RowIndex).Value.ToString ' IDv
                            Dim cellValue As String = responsa
                            Dim sumado As Integer = 0
                            Dim contador_idv As Integer = 0
                            For j As Integer = 0 To DataGridView2.RowCount - 1
                                If DataGridView2.Item("IDV", j).Value.ToString = cellValue Then
                                    DataGridView2.Rows(j).Selected = True
                                    sumado = sumado + Me.DataGridView2.Item("TOTAL", j).Value
                                    contador_idv = contador_idv + 1

                                End If
                            Next

                            Label_RESPONSABLE.Text = "N/A " & "|" & "IDv Seleccionado: " & responsa.ToString
                            Label_TICKET_SEL.Text = "N/A " & "|Tickets: " & contador_idv.ToString
                            ' Refresh repaints the labels at once instead of waiting for the next
                            ' paint message.
                            Label_TICKET_SEL.Refresh()
                            Label_TOTAL_TICKET_CEL.Text = "$ " & sumado
                            Label_TOTAL_TICKET_CEL.Refresh()
                        End If

                    End If

                End If


            End If
        End If


    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        If DataGridView2.Rows.Count > 0 Then
            ' The print mode reaches IMPRIME_TODO only through the text of its Label1, written
            ' before the modal dialog opens.
            IMPRIME_TODO.Label1.Text = "TODO"
            IMPRIME_TODO.ShowDialog()
        Else
            MsgBox("No hay datos para imprimir.", MsgBoxStyle.OkOnly, "SST")
        End If
    End Sub

    ''' <summary>
    ''' A row counts as selected only when its ARTICULO cell is selected; one such row is enough to
    ''' print in SELECT mode.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim solosele As Integer = 0
        If DataGridView2.Rows.Count > 0 Then

            For rowindex As Integer = 0 To DataGridView2.Rows.Count - 1
                If DataGridView2.Item("ARTICULO", rowindex).Selected Then
                    solosele = solosele + 1
                End If
            Next
        End If

        If solosele > 0 Then
            IMPRIME_TODO.Label1.Text = "SELECT"
            IMPRIME_TODO.ShowDialog()
        Else
            MsgBox("No hay filas selecionados para imprimir.", MsgBoxStyle.OkOnly, "SST")
        End If


    End Sub

    ''' <summary>
    ''' Snaps the selection to the Monday to Sunday week holding the picked date. For a Thursday,
    ''' AddDays(-3) gives the Monday and AddDays(6) then gives the Sunday. Dates go through
    ''' ToShortDateString and back, so they rely on the current culture reading its own short date
    ''' format.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged
        Dim date0 As Date
        date0 = MonthCalendar1.SelectionRange.Start.ToShortDateString
        Dim hoy As String = Now.ToShortDateString
        Dim hoy2 As String = Now.ToShortDateString
        If date0.Date.DayOfWeek = DayOfWeek.Monday Then
            hoy = date0.Date.ToShortDateString
        End If
        If date0.Date.DayOfWeek = DayOfWeek.Tuesday Then
            hoy = date0.Date.AddDays(-1).ToShortDateString
        End If
        If date0.Date.DayOfWeek = DayOfWeek.Wednesday Then
            hoy = date0.Date.AddDays(-2).ToShortDateString
        End If
        If date0.Date.DayOfWeek = DayOfWeek.Thursday Then
            hoy = date0.Date.AddDays(-3).ToShortDateString
        End If
        If date0.Date.DayOfWeek = DayOfWeek.Friday Then
            hoy = date0.Date.AddDays(-4).ToShortDateString
        End If
        If date0.Date.DayOfWeek = DayOfWeek.Saturday Then
            hoy = date0.Date.AddDays(-5).ToShortDateString
        End If
        If date0.Date.DayOfWeek = DayOfWeek.Sunday Then
            hoy = date0.Date.AddDays(-6).ToShortDateString
        End If

        hoy2 = Convert.ToDateTime(hoy).AddDays(6).ToShortDateString

        ' Must be at least 7 for the calendar to accept the Monday to Sunday range set below.
        MonthCalendar1.MaxSelectionCount = 8
        ' The week's bounds go into primer_fecha and ultima_fecha, which are not declared in this
        ' method, so other code can read the chosen week.
        primer_fecha = hoy
        ultima_fecha = hoy2
        ' If setting the selection raises DateChanged again, the start is then the Monday, which
        ' maps to the same week, so the values settle.
        MonthCalendar1.SelectionStart = hoy
        MonthCalendar1.SelectionEnd = hoy2
    End Sub

    Private Sub ComboBoxBOX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxBOX.SelectedIndexChanged
        ' Unlike the combos above, any text other than ACTIVADO, empty text included, turns the
        ' option off.
        If ComboBoxBOX.Text = "ACTIVADO" Then
            My.Settings.boxeo1 = True
            My.Settings.Save()
        Else
            My.Settings.boxeo1 = False
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        co19.ShowDialog()
    End Sub

    Private Sub ComboBoxTEMP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTEMP.SelectedIndexChanged
        If ComboBoxTEMP.Text = "ACTIVADO" Then
            My.Settings.TEMPX = True
            My.Settings.Save()
        Else
            My.Settings.TEMPX = False
            My.Settings.Save()
        End If
    End Sub


    Private Sub TextBox_US2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_US2.TextChanged

    End Sub


    Private Sub ComboBoxCAL_VISITA_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCAL_VISITA.SelectedIndexChanged
        If ComboBoxCAL_VISITA.Text = "ACTIVADO" Then
            My.Settings.CALEND = True
            My.Settings.Save()
        Else
            My.Settings.CALEND = False
            My.Settings.Save()
        End If
    End Sub


    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' Reloads the list of removable drives on demand, for example after a stick has been
        ' plugged in.
        CargarUnidades()
    End Sub

    ''' <summary>
    ''' Builds a two-column table of removable drives, holding the root path and the volume label,
    ''' and binds it to ComboBoxUNIDADES with both display and value on the root. Every drive is
    ''' visited, but only removable ones are added. The function always returns True.
    ''' </summary>
    Private Function CargarUnidades() As Object
        ' Setting DataSource below raises SelectedIndexChanged, whose handler calls this again; Windows ignores a
        ' DataSource set while one is being set, Mono does not (endless), so a call within a call does nothing.
        Static cargando As Boolean
        If cargando Then Return True
        cargando = True
        ' The text chosen before the rebind is kept so it can be selected again once the new table
        ' is bound.
        Dim elegida As String = ComboBoxUNIDADES.Text
        'creamos la tabla
        Dim dt As DataTable = New DataTable()
        'creamos las columas
        dt.Columns.Add("Unidad")
        dt.Columns.Add("NVolumen")
        'se le pone un nombre a la tabla
        dt.TableName = "Tabla"
        'la propiedad DataSource se pone a nulo
        ComboBoxUNIDADES.DataSource = Nothing
        'se recorre toda le lista
        For Each Unidad As DriveInfo In My.Computer.FileSystem.Drives
            Dim dr As DataRow = dt.NewRow
            ' The handlers below compare ComboBoxUNIDADES.Text with RootDirectory.ToString, so the
            ' stored root has to render the same text, such as E:\.
            dr.Item("Unidad") = Unidad.RootDirectory
            'se pregunta si esta listo
            If Unidad.IsReady Then
                'el nombre de la unidad o Volumen
                dr.Item("NVolumen") = Unidad.VolumeLabel
            Else
                'si no esta listo ponemos un espacio en blanco
                dr.Item("NVolumen") = ""
            End If
            'preguntamos si es un dispositivo extraible
            If Unidad.DriveType = DriveType.Removable Then
                'lo agregamos al combo 
                dt.Rows.Add(dr)
            End If
        Next
        dt.AcceptChanges()
        'estableciendo los valores que se van a visualizar
        ComboBoxUNIDADES.DisplayMember = "Unidad"
        'establece el valor a devolver
        ComboBoxUNIDADES.ValueMember = "Unidad"
        ComboBoxUNIDADES.DataSource = dt
        ' Binding selects the first drive; the drive chosen before stays chosen while it is listed.
        If ComboBoxUNIDADES.FindStringExact(elegida) >= 0 Then ComboBoxUNIDADES.SelectedIndex = ComboBoxUNIDADES.FindStringExact(elegida)
        cargando = False
        Return True
    End Function


    ''' <summary>
    ''' Returns the file size in MiB rounded to three places, so 1,572,864 bytes give 1.5. A missing
    ''' file gives 0, the same as an empty file.
    ''' </summary>
    Public Function archivo_mb(ByVal path As String) As Double
        Dim infoarchivo As System.IO.FileInfo
        infoarchivo = New FileInfo(path)
        If infoarchivo.Exists Then
            'si el archivo existe
            archivo_mb = Math.Round(infoarchivo.Length / 1024 / 1024, 3)
        Else
            archivo_mb = 0
        End If
    End Function

    Private Sub ComboBoxUNIDADES_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxUNIDADES.SelectedIndexChanged
        ' The list is rebuilt on every selection change. When this event fires from the binding
        ' inside CargarUnidades, that inner call returns at once, and the loop then looks for the
        ' drive whose root text matches the combo.
        CargarUnidades()
        LabelESPACIO.Text = ""
        If ComboBoxUNIDADES.Items.Count > 0 Then
            ComboBoxUNIDADES.Refresh()
            For Each Unidad As DriveInfo In My.Computer.FileSystem.Drives
                If Unidad.RootDirectory.ToString = ComboBoxUNIDADES.Text Then
                    If Unidad.IsReady Then
                        LabelST.Text = "Unidad USB disponible."
                        LabelST.Refresh()
                        ' Free bytes are divided by 1024 three times and formatted with no forced
                        ' digits: 1,610,612,736 bytes show 1.5, and 0.25 shows .25 with no leading
                        ' zero.
                        LabelESPACIO.Text = Format(CType(Unidad.TotalFreeSpace / 1024 / 1024 / 1024, Double), _
                        "#####.##") & " GB(s) libres"
                        ' LabelMB_libres takes the free bytes divided by 1024 once, with no
                        ' decimals, so 1,610,612,736 bytes give 1572864. Only this handler sets
                        ' it.
                        LabelMB_libres.Text = Format(CType(Unidad.TotalFreeSpace / 1024, Double), _
                        "##################")
                        LabelESPACIO.Refresh()
                    Else
                        LabelST.Text = "No se encuentra unidad USB disponible."
                        LabelST.Refresh()
                        LabelESPACIO.Text = ""
                        LabelESPACIO.Refresh()
                    End If
                End If
            Next
        Else
            LabelESPACIO.Text = ""
            LabelST.Text = "No se encuentra unidad USB disponible."
            LabelST.Refresh()
        End If

    End Sub


    ''' <summary>
    ''' Same steps as the selection handler except that LabelMB_libres is not updated, so after a
    ''' click it can still hold the figure of the drive shown before.
    ''' </summary>
    Private Sub ComboBoxUNIDADES_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxUNIDADES.Click
        CargarUnidades()
        LabelESPACIO.Text = ""
        If ComboBoxUNIDADES.Items.Count > 0 Then
            ComboBoxUNIDADES.Refresh()
            For Each Unidad As DriveInfo In My.Computer.FileSystem.Drives
                If Unidad.RootDirectory.ToString = ComboBoxUNIDADES.Text Then
                    If Unidad.IsReady Then
                        LabelST.Text = "Unidad USB disponible."
                        LabelST.Refresh()
                        LabelESPACIO.Text = Format(CType(Unidad.TotalFreeSpace / 1024 / 1024 / 1024, Double), _
                        "#####.##") & " GB(s) libres"
                        LabelESPACIO.Refresh()
                    Else
                        LabelST.Text = "No se encuentra unidad USB disponible."
                        LabelST.Refresh()
                        LabelESPACIO.Text = ""
                        LabelESPACIO.Refresh()
                    End If
                End If
            Next
        Else
            LabelESPACIO.Text = ""
            LabelST.Text = "No se encuentra unidad USB disponible."
            LabelST.Refresh()
        End If
    End Sub


    Private Sub LabelESPACIO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelESPACIO.Click
        ' ButtonRaUSB is enabled only while a ready drive's free space is shown, and nothing in
        ' these handlers disables it again.
        If LabelESPACIO.Text <> "" Then
            ButtonRaUSB.Enabled = True
        End If
    End Sub
    Private Sub LabelMB_libres_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelMB_libres.Click

    End Sub


End Class
