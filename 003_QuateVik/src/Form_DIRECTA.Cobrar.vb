' Runs the direct-sale screen: the operator searches articles in DBA.mdb, double-clicks one to add
' a piece, may enter a discount and a payment, and Button31 records the sale. Per-article state
' lives in parallel list boxes indexed by the article's ID: ListBox2 descriptions, ListBox3 unit
' prices, ListBox_PZ pieces, ListBox_TOTAL line totals, ListBox_EXISTENCIA stock, ListBox1 rows
' built by ordena and ListBox4 ticket lines. Button31 takes the next ticket number from VENTAS in
' DBVE.mdb, inserts a row per sold article, writes two encoded ticket files, prints according to a
' Form_PRINCIPAL setting, lowers stock through GUARDA_INVENTARIO and closes the form. Closing
' blanks the lists and labels for the next sale.
Imports System.Threading
Imports System.IO
Imports System.Data.OleDb 'PARA PODER CONECTRAR A UNA BASE DE DATOS CON OLEDB
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System


Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Disabled at once so a second click cannot start another save while this one runs; the
    ''' FormClosed handler leaves it disabled for the next sale.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Button31.Enabled = False
        num_ticketX = ""
        ''*********************************
        Try
            conexionMM.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVE.mdb;Jet OLEDB:Database Password='DBVE_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "ERROR EN CONEXION")
        End Try
        conexionMM.Open()
        Try
            Dim sql As String
            sql = "SELECT Max(TICKET) As ValorMaximo FROM VENTAS"
            Dim consulta As New OleDbCommand(sql, conexionMM)
            Dim obtenerDatos As New OleDbDataAdapter(consulta)
            ' Prefixing "0" turns the scalar into a numeric string: a maximum of 41 gives "041",
            ' which converts to 41, so the new ticket is 42; an empty table, with no maximum,
            ' gives 0 and the first ticket is 1.
            Dim NUM_REG_DB As Integer = "0" & consulta.ExecuteScalar
            num_ticketX = CStr(NUM_REG_DB + 1)
            num_ticketDB = NUM_REG_DB + 1
        Catch ex As Exception
            MsgBox("Error.", vbCritical)
        End Try
        conexionMM.Close()
        ' filtrado01 runs only after num_ticketX and num_ticketDB hold the new ticket number.
        filtrado01()
        ''*********************************
        Try
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVE.mdb;Jet OLEDB:Database Password='DBVE_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "ERROR EN CONEXION")
        End Try
        conexion.Open()
        Try
            Dim sql As String
            sql = "SELECT Max(TICKET) As ValorMaximo FROM VENTAS"
            Dim consulta As New OleDbCommand(sql, conexion)
            Dim obtenerDatos As New OleDbDataAdapter(consulta)
            Dim cuenta_temporada As String = "VENTA DIRECTA"
            Dim cuenta_temporada_id As String = "1000"
            Dim cuenta_nombre As String = ""
            Dim pt As String = "0"
            ' j starts at 1 and runs to 500, so index 0 of the parallel lists is never saved;
            ' indexes match article IDs, as set by the double-click handler.
            Dim j As Integer = 0
            Dim ABONO As Integer = 0
            ' ABONO_SI marks that the discount has been applied, so only the first article with a
            ' positive total carries it.
            Dim ABONO_SI As Boolean = False
            Dim xx As Integer
            j = 1
            Do
                If Val(ListBox_TOTAL.Items(j)) > 0 Then
                    ''''por aqui si no es cero efectúa el código
                    If ABONO_SI = False Then
                        ''El PRIMERO TIENE
                        pt = Label16.Text
                        ' Example: totals of 120 at index 3 and 50 at index 7 with Label16 = 20
                        ' store index 3 with descuento 20 and total 100, then index 7 with
                        ' descuento 0 and total 50.
                        ABONO = Val(ListBox_TOTAL.Items(j)) - Val(Label16.Text)
                        ABONO_SI = True
                    Else
                        ABONO = Val(ListBox_TOTAL.Items(j))
                        pt = "0"
                    End If
                    ' OleDb parameters are positional, so the twelve AddWithValue calls below must
                    ' stay in the same order as the twelve ? placeholders; IDV is fixed to '1'.
                    consulta = New OleDbCommand("insert into VENTAS (nombre, NUM_CLIENTE, cuenta, fecha, articulo, pz, precio_unit, descuento, total, responsable, ticket, hora, IDV) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, '1')", conexion) ''INSERTAMOS REGISTROS
                    consulta.Parameters.AddWithValue("?", cuenta_temporada)
                    consulta.Parameters.AddWithValue("?", cuenta_temporada_id)
                    consulta.Parameters.AddWithValue("?", cuenta_nombre)
                    consulta.Parameters.AddWithValue("?", CStr(fecha_hoy))
                    consulta.Parameters.AddWithValue("?", CStr(ListBox2.Items(j)))
                    consulta.Parameters.AddWithValue("?", CStr(ListBox_PZ.Items(j)))
                    consulta.Parameters.AddWithValue("?", CStr(ListBox3.Items(j)))
                    consulta.Parameters.AddWithValue("?", pt)
                    consulta.Parameters.AddWithValue("?", ABONO.ToString)
                    consulta.Parameters.AddWithValue("?", TextBox8.Text)
                    consulta.Parameters.AddWithValue("?", CStr(num_ticketDB))
                    consulta.Parameters.AddWithValue("?", CStr(hora11))
                    ' xx keeps only the count of the last insert; if no article has a positive
                    ' total it stays 0 and nothing below runs.
                    xx = consulta.ExecuteNonQuery
                End If
                j = j + 1
            Loop While j <= 500
            ' Files, printing, inventory and closing happen only when at least one row was
            ' inserted.
            If xx > 0 Then
                ''''''''''GUARDAMOS EL TICKET
                '''CLIENTE
                Dim fic As String = "C:\VELNOTOR\GYM\TIC\" & num_ticketDB & "C.tic"
                Dim outputfile As New StreamWriter(fic)
                For i As Integer = 0 To ListBox4.Items.Count - 1
                    If ListBox4.Items(i) <> "" Then
                        ' The key depends on the ticket: every '3' in KL is replaced by the last
                        ' digit of num_ticketDB, so ticket 57 replaces each '3' with '7'.
                        Dim complemento As String = Microsoft.VisualBasic.Right(num_ticketDB, 1)
                        Dim KL As String = "345375384213469324327638943147"
                        KL = KL.Replace("3", complemento)
                        Dim cadena As String = ListBox4.Items(i)
                        Dim lon As Integer = Len(cadena)
                        Dim caracter As String = ""
                        Dim final As String = ""
                        Dim CODIGO_ASCII As Integer
                        Dim k As Integer
                        For k = 1 To lon
                            caracter = GetChar(cadena, k)
                            ' Each character's code is raised by the digit at the same position in
                            ' KL; where that digit is 4, 'A' (65) becomes 'E' (69).
                            CODIGO_ASCII = Asc(caracter) + Val(GetChar(KL, k))
                            final = final + Chr(CODIGO_ASCII)
                        Next
                        outputfile.WriteLine(final)
                    End If
                Next
                ' The ".  " line is written after the encoded lines and is not itself encoded.
                outputfile.WriteLine(".  ")
                outputfile.Close()
                centrar("Copia GYM", "C"c, 30)
                ' Between the two files, line listado1 - 1 of ListBox4 is overwritten with
                ' cadena_final after centrar("Copia GYM", ...), so the G file differs from the C
                ' file only on that line.
                ListBox4.Items(listado1 - 1) = cadena_final
                '''GYM
                Dim fic2 As String = "C:\VELNOTOR\GYM\TIC\" & num_ticketDB & "G.tic"
                Dim outputfile2 As New StreamWriter(fic2)
                For i As Integer = 0 To ListBox4.Items.Count - 1
                    If ListBox4.Items(i) <> "" Then
                        Dim complemento As String = Microsoft.VisualBasic.Right(num_ticketDB, 1)
                        Dim KL As String = "345375384213469324327638943147"
                        KL = KL.Replace("3", complemento)
                        Dim cadena As String = ListBox4.Items(i)
                        Dim lon As Integer = Len(cadena)
                        Dim caracter As String = ""
                        Dim final As String = ""
                        Dim CODIGO_ASCII As Integer
                        Dim k As Integer
                        For k = 1 To lon
                            caracter = GetChar(cadena, k)
                            CODIGO_ASCII = Asc(caracter) + Val(GetChar(KL, k))
                            final = final + Chr(CODIGO_ASCII)
                        Next
                        outputfile2.WriteLine(final)
                    End If
                Next
                outputfile2.WriteLine(".  ")
                outputfile2.Close()
                '''''''imprimir hasta que se indique..
                If Form_PRINCIPAL.DataGridView2.Item(1, 12).Value.ToString = "IMPRIMIR ORIGINAL" Or Form_PRINCIPAL.DataGridView2.Item(1, 12).Value.ToString = "IMPRIMIR ORIGINAL Y COPIA" Then
                    Button50.Text = "Imprimiendo Ticket -> Cliente"
                    Button50.Visible = True
                    ' Update and DoEvents paint the status text before imprimir_TICKET_VENTA and
                    ' Thread.Sleep block the UI thread.
                    Button50.Update()
                    Application.DoEvents()
                    imprimir_TICKET_VENTA(num_ticketDB & "C", num_ticketDB)
                    Thread.Sleep(1500)
                    Button50.Visible = False
                    Button50.Update()
                End If

                Application.DoEvents()
                If Form_PRINCIPAL.DataGridView2.Item(1, 12).Value.ToString = "IMPRIMIR ORIGINAL Y COPIA" Then
                    MsgBox("Favor de entregar el Ticket al cliente." & vbCr & "<ENTER> para continuar...", vbInformation + vbOKOnly, "MILETOR-SYSTEMS")
                    'INICIO**************************************** MAYO 2015
                    Button50.Text = "Imprimiendo Ticket -> Gym"
                    Button50.Visible = True
                    Button50.Update()
                    Application.DoEvents()
                    imprimir_TICKET_VENTA(num_ticketDB & "G", num_ticketDB)
                    Thread.Sleep(1500)
                    Button50.Visible = False
                    Button50.Update()
                End If
                '****************************************
                Button50.Text = "VENTA REALIZADA CON ÉXITO"
                Button50.Visible = True
                Button50.Update()
                Thread.Sleep(1500)
                Button50.Visible = False
                Button50.Update()

                ' GUARDA_INVENTARIO must run before Me.Close, because the FormClosed handler
                ' blanks ListBox2, whose descriptions the stock update matches on; it also closes
                ' conexion and reopens it on DBA.mdb.
                GUARDA_INVENTARIO()
                'INICIO/////////se REGRESA A LA PANTALLA PRINCIPAL (YA QUE SE VENDIÓ)
                salida_directa = True
                Me.Close()
            End If
            conexion.Close()
        Catch ex As Exception
            ' Any exception in the inserts, files, printing or inventory step lands here; rows
            ' already inserted stay in VENTAS.
            MsgBox("Error: " + ex.Message.ToString + "NO SE ALMACENÓ LA VENTA !!!", vbCritical, "MILETOR-SYSTEMS // ERROR GRAVE")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the stored C ticket lines, still encoded as written by Button31, into ListBox_TICKET;
    ''' if the file does not exist the list is left empty.
    ''' </summary>
    Private Sub CIFRAR_TICKET_C(ByVal NUM_TICKET As String)
        Dim fic As String = "C:\VELNOTOR\GYM\TIC\" & NUM_TICKET & "C.tic"
        ListBox_TICKET.Items.Clear()
        If File.Exists(fic) = True Then
            Dim objReader As New System.IO.StreamReader(fic)
            Do While objReader.Peek() > -1
                ListBox_TICKET.Items.Add(objReader.ReadLine())
            Loop
            objReader.Close()
        End If
    End Sub

    Private Sub tt_TODOx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tt_TODOx.TextChanged
        ' tt_TODO mirrors tt_TODOx, so setting tt_TODOx to "0" on close also resets the total that
        ' the Esc and change logic read.
        tt_TODO.Text = tt_TODOx.Text
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ' Change is payment minus total, floored at zero: 200 paid on 150 shows 50, 100 paid on
        ' 150 shows "0".
        If Val(TextBox1.Text) - Val(tt_TODO.Text) > 0 Then
            Label6.Text = Val(TextBox1.Text) - Val(tt_TODO.Text)
        Else
            Label6.Text = "0"
        End If
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Keeps digits, backspace (8) and Enter (13); for any other key the KeyChar is
        ' overwritten.
        If InStr(1, "1234567890" & Chr(8) & Chr(13), e.KeyChar) = 0 Then e.KeyChar = ""
    End Sub

    Private Sub Form_DIRECTA_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        TextBox8.Text = ""
        TextBox_BUSCAR.Text = ""
        Form_PRINCIPAL.Label_NU.Text = ""
        Form_PRINCIPAL.Label_CU.Text = ""
        Form_PRINCIPAL.Label_TU.Text = ""
        Form_PRINCIPAL.Label_PU.Text = ""
        tt01.Text = ""
        tt02.Text = ""
        tt03.Text = ""
        tt04.Text = ""
        tt05.Text = ""
        tt06.Text = ""
        tt07.Text = ""
        tt08.Text = ""
        tt09.Text = ""
        tt10.Text = ""
        tt11.Text = ""
        tt12.Text = ""
        tt13.Text = ""
        tt14.Text = ""
        tt15.Text = ""
        tt16.Text = ""
        tt17.Text = ""
        tt18.Text = ""
        tt19.Text = ""
        tt20.Text = ""
        tt21.Text = ""
        tt22.Text = ""
        tt23.Text = ""
        tt24.Text = ""
        tt25.Text = ""
        tt26.Text = ""
        tt27.Text = ""
        tt28.Text = ""
        tt29.Text = ""
        tt30.Text = ""
        tt_TODOx.Text = "0"
        label_pz01.Text = ""
        label_pz02.Text = ""
        label_pz03.Text = ""
        label_pz04.Text = ""
        label_pz05.Text = ""
        label_pz06.Text = ""
        label_pz07.Text = ""
        label_pz08.Text = ""
        label_pz09.Text = ""
        label_pz10.Text = ""
        label_pz11.Text = ""
        label_pz12.Text = ""
        label_pz13.Text = ""
        label_pz14.Text = ""
        label_pz15.Text = ""
        label_pz16.Text = ""
        label_pz17.Text = ""
        label_pz18.Text = ""
        label_pz19.Text = ""
        label_pz20.Text = ""
        label_pz21.Text = ""
        label_pz22.Text = ""
        label_pz23.Text = ""
        label_pz24.Text = ""
        label_pz25.Text = ""
        label_pz26.Text = ""
        label_pz27.Text = ""
        label_pz28.Text = ""
        label_pz29.Text = ""
        label_pz30.Text = ""
        Dim j As Integer
        'INICIO**************NO TOCAR******************************
        j = 1
        ' ListBox1 and ListBox4 are blanked for indexes 1 to 500, but ListBox2 and ListBox3 only
        ' for 1 to 39.
        Do
            ListBox1.Items(j) = ""
            If j < 40 Then
                ListBox2.Items(j) = ""
                ListBox3.Items(j) = ""
            End If
            ListBox4.Items(j) = ""
            j = j + 1
        Loop While j <= 500
        'FIN*******************************************************************
        Label6.Text = "0"
        TextBox1.Text = ""
        Button1.Focus()
        ' Button31 stays disabled until code elsewhere enables it for the next sale.
        Button31.Enabled = False
    End Sub

    Private Sub TextBox_BUSCAR_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_BUSCAR.TextChanged
        Try
            ' The search uses DBA.mdb (articles) on the same conexion object that Button31 points
            ' at DBVE.mdb, so the connection string is set on every keystroke.
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='DBA_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "MILETOR-SYSTEMS // ERROR CRITICO")
        End Try
        conexion.Open()
        Try
            buscar77 = "select ID, COD_CORTO, COD_BARRAS, NOM_CORTO, DESCRIPCION, PRECIO_ART, EXISTENCIA  from DATOS where COD_CORTO like ? or nom_corto like ? or descripcion like ? or cod_barras like ? "
            adaptador = New OleDb.OleDbDataAdapter(buscar77, conexion)
            ' The same %text% pattern is bound four times, once per positional ? for COD_CORTO,
            ' NOM_CORTO, DESCRIPCION and COD_BARRAS; empty text gives "%%", which matches every
            ' row, but the grid is then hidden.
            adaptador.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox_BUSCAR.Text & "%")
            adaptador.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox_BUSCAR.Text & "%")
            adaptador.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox_BUSCAR.Text & "%")
            adaptador.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox_BUSCAR.Text & "%")
            tabla = New DataTable
            adaptador.Fill(tabla)
            DataGridView_PRECIOS.DataSource = tabla
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "MILETOR-SYSTEMS")
        End Try
        conexion.Close()
        If Len(TextBox_BUSCAR.Text) > 0 Then
            DataGridView_PRECIOS.Visible = True
        Else
            DataGridView_PRECIOS.Visible = False
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_BUSCAR.KeyPress
        ' Esc clears the search; if nothing has been sold yet (tt_TODO is "0") it also closes the
        ' form.
        If e.KeyChar = Chr(27) Then
            TextBox_BUSCAR.Text = ""
        End If
        If e.KeyChar = Chr(27) And tt_TODO.Text = "0" Then
            Me.Close()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
    End Sub

    Private Sub DataGridView_PRECIOS_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView_PRECIOS.CellContentClick
    End Sub

    Private Sub DataGridView_PRECIOS_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView_PRECIOS.DoubleClick
        TextBox_BUSCAR.Focus()
        ' The article's ID from the selected grid row is the index into all the parallel list
        ' boxes.
        Dim XXK As Integer = DataGridView_PRECIOS.Item("ID", DataGridView_PRECIOS.CurrentCell.RowIndex).Value.ToString
        ' Cell T1 of row 14 in Form_PRINCIPAL.DataGridView2 turns the stock check on; when it is
        ' off, pieces are added without comparing against ListBox_EXISTENCIA.
        If Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value Then
            If ListBox_EXISTENCIA.Items(XXK) > ListBox_PZ.Items(XXK) Then
                ListBox_PZ.Items(XXK) = Val(ListBox_PZ.Items(XXK)) + 1
                ' Line total is unit price times pieces: price 35 going from 2 to 3 pieces gives
                ' 105.
                ListBox_TOTAL.Items(XXK) = Val(ListBox3.Items(XXK)) * Val(ListBox_PZ.Items(XXK))
                suma_todo()
                ' ordena receives pieces, description, price and total with widths 2, 12, 4 and 4;
                ' its result is read back from cadena_final into ListBox1 at the same index.
                ordena(ListBox_PZ.Items(XXK), 2, ListBox2.Items(XXK), 12, ListBox3.Items(XXK), 4, ListBox_TOTAL.Items(XXK), 4)
                ListBox1.Items(XXK) = cadena_final
                filtrado01()
            Else
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.")
            End If
        Else
            ListBox_PZ.Items(XXK) = Val(ListBox_PZ.Items(XXK)) + 1
            ListBox_TOTAL.Items(XXK) = Val(ListBox3.Items(XXK)) * Val(ListBox_PZ.Items(XXK))
            suma_todo()
            ordena(ListBox_PZ.Items(XXK), 2, ListBox2.Items(XXK), 12, ListBox3.Items(XXK), 4, ListBox_TOTAL.Items(XXK), 4)
            ListBox1.Items(XXK) = cadena_final
            filtrado01()
        End If
        ' Clearing the search also hides the grid through TextBox_BUSCAR_TextChanged, ready for
        ' the next article.
        TextBox_BUSCAR.Text = ""
        TextBox_BUSCAR.Focus()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
    End Sub

    Private Sub TextBox8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox8.TextChanged
        ' filtrado01 reruns whenever TextBox8 changes; the same text is saved as responsable on
        ' each VENTAS row.
        filtrado01()
    End Sub

    Private Sub GUARDA_INVENTARIO()
        ' conexion may still be open on DBVE.mdb from Button31, so it is closed before its
        ' connection string changes.
        conexion.Close()
        Try
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='DBA_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "ERROR EN CONEXION DBA.mdb")
        End Try
        conexion.Open()
        Try
            Dim sql As String
            sql = "SELECT existencia FROM DATOS WHERE ID=5"
            Dim consulta As New OleDbCommand(sql, conexion)
            Dim obtenerDatos As New OleDbDataAdapter(consulta)
            Dim xl As Integer
            Dim xxx As Integer = 0
            Dim existencia_nueva As Integer = 0
            xxx = 1
            ' Same 1 to 500 walk as the inserts, so stock drops only for articles that got a
            ' VENTAS row.
            Do
                If Val(ListBox_TOTAL.Items(xxx)) > 0 Then
                    existencia_nueva = Val(ListBox_EXISTENCIA.Items(xxx))
                    ' New stock is the stock loaded into ListBox_EXISTENCIA minus the pieces sold:
                    ' 10 in stock and 3 sold stores 7.
                    existencia_nueva = existencia_nueva - Val(ListBox_PZ.Items(xxx))
                    ' Rows are matched by DESCRIPCION, so every DATOS row sharing that description
                    ' receives the same new stock.
                    consulta = New OleDbCommand("update DATOS set EXISTENCIA = ? where DESCRIPCION = ?", conexion)
                    consulta.Parameters.AddWithValue("?", CStr(existencia_nueva))
                    consulta.Parameters.AddWithValue("?", CStr(ListBox2.Items(xxx)))
                    xl = consulta.ExecuteNonQuery
                End If
                xxx = xxx + 1
            Loop While xxx <= 500
            'FIN**************NO TOCAR
            conexion.Close()
        Catch ex As Exception
            MsgBox("Error: " + ex.Message.ToString + "ERROR AL ALMACENAR INVENTARIO !", vbCritical, "MILETOR-SYSTEMS // ERROR")
        End Try
    End Sub

    Private Sub Form_DIRECTA_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' The discount controls are shown and enabled only while CheckBox1 is checked.
        If CheckBox1.Checked Then
            Label7.Visible = True
            Label16.Visible = True
            NumericUpDown3.Visible = True
            Label7.Enabled = True
            Label16.Enabled = True
            NumericUpDown3.Enabled = True
        Else
            Label7.Visible = False
            Label16.Visible = False
            NumericUpDown3.Visible = False
            Label7.Enabled = False
            Label16.Enabled = False
            NumericUpDown3.Enabled = False
            ' Resetting to 0 fires NumericUpDown3_ValueChanged, which sets Label16 to "0" and,
            ' through Label16_TextChanged, recomputes the totals.
            NumericUpDown3.Value = 0
        End If
    End Sub

    Private Sub NumericUpDown3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown3.ValueChanged
        ' Label16 holds the discount that Button31 subtracts from the first sold article.
        Label16.Text = NumericUpDown3.Value
    End Sub

    Private Sub Label16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.Click
    End Sub

    Private Sub Label16_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label16.TextChanged
        ' Any discount change reruns suma_todo and then filtrado01.
        suma_todo()
        filtrado01()
    End Sub

    Private Sub ListBox_PZ_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_PZ.SelectedIndexChanged
    End Sub

    Private Sub ListBox_PZ_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_PZ.TextChanged
    End Sub

    Private Sub ListBox_PZ_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox_PZ.VisibleChanged
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
    End Sub

    Private Sub tt_TODO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tt_TODO.Click
    End Sub
End Class
