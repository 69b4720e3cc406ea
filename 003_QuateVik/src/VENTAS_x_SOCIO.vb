Imports System.Data.OleDb

''' <summary>
''' Lists the member's week and month pass sales and cancels only the latest one not yet
''' cancelled. Cancelling moves the expiry back in data1.mdb and adds a negative sale to DBVE.mdb.
''' </summary>
Public Class VENTAS_x_SOCIO
    Dim conexionCONSULTA As New OleDb.OleDbConnection
    Dim conexionCONSULTAR As New OleDb.OleDbConnection
    Dim conexion As New OleDb.OleDbConnection

    Private Sub obtener_ventas_del_socio() 'CARGAR DATOS EN EL datagridview

        Me.Cursor = Cursors.WaitCursor

        If DataGridViewVENTAS.Rows.Count > 0 Then 'VACIAR EL DataGridViewVENTAS
            DataGridViewVENTAS.DataSource = Nothing
        End If

        ' Old columns are removed so the new DataTable creates its own columns with their own
        ' types.
        If DataGridViewVENTAS.ColumnCount > 0 Then 'BORRAR LAS COLUMNAS QUE MANTENGA. (PARA RECIBIR COLUMNAS TIPO BOOL)
            DataGridViewVENTAS.Columns.Clear()
        End If

        Dim selectcmd3 As OleDb.OleDbDataAdapter
        Dim dt3 As DataTable


        Try
            conexionCONSULTA.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
         "Data Source=" & "C:\VELNOTOR\GYM\DATA\DBVE.mdb" & ";" & _
         "Jet OLEDB:Database " & "Password='" & "<DBVE_PASSWORD>" & "'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "VELNOTOR /DBVE.MDB/ ERROR CRITICO")
        End Try

        Clipboard.Clear()
        conexionCONSULTA.Open()
        ' Muestro las ventas del socio segun las fechas indicadas.
        Dim FECHA1, FECHA2 As Date
        FECHA1 = #1/28/2016#
        FECHA2 = #1/28/2016#
        ' The search window runs from today back eight years.
        FECHA1 = Now.ToString("dd/MM/yyyy")
        FECHA2 = FECHA1.AddYears(-8).ToString("dd/MM/yyyy")
        Try
            Dim sql3 = ""
            ' Jet # date literals are read month first, so dates are formatted MM/dd/yyyy here.
            sql3 = "SELECT * FROM VENTAS WHERE " & _
          "FECHA BETWEEN #" & FECHA1.ToString("MM/dd/yyyy") & "# AND #" & FECHA2.ToString("MM/dd/yyyy") & "#" & _
          " AND NUM_CLIENTE='" & Val(Label7.Text) & "'" & _
          " AND (ARTICULO='Mes' OR ARTICULO='Semana' OR ARTICULO='Mes Cancelado' OR ARTICULO='Semana Cancelado') order by TICKET desc"

            ' The source is reset before the new table is bound.
            DataGridViewVENTAS.DataSource = Nothing
            selectcmd3 = New OleDb.OleDbDataAdapter(sql3, conexionCONSULTA)
            dt3 = New DataTable
            selectcmd3.Fill(dt3)
            DataGridViewVENTAS.DataSource = dt3

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1234C")
        End Try
        conexionCONSULTA.Close()

        ' The name is cut to 25 characters to fit Label6.
        If DataGridViewVENTAS.Rows.Count > 0 Then
            If Len(DataGridViewVENTAS.Item("NOMBRE", 0).Value.ToString) > 0 Then
                Label6.Text = Mid(DataGridViewVENTAS.Item("NOMBRE", 0).Value.ToString, 1, 25)
            Else
                Label6.Text = ""
            End If
        Else ' Recupero el nombre del ClienteSELECCIONADO en el DATDGRID del formulario principal
            Label6.Text = "" ' VACIO EL CAMPO para que no salga error al ver que no tiene ventas.
            ' A member with no sales still shows the name selected on the main form.
            Label6.Text = Mid(Form_PRINCIPAL.Label8.Text, 1, 25) ' De como es el del datagrid.
        End If
        ' Oculto las comlumnas que no quiero mostrar.
        DataGridViewVENTAS.Columns.Item("ID").Visible = False
        DataGridViewVENTAS.Columns.Item("NUM_CLIENTE").Visible = False
        DataGridViewVENTAS.Columns.Item("NOMBRE").Visible = False
        DataGridViewVENTAS.Columns.Item("HORA").Visible = False
        DataGridViewVENTAS.Columns.Item("IDV").Visible = False
        DataGridViewVENTAS.Columns.Item("CUENTA").Visible = False


        DataGridViewVENTAS.Refresh()
        Me.Cursor = Cursors.Default
    End Sub


    Private Sub VENTAS_x_SOCIO_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' The button stays off until SelectionChanged finds an allowed row.
        ButtonELIMINAR.Enabled = False
        Label1.Text = Form_PRINCIPAL.Label8.Text 'Nombre del cliente seleccionado, para buscar las ventas.
        Label4.Text = Form_PRINCIPAL.Label4.Text  'Estado del socio
        Label7.Text = Form_PRINCIPAL.Label7.Text  'Num de cliente
        LabelALTA.Text = "Socio desde: " & Form_PRINCIPAL.LabelALTA.Text
        LabelFECHA.Text = Form_PRINCIPAL.Label10.Text  'Fecha vencimiento pase

        obtener_ventas_del_socio()
    End Sub

    Private Sub DataGridViewVENTAS_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewVENTAS.CellContentClick

    End Sub
    Private Sub DataGridViewVENTAS_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridViewVENTAS.SelectionChanged
        Dim permitido1 As Boolean = False

        ' Mono rebinds the grid when the dialog is shown again and raises this with rows but no
        ' current row yet.
        If DataGridViewVENTAS.CurrentRow IsNot Nothing Then
            ' This keeps the selected sale's date for the cancel step.
            Label_f_orig_venta.Text = DataGridViewVENTAS.Item("FECHA", DataGridViewVENTAS.CurrentRow.Index).Value

            ' Cancelled rows are the only articles with 10 or more characters: "Mes" is 3 and
            ' "Semana" is 6, while "Mes Cancelado" is 13 and "Semana Cancelado" is 16.
            If Len(DataGridViewVENTAS.Item("ARTICULO", DataGridViewVENTAS.CurrentRow.Index).Value) >= 10 Then
                permitido1 = False ' de si tiene "cancelado"
            Else
                'si no esta CANCELADO.. todavia se puede cancelar.
                permitido1 = True
                ' Members whose status reads VENCIDO can never cancel.
                If Label4.Text = "VENCIDO" Then
                    permitido1 = False
                Else
                    permitido1 = True
                    ' solo podra cancelr 1 sola venta, si tiene que cancelar mas, debera cancelar una a una...
                    For i As Integer = 0 To (DataGridViewVENTAS.Rows.Count - 1)
                        permitido1 = True 'suponemos que sí puede borrar a no ser que haya una más arriaba..
                        ' A row is blocked when another row has the same TICKET and its cancelled
                        ' article name, meaning that sale was already cancelled.
                        If DataGridViewVENTAS.Item("TICKET", DataGridViewVENTAS.CurrentRow.Index).Value = DataGridViewVENTAS.Item("TICKET", i).Value Then
                            'buscar si hay otro ticket igual al que tenemos seleccionado.. si es MES debajo tambien tendra que ser MES..
                            If DataGridViewVENTAS.Item("ARTICULO", DataGridViewVENTAS.CurrentRow.Index).Value = "Semana" Then
                                If DataGridViewVENTAS.Item("ARTICULO", i).Value = "Semana Cancelado" Then
                                    permitido1 = False 'SI HAY MAS DE 1 VENTA "SEMANA", SOLO SE PERMITE CANCELAR LA ÚLTIMA.. LO DEMAS HAY QUE HACER UNA POR UNA..
                                    Exit For
                                End If
                            End If
                            If DataGridViewVENTAS.Item("ARTICULO", DataGridViewVENTAS.CurrentRow.Index).Value = "Mes" Then
                                If DataGridViewVENTAS.Item("ARTICULO", i).Value = "Mes Cancelado" Then
                                    permitido1 = False 'SI HAY MAS DE 1 VENTA "MES", SOLO SE PERMITE CANCELAR LA ÚLTIMA.. LO DEMAS HAY QUE HACER UNA POR UNA..
                                    Exit For
                                End If
                            End If
                        End If
                    Next
                End If
            End If
            ' FIN DE COMPROVACION DE SI ESTA CANCELADO.-------------------------------------------------------------------------------
            ' VERIFICAMOS QUE SEA LA ÚLTIMA VENTA DEL SOCIO PARA ANULARLA.--------------------------------------------------------------
            ' se comprueba, de que el ticket seleccionado sea el ultimo.
            'busca el ultimo TICKET del socio
            Dim ultimo_ticket As Integer = 0
            ' Only the highest TICKET among the loaded sales not yet cancelled can be cancelled. With tickets 120, 95
            ' and 80, only 120 enables the button.
            For contador_i As Integer = 0 To (DataGridViewVENTAS.Rows.Count - 1)
                If Len(DataGridViewVENTAS.Item("ARTICULO", contador_i).Value) < 10 AndAlso Not ticket_cancelado(Val(DataGridViewVENTAS.Item("TICKET", contador_i).Value)) AndAlso Val(DataGridViewVENTAS.Item("TICKET", contador_i).Value) > ultimo_ticket Then
                    ultimo_ticket = CInt(Val(DataGridViewVENTAS.Item("TICKET", contador_i).Value))
                End If
            Next

            'Busca la ultima fecha o seá mira si el TICKET seleccionado es el último en caso de que tenga..
            If Val(DataGridViewVENTAS.Item("TICKET", DataGridViewVENTAS.CurrentRow.Index).Value) <> ultimo_ticket Then
                'NO es el ultimo TICKET, solo se permite ir cancelando la última venta del socio..
                permitido1 = False
            End If
        End If

        ' The button colour shows whether cancelling is allowed: white when it is, light steel
        ' blue when it is not.
        ButtonELIMINAR.Enabled = permitido1
        If permitido1 Then ButtonELIMINAR.BackColor = Color.White
        If permitido1 = False Then ButtonELIMINAR.BackColor = Color.LightSteelBlue

        ButtonELIMINAR.Refresh()

    End Sub

    Private Function ticket_cancelado(ByVal ticket As Double) As Boolean
        For j As Integer = 0 To (DataGridViewVENTAS.Rows.Count - 1)
            If Val(DataGridViewVENTAS.Item("TICKET", j).Value) = ticket AndAlso Len(DataGridViewVENTAS.Item("ARTICULO", j).Value) >= 10 Then Return True
        Next
        Return False
    End Function

    Private Sub ButtonELIMINAR_Click(sender As System.Object, e As System.EventArgs) Handles ButtonELIMINAR.Click

        Dim FECHA1 As Date = #1/28/2016#
        Dim semana_mes As String = ""
        FECHA1 = Now.ToString("dd/MM/yyyy 00:00:01")
        Dim ndias As Integer = 0

        'SEGUN SEA VENTA "SEMANA" O VENTA "MES" SE CALCULAN LOS DIAS QUE QUEDAN PARA CALCULAR CADUCIDAD
        If DataGridViewVENTAS.Item("ARTICULO", DataGridViewVENTAS.CurrentRow.Index).Value = "Semana" Then
            ' A "Semana" sale of PZ 2 gives 14 days. Any other article uses PZ as a count of
            ' months.
            ndias = CInt(Val(DataGridViewVENTAS.Item("PZ", DataGridViewVENTAS.CurrentRow.Index).Value) * 7)
            semana_mes = "S"
        Else
            ndias = CInt(Val(DataGridViewVENTAS.Item("PZ", DataGridViewVENTAS.CurrentRow.Index).Value))
            semana_mes = "M"
        End If
        ' Negative so DateAdd subtracts. With an expiry of 15/03 and a "Semana" PZ of 2, the new
        ' expiry is 01/03. With a "Mes" PZ of 1, it is 15/02.
        ndias = ndias * -1 'los pasa a negativo

        Dim FECHAVENCIMIENTO As Date = #1/28/2016#
        ' The member's current expiry is moved back, not today's date.
        FECHAVENCIMIENTO = LabelFECHA.Text ' usa la fecha actual del socio.. no la de hoy..
        If semana_mes = "S" Then ' in function from one day to add or subtract (d,y,q,m,w,h,n,s)
            FECHA1 = DateAdd(DateInterval.Day, ndias, FECHAVENCIMIENTO)
        Else
            FECHA1 = DateAdd(DateInterval.Month, ndias, FECHAVENCIMIENTO)
        End If

        'ACTUALIZO EN LA BASE DE DATOS PRINCIPAL Y EN LA DE LAS VENTAS.
        Dim Num_cliente As Integer = CInt(Val(Label7.Text))

        Try
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
   "Data Source=" & "C:\VELNOTOR\GYM\DATA\DATA1.mdb" & ";" & _
   "Jet OLEDB:Database " & "Password='" & "<DATA1_PASSWORD>" & "'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical)
        End Try

        conexion.Open()
        Try
            ' OLE DB binds "?" placeholders by position, so the AddWithValue calls must stay in
            ' the same order as the placeholders.
            Dim cmd As OleDbCommand = _
            New OleDbCommand("update CLIENTES set vig_cliente = ?, responsable = ? where id = ?", conexion)
            cmd.Parameters.AddWithValue("@vig_cliente", FECHA1.ToString("dd/MM/yyyy"))
            cmd.Parameters.AddWithValue("@responsable", LabelRESPONSABLE.Text)
            cmd.Parameters.AddWithValue("@id", CStr(Num_cliente))
            ' This is only a text copy of the update, shown in the hidden TextBox1. It is not
            ' executed.
            TextBox1.Text = "update CLIENTES set vig_cliente = '" & FECHA1.ToString("MM/dd/yyyy") & "', responsable = '" & LabelRESPONSABLE.Text & "' where id = '" & Num_cliente & "'"
            ' The main form is told to refresh only when a client row was actually updated.
            If cmd.ExecuteNonQuery > 0 Then
                Application.DoEvents()
                System.Threading.Thread.Sleep(1500)
                Application.DoEvents()
                conexion.Close()
                '   pregunto si esta en la puerta para actualizar la fecha, para que el valor del label vaya actualizado
                Form_PRINCIPAL.TextBox4.Text = "" 'simula pulsar el bi
            End If
        Catch ex As Exception
            MsgBox("Error: " & ex.Message.ToString & "NO SE ALMACENÓ LA FECHA DE VENCIMIENTO", MsgBoxStyle.Critical, "VELNOTOR // ERROR GRAVE")
        End Try
        conexion.Close()

        'ACTUALIZO EN LA BASE DE DATOS DE VENTAS.------------------------------------------------------------------------------

        Try
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
              "Data Source=" & "C:\VELNOTOR\GYM\DATA\DBVE.mdb" & ";" & _
              "Jet OLEDB:Database " & "Password='" & "<DBVE_PASSWORD>" & "'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "ERROR EN CONEXION")
        End Try

        conexion.Open()
        Try
            Dim cmd3 As New OleDbCommand
            Dim da As New OleDbDataAdapter(cmd3)

            Dim FECHA2 As Date
            FECHA2 = Now.ToString("dd/MM/yyyy 00:00:01")
            Dim HORA As String = TimeOfDay ' recojo la hora
            Dim DESCUENTO As Integer = DataGridViewVENTAS.Item("DESCUENTO", DataGridViewVENTAS.CurrentRow.Index).Value
            ' A discount of 5 becomes -5. Zero or negative values are left as they are.
            If DESCUENTO > 0 Then DESCUENTO = DESCUENTO * -1
            ' la FECHA original de la venta para poder cancelarla,,,
            Dim FECHA3 As Date = #1/28/2016#
            FECHA3 = Label_f_orig_venta.Text
            ' The cancel row is dated today. The original sale date read above is replaced.
            FECHA3 = Now.ToShortDateString() ' la cancelo hoy.
            cmd3 = New OleDbCommand("insert into VENTAS (nombre, NUM_CLIENTE, cuenta, fecha, articulo, pz, precio_unit, descuento, total, responsable, ticket, hora, IDV) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", conexion)
            cmd3.Parameters.AddWithValue("@nombre", DataGridViewVENTAS.Item("NOMBRE", DataGridViewVENTAS.CurrentRow.Index).Value)
            cmd3.Parameters.AddWithValue("@num_cliente", DataGridViewVENTAS.Item("NUM_CLIENTE", DataGridViewVENTAS.CurrentRow.Index).Value)
            cmd3.Parameters.AddWithValue("@cuenta", DataGridViewVENTAS.Item("CUENTA", DataGridViewVENTAS.CurrentRow.Index).Value)
            cmd3.Parameters.AddWithValue("@fecha", FECHA3.ToString("dd/MM/yyyy"))
            ' The appended suffix gives "Mes Cancelado" or "Semana Cancelado". These are the only
            ' cancelled names the load filter accepts and the length check in SelectionChanged
            ' catches.
            cmd3.Parameters.AddWithValue("@articulo", DataGridViewVENTAS.Item("ARTICULO", DataGridViewVENTAS.CurrentRow.Index).Value & " Cancelado")
            ' PZ stays positive while the unit price and total are negated. For example, a total
            ' of 30 is stored as -30.
            cmd3.Parameters.AddWithValue("@pz", DataGridViewVENTAS.Item("PZ", DataGridViewVENTAS.CurrentRow.Index).Value)
            cmd3.Parameters.AddWithValue("@precio_unit", Val(DataGridViewVENTAS.Item("PRECIO_UNIT", DataGridViewVENTAS.CurrentRow.Index).Value) * -1)
            cmd3.Parameters.AddWithValue("@descuento", DESCUENTO.ToString)
            cmd3.Parameters.AddWithValue("@total", Val(DataGridViewVENTAS.Item("TOTAL", DataGridViewVENTAS.CurrentRow.Index).Value) * -1)
            cmd3.Parameters.AddWithValue("@responsable", LabelRESPONSABLE.Text)
            ' The cancel row keeps the sale's TICKET, so the selection check can pair a sale with
            ' its cancel row and block a second cancel.
            cmd3.Parameters.AddWithValue("@ticket", DataGridViewVENTAS.Item("TICKET", DataGridViewVENTAS.CurrentRow.Index).Value)
            cmd3.Parameters.AddWithValue("@hora", HORA)
            cmd3.Parameters.AddWithValue("@idv", DataGridViewVENTAS.Item("IDV", DataGridViewVENTAS.CurrentRow.Index).Value)
            cmd3.ExecuteNonQuery()

            ' This is a text copy of the insert, shown in the hidden TextBox2. It is not executed.
            TextBox2.Text = "insert into VENTAS (nombre, NUM_CLIENTE, cuenta, fecha, articulo, pz, precio_unit, descuento, total, responsable, ticket, hora, IDV) values ('" & _
                                    DataGridViewVENTAS.Item("NOMBRE", DataGridViewVENTAS.CurrentRow.Index).Value & _
                                    "','" & DataGridViewVENTAS.Item("NUM_CLIENTE", DataGridViewVENTAS.CurrentRow.Index).Value & _
                                    "','" & DataGridViewVENTAS.Item("CUENTA", DataGridViewVENTAS.CurrentRow.Index).Value & _
                                    "','" & FECHA3.ToString("MM/dd/yyyy") & _
                                    "','" & DataGridViewVENTAS.Item("ARTICULO", DataGridViewVENTAS.CurrentRow.Index).Value & " Cancelado" & _
                                    "','" & DataGridViewVENTAS.Item("PZ", DataGridViewVENTAS.CurrentRow.Index).Value & _
                                    "','" & Val(DataGridViewVENTAS.Item("PRECIO_UNIT", DataGridViewVENTAS.CurrentRow.Index).Value) * -1 & _
                                    "','" & DESCUENTO.ToString & "','" & Val(DataGridViewVENTAS.Item("TOTAL", DataGridViewVENTAS.CurrentRow.Index).Value) * -1 & _
                                    "','" & LabelRESPONSABLE.Text & "','" & DataGridViewVENTAS.Item("TICKET", DataGridViewVENTAS.CurrentRow.Index).Value & _
                                    "','" & HORA & "','" & DataGridViewVENTAS.Item("IDV", DataGridViewVENTAS.CurrentRow.Index).Value & "')"

            conexion.Close()
        Catch ex As Exception
            conexion.Close()
            MsgBox("Error: " & ex.Message.ToString & " NO SE REGISTRÓ LA CANCELACIÓN", MsgBoxStyle.Critical, "VELNOTOR // ERROR GRAVE")
            ' Se devuelve la fecha de vencimiento anterior para que ambas bases coincidan.
            Try
                conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
       "Data Source=" & "C:\VELNOTOR\GYM\DATA\DATA1.mdb" & ";" & _
       "Jet OLEDB:Database " & "Password='" & "<DATA1_PASSWORD>" & "'"
                conexion.Open()
                Dim cmdR As New OleDbCommand("update CLIENTES set vig_cliente = ? where id = ?", conexion)
                cmdR.Parameters.AddWithValue("@vig_cliente", FECHAVENCIMIENTO.ToString("dd/MM/yyyy"))
                cmdR.Parameters.AddWithValue("@id", CStr(Num_cliente))
                cmdR.ExecuteNonQuery()
                Form_PRINCIPAL.TextBox4.Text = ""
            Catch ex2 As Exception
                MsgBox("Error: " & ex2.Message.ToString & "NO SE ALMACENÓ LA FECHA DE VENCIMIENTO", MsgBoxStyle.Critical, "VELNOTOR // ERROR GRAVE")
            End Try
            conexion.Close()
            Exit Sub
        End Try

        MsgBox("Venta Cancelada", MsgBoxStyle.Information, "SST")
        Close()
    End Sub
    Private Sub VENTAS_x_SOCIO_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Escape closes the form, because KeyPreview is on.
        If e.KeyValue = Keys.Escape Then
            Close()
        End If
    End Sub

    Private Sub VENTAS_x_SOCIO_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

    End Sub
End Class
