' Pushes gym clients' expiry dates in an Access database forward by the days each client had left
' at a chosen date. Button1 runs PROCESAR, which reads CLIENTES into DataGridView1, counts each
' client's remaining days, builds the new dates in DataGridView2 and merges both into the
' DataVISUAL preview. Button2 asks for confirmation and writes the preview's new dates back
' through guardar_cambios. Changing either date picker clears the preview and disables Button2, so
' Button1 must run again before saving. After a save, the form locks its buttons and pickers.
Imports System.SystemException
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Security.Cryptography

Public Class co19

    ''' <summary>
    ''' Connection used only by PROCESAR to read clients; guardar_cambios writes through the
    ''' separate conexion field.
    ''' </summary>
    Private conexionCC As New OleDbConnection()
    Public adaptadorCC As OleDbDataAdapter
    Public buscarCC As String
    ''' <summary>
    ''' Holds the rows from the last PROCESAR run and is bound to DataGridView1.
    ''' </summary>
    Public tablaCC As DataTable
    Dim conexion As New OleDbConnection()

    Private Sub co19_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub

    ''' <summary>
    ''' Warns on every load that the form should be used on the day activities resume and that the
    ''' date changes it writes cannot be undone.
    ''' </summary>
    Private Sub co19_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgBox("IMPORTANTE !!" & Chr(13) & "**PREFERENTE USAR EL DIA QUE SE REANUDEN" & Chr(13) & "    ACTIVIDADES EN SU CENTRO DE ENTRENAMIENTO**", MsgBoxStyle.Information, "MILETOR")
        MsgBox("-Recorre las fechas de vencimiento de forma automática-", MsgBoxStyle.Information, "MILETOR")
        MsgBox("-Los cambios realizados no pueden ser restablecidos-", MsgBoxStyle.Information, "MILETOR")
    End Sub
    Private Sub PROCESAR()
        Me.DataGridView1.DataSource = Nothing
        Try
            conexionCC.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='DB_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "MILETOR-SYSTEMS // ERROR CRITICO")
        End Try
        conexionCC.Open()

        Try ' le incrementa un día a la fecha inicial seleccionada
            Dim sFechaINI As Date = #1/28/2016#
            ' LabelINI shows the day after the picked date; the round trip through dd/MM/yyyy text
            ' and CDate drops the time of day, and CDate parses using the current culture.
            sFechaINI = DateTimePicker1.Value.AddDays(1)
            Dim sFech1 As Date = CDate(sFechaINI.ToString("dd/MM/yyyy"))
            LabelINI.Text = sFech1

            ' DEFINE COMO FECHA FINAL LA FECHA ACTUAL
            Dim sFechaFIN As Date = CDate(Now().ToString("dd/MM/yyyy"))
            sFechaFIN = #1/28/2096#
            LabelFIN.Text = sFechaFIN
            buscarCC = "select id, nom_cliente, vig_cliente from CLIENTES where Id<>'1000'"
            Me.adaptadorCC = New OleDbDataAdapter(buscarCC, conexionCC)
            Me.tablaCC = New DataTable
            Me.adaptadorCC.Fill(tablaCC)
            ' The extra column becomes index 3, after id, nom_cliente and vig_cliente, which is
            ' where the day counts below are written.
            tablaCC.Columns.Add("Días")
            Me.DataGridView1.DataSource = tablaCC


        Catch ex As Exception
            MsgBox(ex.Message & "ERROR 1", MsgBoxStyle.Critical, "MILETOR-SYSTEMS")
        End Try
        conexionCC.Close()

        ' Both grids are cleared so their row indexes line up again with DataGridView1's new rows.
        If DataGridView2.Rows.Count > 0 Then DataGridView2.Rows.Clear()
        If DataVISUAL.Rows.Count > 0 Then DataVISUAL.Rows.Clear()
        If DataGridView1.Rows.Count > 0 Then

            ' Widths are set by position, so they rely on the SELECT column order and the added
            ' Días column.
            DataGridView1.Columns(0).Width = 45
            DataGridView1.Columns(1).Width = 95
            DataGridView1.Columns(2).Width = 80
            DataGridView1.Columns(3).Width = 45

            ' UTILIZA LA FUNCION DATEDIFF PARA DEFINIR EL NUMERO DE DIAS QUE ESTUVIERON CERRADAS LAS INSTALACIONES
            Dim fila6 As Integer
            For fila4 As Integer = 0 To DataGridView1.Rows.Count - 1
                Dim fecha_DIFF As Date = #1/28/2016#
                ' The picked day carries the picker's time of day, which DateDiff would count as a lost day.
                fecha_DIFF = DateTimePicker1.Value.Date
                ' Counting starts from the day before the picked date. Example: picked 10 March,
                ' so the count starts on 9 March; a client expiring 20 March gets 11 days.
                fecha_DIFF = fecha_DIFF.AddDays(-1)

                Dim f33 As String = fecha_DIFF.ToString("MM/dd/yyyy")
                Dim f44 = DataGridView1.Item(2, fila4).Value
                Dim diaS = DateDiff("D", fecha_DIFF, f44, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
                DataGridView1.Item(3, fila4).Value = diaS
            Next
            ' AGREGA LA FECHA TOMANDO COMO REFERENCIA LA SUMA DE DIAS DESDE LA FECHA SELECCIONADA EN EL DATEPICKER1
            For fila5 As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView2.Rows.Add()
                ' Every DataGridView1 row gets a DataGridView2 row so the indexes stay paired.
                ' Rows with zero or negative days are left empty, because those clients had no
                ' time left to carry over.
                If DataGridView1.Item(3, fila5).Value > 0 Then ' VALIDA SI ES MAYOR A CERO (SE HA PASADO LA FECHA)
                    DataGridView2.Item(0, fila5).Value = DataGridView1.Item(0, fila5).Value ' LLENA DE REFERENCIA DEL SOCIO


                    Dim NEW_fechaVIGENCIA_DIFFBASE As Date = #1/28/2016#
                    NEW_fechaVIGENCIA_DIFFBASE = DateTimePicker2.Value
                    ' The new expiry date is the second picker's date plus the remaining days. In
                    ' the example, 1 April plus 11 days gives 12 April, keeping the picker's time
                    ' of day.
                    NEW_fechaVIGENCIA_DIFFBASE = NEW_fechaVIGENCIA_DIFFBASE.AddDays(Val(DataGridView1.Item(3, fila5).Value))

                    DataGridView2.Item(1, fila5).Value = NEW_fechaVIGENCIA_DIFFBASE.ToString("dd/MM/yyyy")

                    Dim fechI2 = DateTimePicker2.Value()

                    ' Recounts the days between the second picker and the new date. The new date
                    ' is that picker plus the stored count, so this normally matches DIAS1a and
                    ' serves as a cross-check.
                    DataGridView2.Item(2, fila5).Value = DateDiff("D", fechI2, NEW_fechaVIGENCIA_DIFFBASE, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)

                End If
            Next
            ' UNE LAS FILAS DE DataGridView1 Y DataGridView2
            fila6 = -1
            For fila2 As Integer = 0 To DataGridView1.Rows.Count - 1

                ' Skips the rows left empty above, so DataVISUAL lists only clients whose dates
                ' will move. fila6 tracks the next DataVISUAL row index separately from fila2.
                If DataGridView2.Item(0, fila2).Value <> "" Then ' RESPECTA LAS FILAS QUE SI SE ENCUENTRAN VACIAS

                    DataVISUAL.Rows.Add()
                    fila6 = fila6 + 1

                    DataVISUAL.Item(0, fila6).Value = DataGridView2.Item(0, fila2).Value ' SOCIO
                    DataVISUAL.Item("SOCIONOM", fila6).Value = DataGridView1.Item(1, fila2).Value ' NOMBRE

                    Dim f00 = DataGridView1.Item(2, fila2).Value ' FECHA1 valor real

                    ' Converts the stored expiry value for display. The raw value is not kept in
                    ' the preview.
                    Dim fechaReadable As DateTime = CDate(f00)
                    DataVISUAL.Item("FECHA1a", fila6).Value = fechaReadable.ToShortDateString ' FECHA1 Readable
                    DataVISUAL.Item("DIAS1a", fila6).Value = DataGridView1.Item(3, fila2).Value 'Dias1

                    DataVISUAL.Item("FECHA2a", fila6).Value = DataGridView2.Item(1, fila2).Value

                    DataVISUAL.Item("DIAS2a", fila6).Value = DataGridView2.Item(2, fila2).Value 'Dias2

                End If

            Next

            For fila3 As Integer = 0 To DataVISUAL.Rows.Count - 1
                ' Marks with ** the rows where both day counts agree.
                If DataVISUAL.Item("DIAS1a", fila3).Value = DataVISUAL.Item("DIAS2a", fila3).Value Then
                    DataVISUAL.Item("VERIFICADO", fila3).Value = "**"
                    DataVISUAL.Refresh()
                End If
            Next

        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.WaitCursor                                          'CURSOR WAIT

        Me.DataVISUAL.Columns("FECHA1a").Visible = True
        Me.DataVISUAL.Columns("DIAS1a").Visible = True

        PROCESAR()

        ' Saving stays disabled unless the preview has at least one row.
        If DataVISUAL.Rows.Count > 0 Then Button2.Enabled = True Else Button2.Enabled = False

        Me.Cursor = Cursors.Default                                             'CURSOR DEFAULT
    End Sub

    ' *********************SUBRUTINA
    '          PARA ALMACENAR LAS FECHAS DE VENCIMIENTO EN LA BD
    ' **************************************************
    Private Sub guardar_cambios()

        Dim socio As Integer = 0

        Try
            ' Same database as PROCESAR, opened on its own connection for the updates.
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='DB_PASSWORD'"

        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical)
        End Try
        conexion.Open()
        '***************************************************
        '                  *************************
        '                  *** S Q L  U P D A T E ***
        '                  *************************
        Try
            For fila As Integer = 0 To DataVISUAL.Rows.Count - 1

                ' Val turns a blank or non-numeric SOCIO cell into 0.
                socio = CInt(Val(DataVISUAL.Item("SOCIO", fila).Value)) 'identificar al socio
                Dim fech2 As String = CStr(DataVISUAL.Item("FECHA2a", fila).Value) 'capturar fecha a almacenar
                ' OleDb binds ? placeholders by position, not by name, so the three AddWithValue
                ' calls must stay in this order.
                Dim n As New OleDbCommand("update CLIENTES set vig_cliente = ?, responsable = ? where id = ?", conexion)
                n.Parameters.AddWithValue("@vig_cliente", fech2)
                ' The responsible user comes from a label on Form_ADMIN, so that form's label must
                ' already hold a value.
                n.Parameters.AddWithValue("@responsable", Form_ADMIN.Label68.Text)
                ' The id is sent as text, as in the Id<>'1000' filter in PROCESAR.
                n.Parameters.AddWithValue("@id", CStr(socio))

                '*** S E   A C T U A L I Z A N   D A T O S
                If n.ExecuteNonQuery > 0 Then

                    System.Threading.Thread.Sleep(100)
                    ' OK marks rows where the update reached at least one client. EE marks rows
                    ' whose id matched no row.
                    DataVISUAL.Item("VERIFICADO", fila).Value = "OK"
                    DataVISUAL.Refresh()
                Else
                    DataVISUAL.Item("VERIFICADO", fila).Value = "EE"
                    DataVISUAL.Refresh()
                End If
            Next
            DataVISUAL.Refresh()
            '***************************************************
            conexion.Close()        'cierra la conexion a la BD

            ' Locks the form after saving. Running it again would shift the already-moved dates a
            ' second time.
            Button1.Enabled = False
            Button2.Enabled = False
            DateTimePicker1.Enabled = False
            DateTimePicker2.Enabled = False

            ' Hides the old date and day columns, leaving the new dates and the OK/EE marks
            ' visible.
            Me.DataVISUAL.Columns("FECHA1a").Visible = False
            Me.DataVISUAL.Columns("DIAS1a").Visible = False

            MsgBox("Los cambios fueron realizados.", MsgBoxStyle.Information, "MILETOR")

        Catch ex As Exception
            MsgBox("Error: " & ex.Message.ToString & "NO SE ALMACENÓ LA FECHA DE VENCIMIENTO", MsgBoxStyle.Critical, "MILETOR-SYSTEMS // ERROR EN FECHAS")
        End Try
        conexion.Close()        'cierra la conexion a la BD

    End Sub

    ''' <summary>
    ''' Any change to the reference date makes the preview stale, so it is cleared and saving is
    ''' disabled until Button1 runs again.
    ''' </summary>
    Private Sub DateTimePicker1_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker1.ValueChanged
        Button2.Enabled = False
        If DataVISUAL.Rows.Count > 0 Then DataVISUAL.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Same as the first picker: the new dates depend on this value, so the stale preview is
    ''' discarded.
    ''' </summary>
    Private Sub DateTimePicker2_ValueChanged(sender As Object, e As EventArgs) Handles DateTimePicker2.ValueChanged
        Button2.Enabled = False
        If DataVISUAL.Rows.Count > 0 Then DataVISUAL.Rows.Clear()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Only a Yes answer saves. Any other answer just restores the cursor.
        If MsgBox("¿Desea actualizar las fechas de vencimiento en la base de datos?", MsgBoxStyle.YesNo, "MILETOR-SYSTEMS") = vbYes Then

            Me.Cursor = Cursors.WaitCursor
            guardar_cambios()
            TextBox1.Multiline = False
            TextBox1.Text = "Los cambios fueron realizados, ya puede cerrar esta ventana."
            Me.Cursor = Cursors.Default
        Else
            Me.Cursor = Cursors.Default
        End If

    End Sub
End Class
