' Shows, for one day, the visits stored in VISITAS and the expired-visit records in
' VENCIDOS_VISITA of the DBVI database, each in its own grid. The day is today, or today plus an
' offset that only an administrator can set. Selecting a row copies its key into Label4 or Label5.
' Their TextChanged handlers then load the client's photo and, for the expired grid, read
' vig_cliente and Cor_cliente from CLIENTES in DATA1 to decide the status and whether email is
' allowed. The grids feed a text listing in ListBox_IMPRIMIR, which ButtonIMP prints and Button3
' previews through PrintPage using shared line counters. Load switches the Windows default printer
' and FormClosed puts the previous one back.
Imports System.Globalization
Imports System.Data.OleDb
Imports System.IO
Partial Public Class Form_CONSULTA
    Dim verificar_Dato As Boolean = False

    ''' <summary>
    ''' Used only by the calendar menu handler, against DBVE, to read a client's last payment date.
    ''' </summary>
    Dim conexion As New OleDbConnection
    ''' <summary>
    ''' Connection to DATA1 for the CLIENTES lookups in Load, crearLISTBOX_para_imprimir and
    ''' Label4_TextChanged. Each caller sets its connection string and must close it again, because
    ''' the next caller reopens the same object.
    ''' </summary>
    Dim conexionR As New OleDbConnection
    ''' <summary>
    ''' Each CLIENTES lookup replaces adaptador and tabla. DataGridView3 is bound to the latest
    ''' tabla, and its row 0 is read right after the fill.
    ''' </summary>
    Public adaptador As OleDbDataAdapter
    Public tabla As DataTable
    ''' <summary>
    ''' Two separate DBVI connections, one for each grid query.
    ''' </summary>
    Dim conexionCONSULTA As New OleDbConnection
    Dim conexionCONSULTA2 As New OleDbConnection
    ''' <summary>
    ''' Opened first against DBVI and then against DATA1 in the calendar handler. Its connection
    ''' string can only be changed while it is closed.
    ''' </summary>
    Dim conexionCONSULTA2R As New OleDbConnection
    ''' <summary>
    ''' NumericUpDown1_ValueChanged fills these fields. Load declares locals with the same names, so
    ''' after Load these fields are still unset.
    ''' </summary>
    Dim tablaCONSULTA, tablaCONSULTA2 As DataTable
    Dim fecha_1 As Date

    ''' <summary>
    ''' While this is False, both SelectionChanged handlers stop copying keys into Label4 and
    ''' Label5. Rebinding and sorting the grids then does not trigger a photo load and client lookup
    ''' for every selection change. Activated, CellContentClick and the end of a day reload set it
    ''' back to True.
    ''' </summary>
    Dim activado As Boolean = True 'activa o desactiva cuando elegimos un registro
    Dim primera As Boolean
    ''' <summary>
    ''' The Cor_cliente value of the last client looked up. If it is longer than 7 characters,
    ''' Button2 is enabled for a client who is still expired.
    ''' </summary>
    Dim correo1 As String = ""

    ''' <summary>
    ''' RENGLON_DEL_DATO is the index of the next ListBox_IMPRIMIR line to draw and keeps its value
    ''' between PrintPage calls, so each page continues where the last one stopped. HASTA_OK bounds
    ''' the PrintPage loop, and RENGLON_DESDE records where a page ended. ButtonIMP and Button3
    ''' reset all three to 0 when they finish.
    ''' </summary>
    Dim RENGLON_DEL_DATO As Integer = 0
    Dim HASTA_OK As Integer = 0
    Dim RENGLON_DESDE As Integer = 0

    Public Function validarEmail(ByVal email As String) As Boolean

        Dim emailPattern As String = "\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"

        If System.Text.RegularExpressions.Regex.IsMatch(email, emailPattern) Then
            If System.Text.RegularExpressions.Regex.Replace(email, emailPattern, String.Empty).Length = 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Calls the ANSI entry point in winspool.drv. It changes the Windows default printer for the
    ''' user, not only for this form, and returns True on success.
    ''' </summary>
    Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean
    ''' <summary>
    ''' Filled on Load from cell (4,5) of Form_PRINCIPAL.DataGridView2 and handed back to
    ''' SetDefaultPrinter in FormClosed.
    ''' </summary>
    Public oldprinter As String = ""
    ''' <summary>
    ''' Row index of the last right-click on a cell of DataGridView1.
    ''' </summary>
    Dim renglon_ok As Integer = 0
    ''' <summary>
    ''' Runs once per opening. It swaps the printer, queries both grids for today, lays them out,
    ''' selects the first rows, checks the status of the first expired client, and builds the print
    ''' listing last, because the listing reads the finished grids and labels.
    ''' </summary>
    Private Sub Form_CONSULTA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MonthCalendarNEW.Visible = False
        MonthCalendarNEW.ActiveMonth.Month = DateAndTime.Now.Month


        ' Captured before the default printer is changed, so FormClosed can restore it.
        oldprinter = Form_PRINCIPAL.DataGridView2.Item(4, 5).Value.ToString
        Dim nombre As String = My.Settings.impresora_carta
        ' Makes the printer saved in settings the system default for this form's printing, then
        ' writes the same name back to settings.
        SetDefaultPrinter(nombre)
        My.Settings.impresora_carta = nombre

        ' The shown day is held as dd/MM/yyyy text, and each query turns it back into a Date with
        ' CDate.
        Me.TextBox1.Text = (DateTime.Now.Date).ToString("dd/MM/yyyy")   'HORAS
        primera = True
        ' Stays False through Load. Activated, which follows Load, sets it True.
        activado = False

        PictureBox1.Image = Form_PRINCIPAL.PictureBox5.Image

        'CHOX DE NO TENER CLIENTES AUN REGISTRADOS
        Timer1.Interval = 10
        ' Picture_TAPA is hidden while the queries run. Update forces an immediate repaint,
        ' because the UI thread is busy until the handler returns.
        Timer1.Enabled = True
        Picture_TAPA.Visible = False
        Picture_TAPA.Update()
        Picture_LOAD1.Update()

        Try   'METER A VARIABLE LA DIRECCION DE LA BASE DE DATOS VISITAS RAPIDAS
            ' Assigning the string does not open anything; Open is called outside the Try.
            conexionCONSULTA.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVI.mdb;Jet OLEDB:Database Password='<DBVI_PASSWORD>'"
            conexionCONSULTA2.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVI.mdb;Jet OLEDB:Database Password='<DBVI_PASSWORD>'"
        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        conexionCONSULTA.Open()

        ' This local hides the fecha_1 field for the rest of Load.
        Dim fecha_1 As Date = CDate(Me.TextBox1.Text)
        Try   ' BUSQUEDA CON LA ACTUAL --> FECHA 
            ' BETWEEN with the same day at both ends keeps only rows whose FECHA is that day. The
            ' value is written MM/dd/yyyy because Access # date literals are read month-first.
            Dim adapatadorCONSULTA As New OleDbDataAdapter("SELECT * FROM VISITAS WHERE FECHA BETWEEN #" & fecha_1.ToString("MM/dd/yyyy") & "# AND #" & fecha_1.ToString("MM/dd/yyyy") & "#", conexionCONSULTA)
            Dim tablaCONSULTA As New DataTable
            adapatadorCONSULTA.Fill(tablaCONSULTA)
            Me.DataGridView1.DataSource = tablaCONSULTA
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1000")
        End Try
        conexionCONSULTA.Close()

        conexionCONSULTA2.Open()
        Dim fecha_2 As Date = CDate(Me.TextBox1.Text)
        Try   ' BUSQUEDA CON LA ACTUAL --> FECHA 
            Dim adapatadorCONSULTA As New OleDbDataAdapter("SELECT * FROM VENCIDOS_VISITA WHERE FECHA BETWEEN #" & fecha_2.ToString("MM/dd/yyyy") & "# AND #" & fecha_2.ToString("MM/dd/yyyy") & "#", conexionCONSULTA2)
            Dim tablaCONSULTA2 As New DataTable
            adapatadorCONSULTA.Fill(tablaCONSULTA2)
            Me.DataGridView2.DataSource = tablaCONSULTA2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1000")
        End Try
        conexionCONSULTA2.Close()

        ' Both tables must have a column named ID, which is hidden from view.
        DataGridView1.Columns.Item("ID").Visible = False
        DataGridView2.Columns.Item("ID").Visible = False

        ' Fixed indexes: VISITAS must have at least 7 columns (index 6 gets a width) and
        ' VENCIDOS_VISITA at least 6.
        DataGridView1.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView2.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView1.Columns.Item(0).Width = 55
        DataGridView1.Columns.Item(1).Width = 80
        DataGridView1.Columns.Item(2).Width = 200
        DataGridView1.Columns.Item(6).Width = 30

        DataGridView2.Columns.Item(0).Width = 55
        DataGridView2.Columns.Item(1).Width = 80
        DataGridView2.Columns.Item(2).Width = 200

        'ORDENAR ASCENDENTE
        DataGridView1.Sort(DataGridView1.Columns.Item(5), System.ComponentModel.ListSortDirection.Ascending)
        DataGridView2.Sort(DataGridView2.Columns.Item(5), System.ComponentModel.ListSortDirection.Ascending)

        Label1.Text = "VIGENTES: " & DataGridView1.RowCount
        Label2.Text = "VENCIDOS que se registraron: " & DataGridView2.RowCount

        ' Printing and preview are enabled when either grid has at least one row.
        If DataGridView1.RowCount > 0 Or DataGridView2.RowCount > 0 Then
            ButtonIMP.Enabled = True
            Button3.Enabled = True
        Else
            ButtonIMP.Enabled = False
            Button3.Enabled = False
        End If

        If DataGridView2.RowCount > 0 Then   'vencidos
            DataGridView2.Rows(0).Selected = True
            ' Column 1 holds the client key. Assigning it to Label4 already raises
            ' Label4_TextChanged, which loads the photo and status.
            Label4.Text = DataGridView2.Item(1, 0).Value
        Else
            Label4.Text = ""
            correo1 = ""
        End If


        If DataGridView1.RowCount > 0 Then  'vigentes
            DataGridView1.Rows(0).Selected = True
            Label5.Text = DataGridView1.Item(1, 0).Value
        Else
            Label5.Text = ""
        End If

        ' Looks up the first expired client in CLIENTES by id, using the positional ? parameter,
        ' and sets the status labels from vig_cliente.
        If Label4.Text <> "" Then
            TextBox2.Text = ""
            Dim id0 As String = ""
            Try
                conexionR.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='<DATA1_PASSWORD>'"
            Catch ex As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionR.Open()
            Try
                id0 = "select id, vig_cliente, Cor_cliente from CLIENTES where id = ?"
                adaptador = New OleDbDataAdapter(id0, conexionR)
                adaptador.SelectCommand.Parameters.AddWithValue("?", Label4.Text)
                tabla = New DataTable
                adaptador.Fill(tabla)
                DataGridView3.DataSource = tabla
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR")
            End Try
            conexionR.Close()


            TextBox2.Text = ""
            ' Row 0 of DataGridView3 is the client found. Its columns follow the SELECT order: id,
            ' vig_cliente, Cor_cliente.
            TextBox2.Text = DataGridView3.Item(1, 0).Value

            ' Using >= means the vig_cliente day itself still counts as expired. A vig_cliente of
            ' yesterday or today gives red, and tomorrow gives green.
            If Date.Now.Date >= CDate(TextBox2.Text) Then
                Label7.BackColor = Color.Red
                Label7.ForeColor = Color.White
                Label7.Text = "SIGUE VENCIDO"
                Label8.Text = "ESTADO ACTUAL: Sigue Vencido."
            Else
                Label7.BackColor = Color.Green
                Label7.ForeColor = Color.White
                Label7.Text = "PAGADO: VIGENTE"
                Label8.Text = "ESTADO ACTUAL: El cliente ya realizó el pago."
            End If
            correo1 = DataGridView3.Item(2, 0).Value

            If Label7.Text = "SIGUE VENCIDO" Then
                If Len(correo1) > 7 Then

                    Button2.Enabled = True
                Else
                    Button2.Enabled = False
                End If
            Else
                Button2.Enabled = False
            End If

        End If

        Timer1.Interval = 10
        Timer1.Enabled = False
        ' Shows the cover again and stops the timer now that loading is done.
        Picture_TAPA.Visible = True
        Picture_TAPA.Update()
        Picture_LOAD1.Update()

        ' Built after the grids, labels and counts are final, because the listing copies them.
        crearLISTBOX_para_imprimir()
    End Sub
    ''' <summary>
    ''' Builds a listing about 35 characters wide, one item per printed line: title, date, the
    ''' current visits, a count, then the expired visits with a paid/unpaid mark, and a final count.
    ''' </summary>
    Private Sub crearLISTBOX_para_imprimir()
        ListBox_IMPRIMIR.Items.Clear()
        ' The title comes from the CENTRO_TEXTO setting after importa_descifrado, cut to 35
        ' characters.
        Dim TITULO As String = importa_descifrado(My.Settings.CENTRO_TEXTO.ToString)
        ListBox_IMPRIMIR.Items.Add(Mid(TITULO, 1, 35))
        ListBox_IMPRIMIR.Items.Add("fb.example/Gimnasio  " & DateAndTime.Now.ToShortDateString)
        ListBox_IMPRIMIR.Items.Add("  ")
        'vigentes
        If DataGridView1.Rows.Count > 0 Then
            ListBox_IMPRIMIR.Items.Add("VIGENTES" & "-Fecha:" & TextBox1.Text)
            ListBox_IMPRIMIR.Items.Add("___________________________________")
            For x = 0 To DataGridView1.Rows.Count - 1
                ' Each visit becomes CLAVE|HORA|first 15 characters of NOMBRE. The grids must have
                ' columns named CLAVE, HORA and NOMBRE.
                ListBox_IMPRIMIR.Items.Add(DataGridView1.Item("CLAVE", x).Value.ToString & "|" & DataGridView1.Item("HORA", x).Value.ToString & "|" & Mid(DataGridView1.Item("NOMBRE", x).Value.ToString, 1, 15))
            Next
        End If
        ' The count line is added even when there are no rows.
        ListBox_IMPRIMIR.Items.Add("*" & Label1.Text)
        ListBox_IMPRIMIR.Items.Add("  ")

        'vencidos
        If DataGridView2.Rows.Count > 0 Then
            ListBox_IMPRIMIR.Items.Add("VENCIDOS" & "-Fecha:" & TextBox1.Text)
            ListBox_IMPRIMIR.Items.Add("___________________________________")
            Try   'base de datos data1
                conexionR.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='<DATA1_PASSWORD>'"
                ' Opened once for the whole loop and closed after it, rather than once per client.
                conexionR.Open()
            Catch ex As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try

            For x = 0 To DataGridView2.Rows.Count - 1
                Dim id0 As String = ""
                ' Unbound before each lookup so that row 0 afterwards belongs to this row's
                ' client.
                DataGridView3.DataSource = Nothing
                Try 'meter todos los datos en la cuadricula DataGridView3
                    id0 = "select id, vig_cliente, Cor_cliente from CLIENTES where id = ?"
                    adaptador = New OleDbDataAdapter(id0, conexionR)
                    adaptador.SelectCommand.Parameters.AddWithValue("?", DataGridView2.Item(1, x).Value.ToString)
                    tabla = New DataTable
                    adaptador.Fill(tabla)
                    DataGridView3.DataSource = tabla
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR")
                End Try


                Dim FFecha As Date = DataGridView3.Item(1, 0).Value
                Dim PAGADO As String = ""
                ' Same rule as the on-screen status. ".x" means vig_cliente is on or before today,
                ' and ".✓" means it is later.
                If Date.Now.Date >= CDate(FFecha.ToShortDateString) Then
                    'SIGUE VENCIDO>
                    PAGADO = ".x"
                Else
                    'YA PASO Y PAGO
                    PAGADO = ".✓"
                End If
                Dim NOMBRE2 As String = ""
                NOMBRE2 = DataGridView2.Item("NOMBRE", x).Value.ToString

                ' The loop runs 14 times and adds one space per pass while the name is shorter
                ' than 13 characters, so any name reaches 13. "ANA" gains 10 spaces. Mid then cuts
                ' longer names to 13, so the mark lands in the same column on every line when
                ' printed in the monospaced font.
                For zz As Integer = 0 To 13
                    If Len(NOMBRE2) < 13 Then
                        NOMBRE2 = NOMBRE2 & " "
                    End If
                Next

                ListBox_IMPRIMIR.Items.Add(DataGridView2.Item("CLAVE", x).Value.ToString & "|" & DataGridView2.Item("HORA", x).Value.ToString & "|" & Mid(NOMBRE2, 1, 13) & PAGADO)
            Next x
            conexionR.Close()


        End If
        ListBox_IMPRIMIR.Items.Add("*" & Label2.Text)


    End Sub
    ''' <summary>
    ''' Asks for a login only while Label3 is empty. The user type is then read from
    ''' Form_PRINCIPAL.Label_TU, and only ADMINISTRADOR may change the day offset.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Label3.Text = "" Then
            ' Label3 on the login form is set to "1" before it is shown modally.
            Form_LOGIN.Label3.Text = "1"
            Form_LOGIN.ShowDialog()
            Label3.Text = Form_PRINCIPAL.Label_TU.Text
            Form_LOGIN.TextBox1.Text = ""
            If Label3.Text = "ADMINISTRADOR" Then
                NumericUpDown1.Enabled = True
            Else
                NumericUpDown1.Enabled = False
            End If
        End If

    End Sub
    ''' <summary>
    ''' Reloads both grids for today plus the NumericUpDown1 value in days; a value of 2 shows the
    ''' day after tomorrow. Unlike Load, it does not check the status itself or rebuild the listing,
    ''' because ButtonIMP and Button3 rebuild it before use.
    ''' </summary>
    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged

        ' The labels are cleared first so that assigning the key again below counts as a text
        ' change even when it is the same client. That makes the photo and status reload.
        Label5.Text = ""
        Label4.Text = ""
        Button2.Enabled = False
        'CHOX DE NO TENER CLIENTES AUN REGISTRADOS
        Timer1.Interval = 10
        Timer1.Enabled = True
        Picture_TAPA.Visible = False
        Picture_TAPA.Update()
        Picture_LOAD1.Update()


        TextBox1.Text = (DateTime.Now.Date.AddDays(NumericUpDown1.Value)).ToString("dd/MM/yyyy")
        ' Turned off while the grids are rebound and sorted, then turned back on at the end.
        activado = False


        Try   'METER A VARIABLE LA DIRECCION DE LA BASE DE DATOS VISITAS RAPIDAS
            conexionCONSULTA.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVI.mdb;Jet OLEDB:Database Password='<DBVI_PASSWORD>'"
        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        conexionCONSULTA.Open()
        ' Assigns the field here, unlike Load, which uses a local.
        fecha_1 = CDate(Me.TextBox1.Text)
        Try   'BUSQUEDA DE LA ACTUAL FECHA
            Dim adapatadorCONSULTA As New OleDbDataAdapter("SELECT * FROM VISITAS WHERE FECHA BETWEEN #" & fecha_1.ToString("MM/dd/yyyy") & "# AND #" & fecha_1.ToString("MM/dd/yyyy") & "#", conexionCONSULTA)
            tablaCONSULTA = New DataTable
            adapatadorCONSULTA.Fill(tablaCONSULTA)
            Me.DataGridView1.DataSource = tablaCONSULTA
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1000")
        End Try
        conexionCONSULTA.Close()

        conexionCONSULTA2.Open()
        fecha_1 = CDate(Me.TextBox1.Text)
        Try   'BUSQUEDA DE LA ACTUAL FECHA
            Dim adapatadorCONSULTA As New OleDbDataAdapter("SELECT * FROM VENCIDOS_VISITA WHERE FECHA BETWEEN #" & fecha_1.ToString("MM/dd/yyyy") & "# AND #" & fecha_1.ToString("MM/dd/yyyy") & "#", conexionCONSULTA2)
            tablaCONSULTA2 = New DataTable
            adapatadorCONSULTA.Fill(tablaCONSULTA2)
            Me.DataGridView2.DataSource = tablaCONSULTA2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1000")
        End Try
        conexionCONSULTA2.Close()

        DataGridView1.Columns.Item("ID").Visible = False
        DataGridView2.Columns.Item("ID").Visible = False

        DataGridView1.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView2.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView2.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        DataGridView1.Columns.Item(0).Width = 55
        DataGridView1.Columns.Item(1).Width = 80
        DataGridView1.Columns.Item(2).Width = 200
        DataGridView1.Columns.Item(6).Width = 30

        DataGridView2.Columns.Item(0).Width = 55
        DataGridView2.Columns.Item(1).Width = 80
        DataGridView2.Columns.Item(2).Width = 200

        'ORDENAR ASCENDENTE
        DataGridView1.Sort(DataGridView1.Columns.Item(5), System.ComponentModel.ListSortDirection.Ascending)
        DataGridView2.Sort(DataGridView2.Columns.Item(5), System.ComponentModel.ListSortDirection.Ascending)

        Label1.Text = "VIGENTES: " & DataGridView1.RowCount
        Label2.Text = "VENCIDOS que se registraron: " & DataGridView2.RowCount

        If DataGridView2.RowCount > 0 Then   'vencidos
            DataGridView2.Rows(0).Selected = True
        End If

        If DataGridView2.RowCount > 0 Then   'vencidos
            DataGridView2.Rows(0).Selected = True
            ' Raises Label4_TextChanged, which looks up the client's status and email.
            Label4.Text = DataGridView2.Item(1, 0).Value
        Else
            Label4.Text = ""
        End If


        If DataGridView1.RowCount > 0 Then  'vigentes
            DataGridView1.Rows(0).Selected = True
            Label5.Text = DataGridView1.Item(1, 0).Value
        Else
            Label5.Text = ""
        End If


        ' Selection tracking resumes only after the new data and the first-row selection are in
        ' place.
        activado = True
        Timer1.Enabled = False
        Picture_TAPA.Visible = True
        Picture_TAPA.Update()

        If DataGridView1.RowCount > 0 Or DataGridView2.RowCount > 0 Then
            ButtonIMP.Enabled = True
            Button3.Enabled = True
        Else
            ButtonIMP.Enabled = False
            Button3.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Clearing Label3 on Closing also runs this handler and disables the offset control.
    ''' </summary>
    Private Sub Label3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.TextChanged

        If Label3.Text = "ADMINISTRADOR" Then
            NumericUpDown1.Enabled = True
        Else
            NumericUpDown1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Resets the login, email and offset for the next opening. If the offset was not 0, setting
    ''' Value raises ValueChanged, which reloads today's data while the form closes.
    ''' </summary>
    Private Sub Form_CONSULTA_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        NumericUpDown1.Enabled = False
        Label3.Text = ""
        correo1 = ""
        NumericUpDown1.Value = 0
    End Sub
    ''' <summary>
    ''' A click on a cell's content turns selection tracking back on.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        activado = True
    End Sub
    ''' <summary>
    ''' When tracking is on, copies column 1 of the current row, the client key, into Label4, which
    ''' starts the lookup.
    ''' </summary>
    Private Sub DataGridView2_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView2.SelectionChanged
        If activado = True Then
            If DataGridView2.RowCount >= 0 Then  'vencidos
                If DataGridView2.CurrentCell.RowIndex >= 0 Then
                    Label4.Text = DataGridView2.Item(1, DataGridView2.CurrentCell.RowIndex).Value
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' After Load, tracking is turned on here. With exactly one expired row, selecting it again
    ''' would not raise SelectionChanged, so Label4 is emptied and refilled to force
    ''' Label4_TextChanged to run.
    ''' </summary>
    Private Sub Form_CONSULTA_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        activado = True
        Me.Cursor = Cursors.Default

        If DataGridView2.RowCount = 1 Then
            Label4.Text = ""
            Label4.Text = DataGridView2.Item(1, 0).Value.ToString
        End If

    End Sub
    ''' <summary>
    ''' Handles each change of the selected expired client. It shows the photo &lt;key&gt;.bmp from
    ''' the IMG folder, reads vig_cliente and Cor_cliente from CLIENTES, sets the status labels, and
    ''' prepares the email form.
    ''' </summary>
    Private Sub Label4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.TextChanged

        Timer1.Interval = 10
        Timer1.Enabled = True
        Picture_TAPA.Visible = False
        Picture_TAPA.Update()
        Picture_LOAD1.Update()

        If File.Exists("c:\velnotor\gym\IMG\" & Label4.Text & ".bmp") Then
            ' The bitmap is read through a read-only stream, which is closed in Finally whether or
            ' not loading succeeds.
            Dim fs As New FileStream("c:\velnotor\gym\IMG\" & Label4.Text & ".bmp", FileMode.Open, FileAccess.Read)
            Try
                PictureBox2.Image = System.Drawing.Image.FromStream(fs)
            Finally
                fs.Close()
            End Try
        Else
            PictureBox2.Image = Nothing
        End If

        ' Cleared first so that an empty key leaves no old status on screen.
        Label7.Text = ""
        Label8.Text = ""

        If Label4.Text <> "" Then
            TextBox2.Text = ""
            ' Label6 is visible only while the CLIENTES query runs. Update repaints it at once,
            ' because the query blocks the UI thread.
            Label6.Visible = True
            Label6.Update()


            Dim id0 As String = ""
            Try   'meter todos los datos en la cuadricula DataGridView3
                conexionR.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='<DATA1_PASSWORD>'"
            Catch ex As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionR.Open()
            Try
                id0 = "select id, vig_cliente, Cor_cliente from CLIENTES where id = ?"
                adaptador = New OleDbDataAdapter(id0, conexionR)
                adaptador.SelectCommand.Parameters.AddWithValue("?", Label4.Text)
                tabla = New DataTable
                adaptador.Fill(tabla)
                DataGridView3.DataSource = tabla
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR")
            End Try
            conexionR.Close()

            ' Column 1 is vig_cliente, going by the SELECT order id, vig_cliente, Cor_cliente.
            Dim FFecha As Date = DataGridView3.Item(1, 0).Value
            TextBox2.Text = FFecha.ToShortDateString
            Label6.Visible = False
            Label6.Update()

            If Date.Now.Date >= FFecha Then
                Label7.BackColor = Color.Red 'sigue
                Label7.ForeColor = Color.White 'sigue
                Label7.Text = "SIGUE VENCIDO" 'sigue
                Label8.Text = "ESTADO ACTUAL: Sigue Vencido."
            Else
                Label7.BackColor = Color.Green 'pagado
                Label7.ForeColor = Color.White
                Label7.Text = "PAGADO: VIGENTE" 'pagado
                Label8.Text = "ESTADO ACTUAL: El cliente ya realizó el pago."
            End If


            ' correo1 takes Cor_cliente, and correo99 takes the client id as text.
            correo1 = DataGridView3.Item(2, 0).Value
            Dim correo99 As String = DataGridView3.Item(0, 0).Value.ToString

            If Label7.Text = "SIGUE VENCIDO" Then
                If Len(correo1) > 7 Then
                    Button2.Enabled = True
                Else
                    Button2.Enabled = False
                End If
                ' The email form's fields are filled only for an expired client, before Button2
                ' opens it.
                ENVIAR_CORREO_VENCIDOS_PERSONALIZADO.TextBox_CORREO.Text = correo1
                ENVIAR_CORREO_VENCIDOS_PERSONALIZADO.TextBox_NUM_CLIENTE.Text = correo99
            Else
                Button2.Enabled = False
            End If

        Else
            ' An empty key means no expired client is selected, so the date and email button are
            ' cleared.
            TextBox2.Text = ""
            Button2.Enabled = False
        End If

        Timer1.Enabled = False
        Picture_TAPA.Visible = True
        Picture_TAPA.Update()
        Picture_LOAD1.Update()

    End Sub
    ''' <summary>
    ''' Hides the calendar, which belongs to a previously chosen client, before copying the new key
    ''' into Label5.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged

        MonthCalendarNEW.Visible = False

        If activado = True Then
            If DataGridView1.RowCount >= 0 Then
                If DataGridView1.CurrentCell.RowIndex >= 0 Then
                    Label5.Text = DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex).Value.ToString
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' For the current-visits grid, only the photo in PictureBox3 changes; no client status lookup
    ''' is made.
    ''' </summary>
    Private Sub Label5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label5.TextChanged
        Timer1.Interval = 10
        Timer1.Enabled = True
        Picture_TAPA.Visible = False
        Picture_TAPA.Update()
        Picture_LOAD1.Update()

        If File.Exists("c:\velnotor\gym\IMG\" & Label5.Text & ".bmp") Then
            Dim fs As New FileStream("c:\velnotor\gym\IMG\" & Label5.Text & ".bmp", FileMode.Open, FileAccess.Read)
            Try
                PictureBox3.Image = System.Drawing.Image.FromStream(fs)
            Finally
                fs.Close()
            End Try
        Else
            PictureBox3.Image = Nothing
        End If

        Timer1.Enabled = False
        Picture_TAPA.Visible = True
        Picture_TAPA.Update()
        Picture_LOAD1.Update()
    End Sub
    ''' <summary>
    ''' Clears the session labels on Form_PRINCIPAL, including Label_TU, which Button1 reads as the
    ''' user type, and restores the printer saved on Load.
    ''' </summary>
    Private Sub Form_CONSULTA_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Form_PRINCIPAL.Label_NU.Text = ""
        Form_PRINCIPAL.Label_CU.Text = ""
        Form_PRINCIPAL.Label_TU.Text = ""
        Form_PRINCIPAL.Label_PU.Text = ""

        SetDefaultPrinter(oldprinter)
    End Sub
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    ''' <summary>
    ''' While enabled, each tick keeps the cover hidden. Ticks are handled only when the message
    ''' loop runs, so they fire between handlers, not during their queries.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Picture_TAPA.Visible = False
        Picture_TAPA.Update()
        Picture_LOAD1.Update()

        'END PROCESO CONTROL DE PROGRESO
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub
    ''' <summary>
    ''' The email form opens modally with the email and client number that Label4_TextChanged put
    ''' into it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ENVIAR_CORREO_VENCIDOS_PERSONALIZADO.ShowDialog()
    End Sub

    Private Sub ButtonIMP_Click(sender As Object, e As EventArgs) Handles ButtonIMP.Click
        crearLISTBOX_para_imprimir()
        'CUANDO SE TIENE VISITAS INVITADOS (VENCIDOS REGISTRADOS)
        HASTA_OK = ListBox_IMPRIMIR.Items.Count + 2
        ListBox_IMPRIMIR.Items.Add("")
        ListBox_IMPRIMIR.Items.Add("")
        ' Landscape orientation is needed for the four-column layout that PrintPage draws.
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintPreviewDialog1.Document = PrintDocument1
        ' Mono's preview leaves its own controller on the document; a print needs the standard one.
        PrintDocument1.PrintController = New Printing.StandardPrintController()
        PrintDocument1.Print()
        RENGLON_DEL_DATO = 0
        HASTA_OK = 0
        RENGLON_DESDE = 0
    End Sub

    ''' <summary>
    ''' Lays the listing out in up to four columns per page. Column k starts at MarginBounds.Left -
    ''' 155 + 80 + 262k, and lines stack down from the top edge, starting two line heights in.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim Fuente As New Font("Consolas", 9, FontStyle.Regular)
        Dim VariableFuente As Single = Fuente.GetHeight(e.Graphics)
        Dim AltoTextoTitulo As Single = Fuente.GetHeight(e.Graphics)
        Dim xline As Single = e.MarginBounds.Left
        ' Lines per column. With a margin bottom of 750 and a line height of 15, 750 / 15 + 1 =
        ' 51, and REG_19 < 51 allows 51 lines per column.
        Dim LineasPg As Single = (e.MarginBounds.Bottom) / Fuente.GetHeight(e.Graphics) + 1
        Dim AncholineaPg As Single = (e.MarginBounds.Bottom)
        Dim TamañoTextoTitulo As Single = e.Graphics.MeasureString((ListBox_IMPRIMIR.Items.Item(0) & "aa"), Fuente).Width
        Dim vuelta As Integer = 0
        Dim X_CORR As Integer = 80
        Dim REG_19 As Integer = 0
        ' Each pass either draws one line or closes a column, so HASTA_OK limits the work per
        ' page. If the loop ends before a fourth column closes, HasMorePages keeps its default
        ' False and printing stops.
        For x = 0 To HASTA_OK

            AltoTextoTitulo = AltoTextoTitulo + VariableFuente
            ' A line is drawn only while the column has room and it is not the list's last item.
            If (REG_19 < LineasPg) And (RENGLON_DEL_DATO < ListBox_IMPRIMIR.Items.Count - 1) Then
                REG_19 = REG_19 + 1
                e.Graphics.DrawString(ListBox_IMPRIMIR.Items.Item(RENGLON_DEL_DATO), Fuente, Brushes.Black, xline - 155 + X_CORR, AltoTextoTitulo)
                RENGLON_DEL_DATO += 1
            Else
                ' A full column uses up one loop pass without drawing a line. After the fourth
                ' column the page ends, and another page is requested only while lines before
                ' the last one, which is never drawn, remain.
                REG_19 = 0
                vuelta = vuelta + 1
                AltoTextoTitulo = Fuente.GetHeight(e.Graphics)
                X_CORR = X_CORR + 262
                If vuelta = 4 Then
                    If RENGLON_DEL_DATO < HASTA_OK - 1 Then
                        e.HasMorePages = True
                        Exit For
                    Else
                        e.HasMorePages = False
                    End If

                End If
            End If
        Next
        ' Saves where this page stopped.
        RENGLON_DESDE = RENGLON_DEL_DATO
    End Sub

    ''' <summary>
    ''' Prepares the listing exactly as ButtonIMP does, then shows it in a maximized preview. The
    ''' preview calls PrintPage for every page, and the counters are reset when the dialog closes.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        crearLISTBOX_para_imprimir()
        'CUANDO SE TIENE VISITAS INVITADOS (VENCIDOS REGISTRADOS)
        HASTA_OK = ListBox_IMPRIMIR.Items.Count + 2
        ListBox_IMPRIMIR.Items.Add("")
        ListBox_IMPRIMIR.Items.Add("")
        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintPreviewDialog1.Icon = Me.Icon
        PrintPreviewDialog1.Document = PrintDocument1
        ' 1.0 shows the page at 100 percent.
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1.0
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.Activate()
        ' Hides the first item on the preview's toolbar, the print button, so printing goes
        ' through ButtonIMP. Under Mono the toolbar is control 0 of the dialog, a ToolBar.
        CType(PrintPreviewDialog1.Controls(0), ToolBar).Buttons(0).Visible = False
        PrintPreviewDialog1.ShowDialog()
        RENGLON_DEL_DATO = 0
        HASTA_OK = 0
        RENGLON_DESDE = 0
    End Sub


    ''' <summary>
    ''' Returns False when the dialog is cancelled and True otherwise. The printer chosen is the one
    ''' PrintDocument1 prints on.
    ''' </summary>
    Private Function seleccionarImpresora() As Boolean
        ' The dialog starts from a new PrinterSettings, which points at the current default
        ' printer. On OK, PrintDocument1 takes the chosen settings; on Cancel, it keeps its
        ' previous ones.
        Dim pn As New PrintDialog()
        Dim pgSets As New System.Drawing.Printing.PrinterSettings()

        If pgSets Is Nothing Then
            pgSets = New System.Drawing.Printing.PrinterSettings()
        End If

        With pn
            .AllowPrintToFile = False
            .AllowSelection = False
            .AllowSomePages = False
            .PrintToFile = False
            .ShowHelp = False
            .ShowNetwork = True
            .PrinterSettings = pgSets
            If .ShowDialog = DialogResult.OK Then
                pgSets = .PrinterSettings
                PrintDocument1.PrinterSettings = pgSets
            Else
                Return False
            End If
        End With
        pn = Nothing
        Return True
    End Function

    ''' <summary>
    ''' The result is not checked, so Cancel simply leaves the previous printer in place.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        seleccionarImpresora()

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click

    End Sub

    ''' <summary>
    ''' Opens REPORTE_TEMP_IMP modally.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        REPORTE_TEMP_IMP.ShowDialog()
    End Sub

    ''' <summary>
    ''' On a right-click on a cell, makes that cell current and records its row. It attaches
    ''' Menu_VER_VISITAS unless column 1 of that row holds "1000", then updates Label5. Clearing
    ''' ContextMenuStrip first means right-clicks outside cells show no menu.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(sender As Object, e As MouseEventArgs) Handles DataGridView1.MouseDown
        MonthCalendarNEW.Visible = False

        ' Ensure that the click is on a cell.
        DataGridView1.ContextMenuStrip = Nothing
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            With DataGridView1
                Dim ht As DataGridView.HitTestInfo
                ht = .HitTest(e.X, e.Y)
                If ht.Type = System.Windows.Forms.DataGridViewHitTestType.Cell Then
                    ' Setting CurrentCell can raise SelectionChanged, which updates Label5 on its
                    ' own when tracking is on.
                    .CurrentCell = .Rows(ht.RowIndex).Cells(ht.ColumnIndex)
                    renglon_ok = ht.RowIndex

                    If DataGridView1.Item(1, renglon_ok).Value <> "1000" Then
                        DataGridView1.ContextMenuStrip = Menu_VER_VISITAS
                        If activado = True Then
                            If DataGridView1.RowCount >= 0 Then
                                If DataGridView1.CurrentCell.RowIndex >= 0 Then
                                    Label5.Text = DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex).Value.ToString
                                End If
                            End If
                        End If
                    Else
                        DataGridView1.ContextMenuStrip = Nothing
                        If activado = True Then
                            If DataGridView1.RowCount >= 0 Then
                                If DataGridView1.CurrentCell.RowIndex >= 0 Then
                                    Label5.Text = DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex).Value.ToString
                                End If
                            End If
                        End If
                    End If

                End If
            End With
        End If

    End Sub


    ''' <summary>
    ''' Fills the calendar for the client in the current row. It reads the last payment from VENTAS
    ''' in DBVE, the visits from VISITAS in DBVI, and vig_cliente from CLIENTES in DATA1. Visits are
    ''' marked green ✓, the last payment gold "1" and vig_cliente red "$".
    ''' </summary>
    Private Sub MostrarVisitasAnterioresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MostrarVisitasAnterioresToolStripMenuItem.Click

        MonthCalendarNEW.ActiveMonth.Year = DateAndTime.Now.Year
        MonthCalendarNEW.ActiveMonth.Month = DateAndTime.Now.Month

        Dim LAST_DATE As String = ""
        MonthCalendarNEW.Visible = True
        Dim ID_RECIBIDO As String = DataGridView1.Item(1, DataGridView1.CurrentCell.RowIndex).Value.ToString
        Try
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVE.mdb;Jet OLEDB:Database Password='<DBVE_PASSWORD>'"
        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "ERROR EN CONEXION")
        End Try
        conexion.Open()

        Try    'busca el ultimo dia de pago del cliente
            Dim sqlFechamaximo As String = "SELECT Max(FECHA) As ValorMaximo FROM VENTAS where NUM_CLIENTE = ?"  'tomamos el ultimo pago del cliente.
            Dim comandoFechamaximo As New OleDbCommand(sqlFechamaximo, conexion)
            comandoFechamaximo.Parameters.AddWithValue("?", ID_RECIBIDO)
            ' With no sales, Max returns DBNull, whose ToString is an empty string. The next steps
            ' then fall back to today.
            LAST_DATE = comandoFechamaximo.ExecuteScalar().ToString()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1")
        End Try
        conexion.Close()


        ' VENCIMIENTO keeps this initial value if the vig_cliente query fails. ULTIMO_PAGO is
        ' always replaced below.
        Dim VENCIMIENTO As Date = New Date(2016, 1, 28, 0, 0, 0)
        Dim ULTIMO_PAGO As Date = New Date(2016, 1, 28, 0, 0, 0)

        Try   'METER A VARIABLE LA DIRECCION DE LA BASE DE DATOS VISITAS RAPIDAS   CONEXION A DBVI.mdb
            conexionCONSULTA2R.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVI.mdb;Jet OLEDB:Database Password='<DBVI_PASSWORD>'"
        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        Dim FECHA_ACTUAL As Date = DateAndTime.Now.Date

        Dim SQL_SELECT_CONSULTA_R2 As Object = ""     ' sql de select visitas basicas 
        If LAST_DATE = "" Then LAST_DATE = FECHA_ACTUAL.ToString()
        ULTIMO_PAGO = Convert.ToDateTime(LAST_DATE) 'ultima fecha de pago
        ' The window runs from five months before the last payment up to today. A last payment in
        ' month 7 starts the window in month 2, and a client with no payments gets the five months
        ' before today.
        SQL_SELECT_CONSULTA_R2 = "SELECT * FROM VISITAS WHERE FECHA BETWEEN #" & DateAdd(DateInterval.Month, -5, ULTIMO_PAGO).ToString("MM/dd/yyyy") & "# AND #" & DateAndTime.Now.Date.ToString("MM/dd/yyyy") & "# AND CLAVE = ?"


        conexionCONSULTA2R.Open()
        Try
            Dim adapatadorCONSULTA_R2 As New OleDbDataAdapter(SQL_SELECT_CONSULTA_R2, conexionCONSULTA2R)
            adapatadorCONSULTA_R2.SelectCommand.Parameters.AddWithValue("?", ID_RECIBIDO)
            Dim tablaVISITAS As New DataTable
            adapatadorCONSULTA_R2.Fill(tablaVISITAS)
            DataGridViewVISITAS.DataSource = tablaVISITAS
        Catch ex As Exception
            DataGridViewVISITAS.DataSource = Nothing
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR VISITAS_R // 1000")
        End Try
        conexionCONSULTA2R.Close()


        'ESPACIO NUEVO PARA LA CONEXION DATA1 PARA BUSCAR EL DATO DE VENCIMIENTO DEL CLIENTE
        Try
            ' The same connection, now closed, is pointed at DATA1 for the vig_cliente lookup.
            conexionCONSULTA2R.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='<DATA1_PASSWORD>'"
        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        conexionCONSULTA2R.Open()

        Try    'busca el vencimiento del cliente
            Dim sqlFechamaximo As String = "SELECT Max(Vig_cliente) As ValorMaximo FROM CLIENTES where ID = ?"
            Dim comandoVencimiento As New OleDbCommand(sqlFechamaximo, conexionCONSULTA2R)
            comandoVencimiento.Parameters.AddWithValue("?", ID_RECIBIDO)
            Dim LAST_DATE_venc As String = comandoVencimiento.ExecuteScalar()
            ' VENCIMIENTO receives the vig_cliente date, which is drawn in red below.
            VENCIMIENTO = Convert.ToDateTime(LAST_DATE_venc)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1")
        End Try
        conexionCONSULTA2R.Close()
        'FIN ESPACIO PARA UNA CONEXION A DATA1, Y ASI PODER BUSCAR EL VENCIMIENTO DEL CLIENTE 

        Dim sva2() As Pabo.Calendar.DateItem 'arreglo con fechas y las prendidas
        ' At least 366 slots, enough for the visits plus the payment and vig_cliente marks.
        ReDim sva2(Math.Max(365, DataGridViewVISITAS.Rows.Count + 1))
        sva2.Initialize()
        Dim fecha_visita As DateTime

        MonthCalendarNEW.Dates.Clear()
        Dim i As Integer = 0
        Dim numcito As Integer = 0
        ' numcito ends at the last filled index. With no visits it stays 0, so the payment lands
        ' in slot 1, vig_cliente in slot 2, and slot 0 stays Nothing. With 3 visits, the slots are
        ' 0 to 2, then 3 and 4.
        For i = 0 To DataGridViewVISITAS.Rows.Count - 1
            sva2(i) = New Pabo.Calendar.DateItem
            ' Only the day is kept, because the time part is dropped when the Date is rebuilt.
            fecha_visita = Convert.ToDateTime(DataGridViewVISITAS.Item("FECHA", i).Value) 'FECHA DE VISITA
            sva2(i).Date = New Date(fecha_visita.Year, fecha_visita.Month, fecha_visita.Day)
            sva2(i).BackColor1 = Color.DarkGreen
            sva2(i).BackColor2 = Color.Green
            sva2(i).BoldedDate = True
            sva2(i).DateColor = Color.White
            sva2(i).Text = "✓"
            numcito = i
        Next

        'ULTIMO PAGO
        numcito = numcito + 1
        sva2(numcito) = New Pabo.Calendar.DateItem
        sva2(numcito).Date = New Date(ULTIMO_PAGO.Year, ULTIMO_PAGO.Month, ULTIMO_PAGO.Day)
        sva2(numcito).BackColor1 = Color.Gold
        sva2(numcito).BackColor2 = Color.Gold
        sva2(numcito).BoldedDate = True
        sva2(numcito).DateColor = Color.Black
        sva2(numcito).Text = "1"
        sva2(numcito).TextColor = Color.Black

        'ULTIMA VISITA VENCIMIENTO
        numcito = numcito + 1
        sva2(numcito) = New Pabo.Calendar.DateItem
        sva2(numcito).Date = New Date(VENCIMIENTO.Year, VENCIMIENTO.Month, VENCIMIENTO.Day)
        sva2(numcito).BackColor1 = Color.Red
        sva2(numcito).BackColor2 = Color.Red
        sva2(numcito).BoldedDate = True
        sva2(numcito).DateColor = Color.White
        sva2(numcito).Text = "$"
        sva2(numcito).TextColor = Color.Black
        ' Passes the whole array, including the slots left after the last mark.
        MonthCalendarNEW.AddDateInfo(sva2)

    End Sub

    Private Sub MonthCalendarNEW_MonthChanged(sender As Object, e As Pabo.Calendar.MonthChangedEventArgs) Handles MonthCalendarNEW.MonthChanged

    End Sub


    Private Sub Menu_VER_VISITAS_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Menu_VER_VISITAS.Opening

    End Sub

    Private Sub MonthCalendarNEW_DayGotFocus(sender As Object, e As Pabo.Calendar.DayEventArgs) Handles MonthCalendarNEW.DayGotFocus

    End Sub

End Class
