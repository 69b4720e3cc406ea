' Runs the front-desk entry screen. Typing a number in TextBox1 looks it up in CLIENTES, works out
' each row's status from its expiry date, and shows the name, status colour, type and photo. Enter
' in the same box stores the entry in VISITAS or VENCIDOS_VISITA, hands the number to TextBox2 for
' the photo step, and for visitor number 1000 prints a ticket. Label8 carries state from the
' lookup to Enter: when it is non-empty, a single member is shown and not yet stored. Timer1
' empties the screen once, 15 seconds after a registration. Timer_SEGUNDOS drives a digit clock
' and, while activado1 is set, flips LabelUPD once per displayed second, so LabelUPD_TextChanged
' steps a round timer programmed in rounds1.
Imports System.IO
Imports System.Threading
Imports AForge.Video.DirectShow
Partial Public Class Form_REGISTRO
    Inherits Form

    ''' <summary>
    ''' Runs the lookup on every keystroke and writes each row's status into grid column 6. It sets
    ''' Label8, which TextBox1_KeyDown needs to be non-empty before it stores anything. An id with
    ''' no row leaves only the grid's new row, so Label8 is emptied and Enter does nothing.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Label15.Text = ""
        Label15.Visible = False
        Label15.Refresh()
        Label16.Visible = False
        Label16.Refresh()

        ' The show branch below needs at least four characters. A shorter prefix therefore clears
        ' the photo step's label and both photos left by the previous member.
        If Len(TextBox1.Text) > 0 And Len(TextBox1.Text) < 4 Then
            Label18.Text = ""
            Label18.Refresh()
            PictureBox3.Image = Nothing
            PictureBox6.Image = Nothing
        End If
        ' Only the interval is set here. In this file, Timer1 is started by TextBox2_TextChanged
        ' after a registration.
        Timer1.Interval = 15000


        Clipboard.Clear()


        ' Open sits outside the Try and Close after it, so a failed query still closes the
        ' connection. An exception from Open itself is not caught here.
        conexion.Open()
        Dim mensaje As Integer
        Dim ahora As Date

        Dim dia_fin, mes_fin, año_fin As Double


        Try

            ' The id is bound as a positional ? parameter, so the typed text is sent as a value.
            ' Column order matters below: 0 id, 1 name, 4 email, 5 vig_cliente (expiry), 6 estado,
            ' 8 tipo_cliente.
            buscar77 = "select id, nom_cliente, tel_cliente, cel_cliente, cor_cliente, vig_cliente, estado, ini_cliente, tipo_cliente  from CLIENTES where id = ?"

            '***********

            adaptador = New OleDb.OleDbDataAdapter(buscar77, conexion)
            adaptador.SelectCommand.Parameters.AddWithValue("?", TextBox1.Text)
            tabla = New DataTable
            adaptador.Fill(tabla)
            ' The grid is the working copy. Statuses are written into its cells, and Label8 and
            ' Label5 read them back from row 0.
            DataGridView1.DataSource = tabla


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR")
        End Try
        conexion.Close()

        ' The last row is the grid's new row: it has no data row to take a status (Mono refuses the write).
        For j = 0 To DataGridView1.Rows.Count - 2

            If DataGridView1.Rows.Count > 0 Then
                ahora = Now()
                ' Year 1 is the default Date value, so the readable texts are built only for a
                ' real expiry date.
                fecha_vence = DataGridView1.Item(5, j).Value
                If fecha_vence.Year <> 1 Then
                    fecha_vence_OK = fecha_vence
                    Dim XX1 As String = ""

                    ' Picks the Spanish month name for the two texts below. For example, day 9 of
                    ' month 3 reads "9/Marzo/" followed by the year.
                    If fecha_vence_OK.Month = 1 Then
                        XX1 = "Enero"
                    End If
                    If fecha_vence_OK.Month = 2 Then
                        XX1 = "Febrero"
                    End If
                    If fecha_vence_OK.Month = 3 Then
                        XX1 = "Marzo"
                    End If
                    If fecha_vence_OK.Month = 4 Then
                        XX1 = "Abril"
                    End If
                    If fecha_vence_OK.Month = 5 Then
                        XX1 = "Mayo"
                    End If
                    If fecha_vence_OK.Month = 6 Then
                        XX1 = "Junio"
                    End If
                    If fecha_vence_OK.Month = 7 Then
                        XX1 = "Julio"
                    End If
                    If fecha_vence_OK.Month = 8 Then
                        XX1 = "Agosto"
                    End If
                    If fecha_vence_OK.Month = 9 Then
                        XX1 = "Septiembre"
                    End If
                    If fecha_vence_OK.Month = 10 Then
                        XX1 = "Octubre"
                    End If
                    If fecha_vence_OK.Month = 11 Then
                        XX1 = "Noviembre"
                    End If
                    If fecha_vence_OK.Month = 12 Then
                        XX1 = "Diciembre"
                    End If

                    ' Each row overwrites these shared strings, so after several rows the last row
                    ' with a real date wins.
                    fecha_vencimiento_ok = " El día: " & fecha_vence_OK.Day.ToString & "/" & XX1 & "/" & fecha_vence_OK.Year.ToString & " será necesario Renovar."
                    fecha_vencimiento_ok_VENCIDO = "Venció el día: " & fecha_vence_OK.Day.ToString & "/" & XX1 & "/" & fecha_vence_OK.Year.ToString

                End If


                ' Gives the whole days from now to the expiry; a negative value means the date has
                ' passed.
                mensaje = DateDiff("D", ahora, fecha_vence)
            End If

            ' Later checks override earlier ones: below 0 gives VENCIDO, above 0 gives VIGENTE,
            ' then 0 to 2 gives POR VENCER, then an expiry on today's date gives VENCIDO. For
            ' example, mensaje 2 first writes VIGENTE and then POR VENCER. The shared registration
            ' fields always come from row 0, whichever row j is.
            If mensaje < 0 Then
                num_usuario1 = DataGridView1.Item(0, 0).Value
                correo1X = DataGridView1.Item(4, 0).Value
                nombre_usuario1 = DataGridView1.Item(1, 0).Value

                fecha_vencimiento1 = DataGridView1.Item(5, 0).Value

                DataGridView1.Item(6, j).Value = "VENCIDO"
            End If
            If mensaje > 0 Then
                num_usuario1 = DataGridView1.Item(0, 0).Value
                correo1X = DataGridView1.Item(4, 0).Value
                nombre_usuario1 = DataGridView1.Item(1, 0).Value

                fecha_vencimiento1 = DataGridView1.Item(5, 0).Value
                DataGridView1.Item(6, j).Value = "VIGENTE"
            End If

            If DataGridView1.Rows.Count > 0 Then


                Dim CC As Double = Now.Day
                Dim CC1 As Double = Now.Month
                Dim CC2 As Double = Now.Year

                dia_fin = fecha_vence.Day
                mes_fin = fecha_vence.Month
                año_fin = fecha_vence.Year

                If mensaje = 0 Or mensaje = 1 Or mensaje = 2 Then
                    DataGridView1.Item(6, j).Value = "POR VENCER"

                    num_usuario1 = DataGridView1.Item(0, 0).Value
                    correo1X = DataGridView1.Item(4, 0).Value
                    nombre_usuario1 = DataGridView1.Item(1, 0).Value
                    fecha_vencimiento1 = DataGridView1.Item(5, 0).Value

                End If
                ' Compares day, month and year. An expiry on today's calendar date always ends as
                ' VENCIDO, even where the check above wrote POR VENCER.
                If CC = dia_fin And CC1 = mes_fin And CC2 = año_fin Then

                    DataGridView1.Item(6, j).Value = "VENCIDO"

                    num_usuario1 = DataGridView1.Item(0, 0).Value
                    correo1X = DataGridView1.Item(4, 0).Value
                    nombre_usuario1 = DataGridView1.Item(1, 0).Value
                    fecha_vencimiento1 = DataGridView1.Item(5, 0).Value

                End If

            End If


        Next


        ' The count includes the grid's new row, so "2" means exactly one client was found. Any
        ' other count leaves Label8 empty, and Enter then stores nothing.
        Label9.Text = DataGridView1.Rows.Count
        Label9.Refresh()


        If Label9.Text = 2 Then

            Label8.Text = DataGridView1.Item(6, 0).Value
            Label8.Refresh()

            ' Only the colour is chosen here; Label5 gets its text further down, from the same
            ' cell.
            If Label8.Text = "VIGENTE" Then
                Label5.ForeColor = Color.Lime
            End If
            If Label8.Text = "POR VENCER" Then
                Label5.ForeColor = Color.Orange
            End If
            If Label8.Text = "VENCIDO" Then
                Label5.ForeColor = Color.Red
            End If


            Label4.Text = DataGridView1.Item(1, 0).Value
            Label4.Refresh()
            Label5.Text = DataGridView1.Item(6, 0).Value
            Label5.Refresh()
        Else
            Label8.Text = ""
            Label8.Refresh()
            Label5.ForeColor = Color.White
            Label5.Refresh()
        End If

        ' =========================================== ***************************************************************************************


        If Len(TextBox1.Text) >= 4 And Label8.Text <> "" Then
            ' This branch is reached with four or more characters and one found member. The else
            ' branch clears all of it, so backspacing below four characters hides the member
            ' again.
            Label6.Text = TextBox1.Text
            Label6.Refresh()

            Label2.Visible = True
            Label2.Refresh()
            LabelTIPO.Text = DataGridView1.Item(8, 0).Value

            LabelTIPO.Refresh()

            ' The photo is the bitmap named after the typed number. For example, 1234 reads
            ' c:\velnotor\gym\IMG\1234.bmp; when that file is missing, Label3 is shown instead.
            If IO.File.Exists("c:\velnotor\gym\IMG\" & TextBox1.Text & ".bmp") Then
                Label3.Visible = False
                Label3.Refresh()


                Dim fs As FileStream
                fs = New FileStream("c:\velnotor\gym\IMG\" & TextBox1.Text & ".bmp", IO.FileMode.Open, IO.FileAccess.Read)
                Try
                    PictureBox3.Image = System.Drawing.Bitmap.FromStream(fs)
                Finally
                    ' The stream is closed whether decoding succeeds or throws.
                    fs.Close()
                End Try


            Else
                Label3.Visible = True
                Label3.Refresh()
            End If

            Label19.Text = " Presione <ENTER> para registrar la entrada"
            Label19.Refresh()
        Else
            ' Clearing these here lets the empty box written by Timer1_Tick remove the number,
            ' type and photo.
            LabelTIPO.Text = ""
            LabelTIPO.Refresh()


            PictureBox3.Image = Nothing
            PictureBox3.Refresh()
            Label6.Text = ""
            Label6.Refresh()

            Label2.Visible = False
            Label2.Refresh()
            Label3.Visible = False
            Label3.Refresh()

            Label19.Text = " Ingrese su número de Socio"
            Label19.Refresh()
        End If


        '*** NOTA.- (VISITA - PASS)
        ' ================================================== LA VISITA


        If TextBox1.Text = "1000" Then
            ' Visitor number 1000 overrides the display set above: the type and the missing-photo
            ' label go, and Label5 asks for a payment ticket. Enter still stores it only if
            ' CLIENTES has a row with id 1000, because KeyDown needs the Label8 that this lookup
            ' sets.
            LabelTIPO.Text = ""
            LabelTIPO.Refresh()

            Label3.Visible = False
            Label3.Refresh()
            Label19.Text = " Presione <ENTER> para registrar la (VISITA)"
            Label19.Refresh()

            Label5.Text = "Genera un ticket de pago."
            Label5.Refresh()

            Label2.Visible = True

            Label2.Refresh()

        End If

        ' With the clock enabled, an empty box starts Timer_RELOJ, whose tick shows or hides the
        ' digits. Any typed text hides the digits and stops that timer, so the member display has
        ' the screen.
        If My.Settings.reloj_activado = True Then 'REVISAR SI EL RELOJ ESTA PRENDIDO
            If TextBox1.Text = "" Then
                Timer_RELOJ.Start()
            Else
                TextBox_RELOJ.Visible = False
                TextBox_RELOJ.Refresh()
                TextBox_RELOJ2.Visible = False
                TextBox_RELOJ2.Refresh()
                TextBox_RELOJm.Visible = False
                TextBox_RELOJm.Refresh()
                TextBox_RELOJs.Visible = False
                TextBox_RELOJs.Refresh()
                TextBox_RELOJm2.Visible = False
                TextBox_RELOJm2.Refresh()
                TextBox_RELOJs2.Visible = False
                TextBox_RELOJs2.Refresh()
                TextBox_POINTS.Visible = False
                TextBox_POINTS.Refresh()
                Timer_RELOJ.Stop()
            End If
        End If
    End Sub




    ''' <summary>
    ''' Runs the photo step when TextBox1_KeyDown writes the registered number here. It shows the
    ''' stored bitmap. If there is none and the DataGridView2 switch below says "SI", it opens
    ''' FOTO01 modally and saves whatever image results under the number. Either way, a non-empty
    ''' number then arms Timer1.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged

        PictureBox6.Visible = True
        PictureBox6.Refresh()

        Label15.Text = ""
        Label15.Visible = False
        Label15.Refresh()
        Label16.Visible = False
        Label16.Refresh()

        ' Label18 keeps the number. The clearing write from TextBox1_KeyDown gives an empty text,
        ' which stops after the labels are reset, so only the second write loads a photo.
        Label18.Text = TextBox2.Text
        Label18.Refresh()
        If Label18.Text <> "" Then
            If IO.File.Exists("c:\velnotor\gym\IMG\" & Label18.Text & ".bmp") Then
                Label3.Visible = False

                Dim fs As FileStream
                fs = New FileStream("c:\velnotor\gym\IMG\" & Label18.Text & ".bmp", IO.FileMode.Open, IO.FileAccess.Read)

                Try
                    PictureBox6.Image = System.Drawing.Bitmap.FromStream(fs)
                Finally
                    fs.Close()
                End Try


            Else
                PictureBox3.Image = Nothing
                PictureBox6.Image = Nothing


                ' Row 13, column 1 of Form_PRINCIPAL.DataGridView2 decides whether a missing photo
                ' is taken at the desk.
                If Form_PRINCIPAL.DataGridView2.Item(1, 13).Value.ToString = "SI" Then


                    Me.TopMost = False
                    Me.Refresh()


                    If PictureBox6.Image Is Nothing Then

                        FOTO01.foto1 = Nothing
                        FOTO01.foto2 = Nothing
                    Else
                        FOTO01.foto1 = Nothing
                        FOTO01.foto2 = Nothing

                    End If


                    FOTO01.Label_enviar_a.Text = "form2"
                    ' ShowDialog blocks until FOTO01 closes, so the check below sees what
                    ' PictureBox6 holds afterwards. That image is copied to PictureBox3 and saved
                    ' under the number, for example c:\velnotor\gym\IMG\1234.bmp.
                    FOTO01.ShowDialog()
                    If PictureBox6.Image IsNot Nothing Then
                        bmapX = PictureBox6.Image

                        PictureBox3.Image = PictureBox6.Image

                        bmapX.Save("c:\velnotor\gym\IMG\" & Label18.Text & ".bmp", System.Drawing.Imaging.ImageFormat.Bmp)
                    End If

                End If


            End If


            ' Arms the 15-second clear. Timer1_Tick disables itself, so it fires once.
            Timer1.Interval = 15000
            Timer1.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Performs the one-shot reset after a registration. It hides the calendar, the second photo
    ''' and the message labels, stops itself, then empties TextBox1, whose TextChanged reruns the
    ''' lookup with no id.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        MonthCalendarNEW.Visible = False
        Label4.Text = ""
        Label4.Refresh()
        Label5.Text = ""
        Label5.Refresh()

        PictureBox6.Visible = False
        PictureBox6.Refresh()


        Label10.Visible = False
        Label10.Refresh()

        Label14.Text = ""
        Label14.Refresh()

        Timer1.Enabled = False

        Label15.Text = ""
        Label15.Refresh()
        Label15.Visible = False

        Label16.Visible = False
        Label16.Refresh()

        Label18.Text = ""
        Label18.Visible = False
        Label18.Refresh()

        Label4.Text = ""
        Label4.Refresh()
        Label5.Text = ""
        Label5.Refresh()

        ' The emptied box takes the number, photo, welcome and membership off (TextBox1_TextChanged).
        TextBox1.Text = ""
    End Sub


    ''' <summary>
    ''' Relies on the shared fields and the Label8 status left by TextBox1_TextChanged, so it must
    ''' follow a lookup of the same text.
    ''' </summary>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            ' Registers the entry while Label19 asks for it (a member is shown): an expired member in
            ' VENCIDOS_VISITA, a current one or the visitor 1000 in VISITAS.
            If Len(TextBox1.Text) >= 4 And Label8.Text <> "" Then
                ' Visitor 1000 is never stored as expired, whatever its CLIENTES row says.
                Dim vencido As Boolean = Label8.Text = "VENCIDO" And TextBox1.Text <> "1000"
                Dim ticket_visita As Integer = 0
                Try
                    ' The connection string is set on every Enter. A failure here only shows a
                    ' message, and the Open below runs anyway.
                    conexionCONSULTA2R.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVI.mdb;Jet OLEDB:Database Password='<DBVI_PASSWORD>'"
                Catch ex As Exception
                    MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
                End Try
                conexionCONSULTA2R.Open()
                Try
                    ' OleDb parameters are positional, so the AddWithValue calls below must follow
                    ' the column order. VISITAS takes a sixth value, TEMPERATURA, which
                    ' VENCIDOS_VISITA lacks.
                    Dim sql As String = "insert into VISITAS (CLAVE, NOMBRE, FECHA, VIGENCIA, HORA, TEMPERATURA) values (?, ?, ?, ?, ?, ?)"
                    If vencido Then sql = "insert into VENCIDOS_VISITA (CLAVE, NOMBRE, FECHA, VIGENCIA, HORA) values (?, ?, ?, ?, ?)"
                    Dim guardar As New OleDb.OleDbCommand(sql, conexionCONSULTA2R)
                    hora11 = TimeOfDay
                    guardar.Parameters.AddWithValue("?", num_usuario1)
                    guardar.Parameters.AddWithValue("?", nombre_usuario1)
                    ' The date goes in as text from CStr, so its form follows the machine's date
                    ' format.
                    guardar.Parameters.AddWithValue("?", CStr(Now.Date))
                    guardar.Parameters.AddWithValue("?", fecha_vencimiento1)
                    guardar.Parameters.AddWithValue("?", hora11)
                    ' This applies only to VISITAS. With TEMPX on, the desk is asked for the
                    ' temperature and whatever is typed is stored (an empty string if cancelled);
                    ' with TEMPX off, an empty string fills the column.
                    If vencido = False And My.Settings.TEMPX = True Then guardar.Parameters.AddWithValue("?", InputBox("Temperatura:", "VELNOTOR"))
                    If vencido = False And My.Settings.TEMPX = False Then guardar.Parameters.AddWithValue("?", "")
                    guardar.ExecuteNonQuery()
                    ' The visitor's receipt carries the number of the VISITAS row just stored.
                    If TextBox1.Text = "1000" Then ticket_visita = New OleDb.OleDbCommand("SELECT Max(ID) As ValorMaximo FROM VISITAS", conexionCONSULTA2R).ExecuteScalar()
                Catch ex As Exception
                    ' After an insert error, the photo step and the visitor ticket still follow,
                    ' with ticket_visita left at 0.
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR")
                End Try
                conexionCONSULTA2R.Close()

                ' The photo step (TextBox2_TextChanged), also for the same number entered again.
                TextBox2.Text = ""
                TextBox2.Text = TextBox1.Text
                mostrar_calendario(TextBox1.Text)

                If TextBox1.Text = "1000" Then
                    ' TICKET_mil gets the stored row number, and the mode then decides the files.
                    ' For example, ticket 57 writes VISITA57C.tic for the original and, with
                    ' original and copy, also VISITA57G.tic. Each file holds ListBox1's lines and
                    ' is printed under the same name; any other mode prints nothing.
                    TICKET_mil(ticket_visita)
                    ' The visit ticket mode (DATOS id 11) prints through Module1, as the sale prints its tickets.
                    Dim modo As String = Form_PRINCIPAL.DataGridView2.Item(1, 10).Value.ToString
                    If modo = "IMPRIMIR ORIGINAL" Or modo = "IMPRIMIR ORIGINAL Y COPIA" Then
                        File.WriteAllLines("C:\VELNOTOR\GYM\TIC\VISITA" & ticket_visita & "C.tic", ListBox1.Items.Cast(Of String))
                        imprimir_TICKET_VENTA("VISITA" & ticket_visita & "C", ticket_visita)
                    End If
                    If modo = "IMPRIMIR ORIGINAL Y COPIA" Then
                        ' In this method, the copy differs from the original only in ListBox1 item
                        ' 21, which gets cadena_final after centrar runs with "Copia GYM".
                        ' ListBox1 must hold at least 22 lines here.
                        centrar("Copia GYM", "C"c, 30)
                        ListBox1.Items(21) = cadena_final
                        File.WriteAllLines("C:\VELNOTOR\GYM\TIC\VISITA" & ticket_visita & "G.tic", ListBox1.Items.Cast(Of String))
                        imprimir_TICKET_VENTA("VISITA" & ticket_visita & "G", ticket_visita)
                    End If
                End If

                ' Notice mails depend on their settings: POR VENCER needs
                ' activado_VISITAS_porvencer, and expired needs activado_VISITAS_vencidos. The
                ' expired sound plays regardless of the mail setting.
                If Label8.Text = "POR VENCER" And My.Settings.activado_VISITAS_porvencer = True Then generar_datos_correo_POR_VENCER_AUTO()
                If vencido Then
                    If My.Settings.activado_VISITAS_vencidos = True Then generar_datos_correo_POR_VENCIDOS_AUTO()
                    playsoundVENCIDO()
                End If
                ' Stored once: Enter again stores nothing, and the next number typed replaces this one. The
                ' member stays shown until Timer1 empties the box.
                Label8.Text = ""
                TextBox1.SelectAll()
            End If
        End If
    End Sub 'QUITAR SONIDO ENTER TECLADO



    ''' <summary>
    ''' Moves the form to the given index of Screen.AllScreens and centres it there; an index past
    ''' the last screen throws. For example, a screen at X 1920 and 1920 wide with an 800-wide form
    ''' gives Left = 1920 + 560 = 2480. The Manual start position keeps Show from placing the form
    ''' elsewhere.
    ''' </summary>
    Sub cambiarmonitor(ByVal monitor As Integer)


        Dim s As Screen = System.Windows.Forms.Screen.AllScreens(monitor)
        Me.Hide()
        Me.StartPosition = FormStartPosition.Manual
        Dim pos As New Point(s.Bounds.Location.X, 0) 'pocicionar ventana en coordenaas apartir del monitor que quiera
        Me.Location = pos
        Me.Left = s.Bounds.X + CInt(s.Bounds.Width / 2 - Me.Width / 2) 'centrar la nueva ventana en la pantalla del monitor
        Me.Top = s.Bounds.Y + CInt(s.Bounds.Height / 2 - Me.Height / 2)
        Me.Show()


    End Sub 'SELECCIONAR MONITOR SECUNDARIO

    ''' <summary>
    ''' Polls for C:\VELNOTOR\GYM\DATA\id.sen. Once the file exists, it stops Timer1 and itself and
    ''' closes the form.
    ''' </summary>
    Private Sub Timer_ACTIVADO_Tick(sender As Object, e As EventArgs) Handles Timer_ACTIVADO.Tick
        Dim MSG As String = "C:\VELNOTOR\GYM\DATA\id.sen"
        If IO.File.Exists(MSG) Then
            Timer1.Enabled = False
            Timer_ACTIVADO.Enabled = False
            Me.Close()
        End If
    End Sub



    ''' <summary>
    ''' The colour comes from reloj_color; a value other than ROJO, VERDE or AZUL leaves the colours
    ''' unchanged. The digits stay hidden while Panel1 is shown and reappear on the first tick after
    ''' it is hidden.
    ''' </summary>
    Private Sub Timer_RELOJ_Tick(sender As Object, e As EventArgs) Handles Timer_RELOJ.Tick
        If My.Settings.reloj_activado = True Then 'REVISAR SI EL RELOJ ESTA PRENDIDO
            If My.Settings.reloj_color = "ROJO" Then 'PERMITIR CAMBIAR COLOR DEL RELOJ
                TextBox_RELOJ.ForeColor = Color.Red
                TextBox_RELOJ2.ForeColor = Color.Red
                TextBox_RELOJm.ForeColor = Color.Red
                TextBox_RELOJm2.ForeColor = Color.Red
                TextBox_RELOJs.ForeColor = Color.Red
                TextBox_RELOJs2.ForeColor = Color.Red
                TextBox_POINTS.ForeColor = Color.Red
            End If

            If My.Settings.reloj_color = "VERDE" Then
                TextBox_RELOJ.ForeColor = Color.Lime
                TextBox_RELOJ2.ForeColor = Color.Lime
                TextBox_RELOJm.ForeColor = Color.Lime
                TextBox_RELOJm2.ForeColor = Color.Lime
                TextBox_RELOJs.ForeColor = Color.Lime
                TextBox_RELOJs2.ForeColor = Color.Lime
                TextBox_POINTS.ForeColor = Color.Lime
            End If

            If My.Settings.reloj_color = "AZUL" Then
                TextBox_RELOJ.ForeColor = Color.Blue
                TextBox_RELOJ2.ForeColor = Color.Blue
                TextBox_RELOJm.ForeColor = Color.Blue
                TextBox_RELOJm2.ForeColor = Color.Blue
                TextBox_RELOJs.ForeColor = Color.Blue
                TextBox_RELOJs2.ForeColor = Color.Blue
                TextBox_POINTS.ForeColor = Color.Blue
            End If

            If Panel1.Visible = True Then 'PERMITIR OCULTAR EL RELOJ 
                TextBox_RELOJ.Visible = False
                TextBox_RELOJ2.Visible = False
                TextBox_RELOJm.Visible = False
                TextBox_RELOJm2.Visible = False
                TextBox_RELOJs.Visible = False
                TextBox_RELOJs2.Visible = False
                TextBox_POINTS.Visible = False
            Else
                TextBox_RELOJ.Visible = True
                TextBox_RELOJ2.Visible = True
                TextBox_RELOJm.Visible = True
                TextBox_RELOJm2.Visible = True
                TextBox_RELOJs.Visible = True
                TextBox_RELOJs2.Visible = True
                TextBox_POINTS.Visible = True
            End If



        Else 'NO ESTA PRENDIDO EL RELOJ
            TextBox_RELOJ.Visible = False
            TextBox_RELOJ2.Visible = False
            TextBox_RELOJm.Visible = False
            TextBox_RELOJm2.Visible = False
            TextBox_RELOJs.Visible = False
            TextBox_RELOJs2.Visible = False
            TextBox_POINTS.Visible = False
        End If 'REVISAR SI EL RELOJ ESTA PRENDIDO


    End Sub 'ACTUALIZAR RELOJ

    ''' <summary>
    ''' Sends focus back to TextBox1, so typed numbers keep reaching the lookup box.
    ''' </summary>
    Private Sub TextBox_RELOJ_MouseEnter(sender As Object, e As EventArgs)
        TextBox1.Focus()
    End Sub 'APUNTADOR A TEXTBOX DE VISITAS

    Private Sub TextBox_RELOJ_Enter(sender As Object, e As EventArgs)
        TextBox1.Focus()
    End Sub 'APUNTADOR A TEXTBOX DE VISITAS

    Private Sub Timer_SEGUNDOS_Tick(sender As Object, e As EventArgs) Handles Timer_SEGUNDOS.Tick
        ' contador de ROUNDS

        Dim HORA As Integer


        '**************************************************************************************************** LO NUEVO
        HORA = Now.TimeOfDay.Hours
        ' Gives a 12-hour face: 13 to 23 become 1 to 11, 12 stays 12, and midnight shows 0.
        If HORA > 12 Then HORA = HORA - 12
        Dim HORAS As String = HORA.ToString

        ' Pads with a space, not a zero: hour 9 becomes " 9", so the tens box is blank and the
        ' units box shows "9:".
        If Len(HORAS) = 1 Then
            HORAS = " " & HORAS
        End If
        ' Each box is written only when its digit changes, so unchanged digits are not repainted
        ' on every tick.
        If TextBox_RELOJ.Text <> Microsoft.VisualBasic.Left(HORAS, 1) Then
            TextBox_RELOJ.Text = Microsoft.VisualBasic.Left(HORAS, 1)
            TextBox_RELOJ.Refresh()
        End If
        If TextBox_RELOJ2.Text <> Microsoft.VisualBasic.Right(HORAS, 1) & ":" Then
            TextBox_RELOJ2.Text = Microsoft.VisualBasic.Right(HORAS, 1) & ":"
            TextBox_RELOJ2.Refresh()
        End If

        Dim MINUTOS As String = Now.TimeOfDay.Minutes

        ' The Integer becomes a string and is zero-padded: 7 becomes "07" and splits into "0" and
        ' "7".
        If Len(MINUTOS) = 1 Then
            MINUTOS = "0" & MINUTOS
        End If
        Dim SEGUNDOS As String = Now.TimeOfDay.Seconds


        If Len(SEGUNDOS) = 1 Then
            SEGUNDOS = "0" & SEGUNDOS
        End If

        If TextBox_RELOJm.Text <> Microsoft.VisualBasic.Left(MINUTOS, 1) Then
            TextBox_RELOJm.Text = Microsoft.VisualBasic.Left(MINUTOS, 1)
            TextBox_RELOJm.Refresh()
        End If

        If TextBox_RELOJm2.Text <> Microsoft.VisualBasic.Right(MINUTOS, 1) & ":" Then
            TextBox_RELOJm2.Text = Microsoft.VisualBasic.Right(MINUTOS, 1) & ":"
            TextBox_RELOJm2.Refresh()
        End If
        If TextBox_RELOJs.Text <> Microsoft.VisualBasic.Left(SEGUNDOS, 1) Then
            TextBox_RELOJs.Text = Microsoft.VisualBasic.Left(SEGUNDOS, 1)
            TextBox_RELOJs.Refresh()
        End If
        ' This block runs only when the displayed second changes, so LabelUPD flips once per
        ' displayed second. Each flip raises LabelUPD_TextChanged, which moves the round timer one
        ' second; activado1 gates it.
        If TextBox_RELOJs2.Text <> Microsoft.VisualBasic.Right(SEGUNDOS, 1) Then
            TextBox_RELOJs2.Text = Microsoft.VisualBasic.Right(SEGUNDOS, 1)
            TextBox_RELOJs2.Refresh()

            If activado1 = True Then ' CONTADOR REAL
                If LabelUPD.Text = "1" Then
                    LabelUPD.Text = "0"
                Else
                    LabelUPD.Text = "1"
                End If

            End If ' RELOJ1 INICIA CONTADOR REAL
        End If

        '**************************************************************************************************** LO NUEVO
    End Sub 'ACTUALIZAR RELOJ


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        playsoundVENCIDO()
    End Sub 'BOTON PARA EJEMPLO DE SONIDO CUANDO USUARIO ESTA VENCIDO
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Toggles Panel1 and moves both photo boxes. Showing the panel shrinks them to 121×109 at
        ' (658, 254); hiding it restores 261×211 at (594, 12). The clock digits hidden here come
        ' back through Timer_RELOJ_Tick while it runs.
        If Panel1.Visible = False Then
            Panel1.Visible = True ' VISITAS SI ES BOXEO
            TextBox_RELOJ.Visible = False
            TextBox_RELOJ2.Visible = False
            TextBox_RELOJm.Visible = False
            TextBox_RELOJm2.Visible = False
            TextBox_RELOJs.Visible = False
            TextBox_RELOJs2.Visible = False
            TextBox_POINTS.Visible = False
            PictureBoxLOGO2.Image = PictureBox2.Image


            PictureBox3.Size = New Size(121, 109)
            PictureBox3.Location = New Point(658, 254)

            PictureBox6.Size = New Size(121, 109)
            PictureBox6.Location = New Point(658, 254)
        Else
            Panel1.Visible = False
            PictureBox3.Location = New Point(594, 12)
            PictureBox3.Size = New Size(261, 211)

            PictureBox6.Location = New Point(594, 12)
            PictureBox6.Size = New Size(261, 211)

        End If
        TextBox1.Focus()
    End Sub ' VISITAS
    ''' <summary>
    ''' Loads the round programme and starts it. Row 1, "i", is a 3-2-1 lead-in; rows 2 to 22
    ''' alternate "3" (a 3:00 round) and "1" (a 1:00 rest); row 23, "f", ends it. That makes 11
    ''' rounds with 10 rests, so rounds1 must reach index 23.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'BOXEO
        pausar = False
        Button4.Text = "Pausar"
        Button4.Enabled = True

        rounds1(1) = "i" 'INICIO
        rounds1(2) = "3"
        rounds1(3) = "1"
        rounds1(4) = "3"
        rounds1(5) = "1"
        rounds1(6) = "3"
        rounds1(7) = "1"
        rounds1(8) = "3"
        rounds1(9) = "1"
        rounds1(10) = "3"
        rounds1(11) = "1"
        rounds1(12) = "3"
        rounds1(11) = "1"
        rounds1(12) = "3"
        rounds1(13) = "1"
        rounds1(14) = "3"
        rounds1(15) = "1"
        rounds1(16) = "3"
        rounds1(17) = "1"
        rounds1(18) = "3"
        rounds1(19) = "1"
        rounds1(20) = "3"
        rounds1(21) = "1"
        rounds1(22) = "3"
        rounds1(23) = "f"
        TextBoxT_MIN.Text = "3"
        TextBoxT_SEG2.Text = "0"
        TextBoxBOX.Text = "---"
        TextBox4.Text = "R-"
        TextBox4.Refresh()
        TextBoxBOX.BackColor = Color.Blue
        TextBoxBOX.ForeColor = Color.White

        ' These start values match LabelUPD_TextChanged. segundos1 4 gives the lead-in 3, 2, 1.
        ' minutoA 3 with segundoA 1 makes the first round step ring playsoundBOXING(3) and show
        ' 3:00.
        SEGUNDOS_00(0)
        segundos1 = 4
        minutoA = 3
        segundoA = 1
        roundactual = 1
        renglon_actual = 1
        segundos1 = 4
        activado1 = True
        TextBox1.Focus()

    End Sub ' BOXEO

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        TextBox1.Focus()
    End Sub 'APUNTADOR A TEXTBOX DE VISITAS

    ''' <summary>
    ''' Splits 0 to 59 into two digit boxes: 7 becomes "07", giving "0" and "7"; 45 gives "4" and
    ''' "5".
    ''' </summary>
    Private Sub SEGUNDOS_00(seg1 As Integer) 'ARREGLAR SEGUNDOS TEXTBOX

        Dim SEGUNDOS As String = seg1

        If Len(SEGUNDOS) = 1 Then
            SEGUNDOS = "0" & SEGUNDOS
        End If

        TextBoxT_SEG2.Text = Microsoft.VisualBasic.Right(SEGUNDOS, 1)
        TextBoxT_SEG1.Text = Microsoft.VisualBasic.Left(SEGUNDOS, 1)
        TextBoxT_SEG1.Refresh()
        TextBoxT_SEG2.Refresh()

    End Sub ' ARREGLAR SEGUNDOS TEXTBOX

    ''' <summary>
    ''' Takes one step per LabelUPD flip, chosen by rounds1(renglon_actual). When a row finishes, it
    ''' advances renglon_actual and clears CONTINUE_, so the next row starts on the following step,
    ''' not the same one.
    ''' </summary>
    Private Sub LabelUPD_TextChanged(sender As Object, e As EventArgs) Handles LabelUPD.TextChanged

        Dim CONTINUE_ As Boolean = True
        ' Runs the lead-in: segundos1 falls from 4, showing 3, 2 and 1 with a beep each, and at 1
        ' it moves to row 2.
        If rounds1(renglon_actual) = "i" Then
            TextBoxBOX.BackColor = Color.Blue
            TextBoxBOX.ForeColor = Color.White
            segundos1 = segundos1 - 1
            playsoundBOXING(1)
            TextBoxBOX.Text = segundos1
            TextBoxBOX.Refresh()
            If segundos1 < 2 Then
                renglon_actual = renglon_actual + 1
                CONTINUE_ = False

            End If
        End If

        ' This check is not gated by CONTINUE_, but "f" is reached only from the "3" block below
        ' it. FINALIZADO therefore shows one step after the last round ends, and clearing
        ' activado1 stops the LabelUPD flips.
        If rounds1(renglon_actual) = "f" Then
            TextBoxBOX.BackColor = Color.Blue
            TextBoxBOX.ForeColor = Color.White

            TextBoxBOX.Text = "FINALIZADO"
            TextBoxBOX.Refresh()

            Button4.Enabled = False

            TextBox4.Text = "R" & roundactual
            TextBox4.Refresh()

            activado1 = False
            CONTINUE_ = False

        End If
        If rounds1(renglon_actual) = "3" And CONTINUE_ = True Then
            ' minutoA 3 with segundoA 1 occurs only on a round's first step, so the start bell
            ' rings once per round; that step then drops to 3:00.
            If minutoA = 3 And segundoA = 1 Then
                playsoundBOXING(3)
            End If

            TextBoxBOX.BackColor = Color.Lime
            TextBoxBOX.ForeColor = Color.Black
            TextBoxBOX.Text = "BOX"
            TextBoxBOX.Refresh()
            TextBox4.Text = "R" & roundactual
            TextBox4.Refresh()
            ' Borrows by hand: at 3:00, segundoA 0 minus 1 gives -1, which becomes 2:59.
            segundoA = segundoA - 1
            If segundoA = -1 Then
                minutoA = minutoA - 1
                segundoA = 59
            End If
            TextBoxT_MIN.Text = minutoA
            SEGUNDOS_00(segundoA)

            ' Sounds a warning on each of the last seconds, 0:05 through 0:00.
            If minutoA = 0 AndAlso segundoA <= 5 Then playsoundBOXING(4)


            ' Both values are non-negative, so the sum is 0 only at 0:00. Then the end bell rings,
            ' the next row (a rest) starts, and 1 minute 1 second makes the rest's first step show
            ' 1:00.
            If minutoA + segundoA = 0 Then
                playsoundBOXING(2)
                renglon_actual = renglon_actual + 1
                CONTINUE_ = False
                minutoA = 1

                segundoA = 1
            End If


        End If

        If rounds1(renglon_actual) = "1" And CONTINUE_ = True Then
            TextBoxBOX.BackColor = Color.Blue
            TextBoxBOX.ForeColor = Color.White

            TextBoxBOX.Text = "Descanso"
            TextBoxBOX.Refresh()

            TextBox4.Text = "R" & roundactual
            TextBox4.Refresh()


            segundoA = segundoA - 1
            If segundoA = -1 Then
                minutoA = minutoA - 1
                segundoA = 59
            End If
            TextBoxT_MIN.Text = minutoA
            SEGUNDOS_00(segundoA)

            ' Beeps at 0:03 down to 0:00 of each rest.
            If minutoA = 0 AndAlso segundoA <= 3 Then playsoundBOXING(1)

            ' A finished rest reloads 3 minutes 1 second for the next round's 3:00 step and counts
            ' the round number up.
            If minutoA + segundoA = 0 Then
                renglon_actual = renglon_actual + 1
                CONTINUE_ = False
                minutoA = 3

                segundoA = 1
                roundactual = roundactual + 1
            End If

        End If

    End Sub 'ACTUALIZAR LOGICA CONTADOR TIPO JAULA

    Private Sub TextBoxBOX_Click(sender As Object, e As EventArgs) Handles TextBoxBOX.Click
        TextBox1.Focus()
    End Sub 'APUNTADOR A TEXTBOX DE VISITAS

    ''' <summary>
    ''' Button4's text holds the toggle state. Pausing clears activado1, so LabelUPD stops flipping
    ''' and the countdown freezes. PAUSA stays until the first step after resuming rewrites
    ''' TextBoxBOX.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        If Button4.Text = "Pausar" Then
            pausar = True
            Button4.Text = "Reanudar"
            TextBoxBOX.Text = "PAUSA"
        Else
            pausar = False
            Button4.Text = "Pausar"
        End If

        If pausar = True Then
            activado1 = False
        End If
        If pausar = False Then
            activado1 = True
        End If


    End Sub 'BOTON PARA PAUSAR BOXEO

    ''' <summary>
    ''' Resets to the same start values as Button3 but leaves activado1 False and Button4 disabled,
    ''' and keeps rounds1 as loaded. Button3 starts the programme again.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        pausar = False
        Button4.Text = "Pausar"
        Button4.Enabled = False



        TextBoxT_MIN.Text = "3"
        TextBoxT_SEG2.Text = "0"
        TextBoxBOX.Text = "---"
        TextBox4.Text = "R-"
        TextBox4.Refresh()
        TextBoxBOX.BackColor = Color.Blue
        TextBoxBOX.ForeColor = Color.White

        SEGUNDOS_00(0)
        segundos1 = 4
        minutoA = 3
        segundoA = 1
        roundactual = 1
        renglon_actual = 1
        segundos1 = 4
        activado1 = False
        TextBox1.Focus()
    End Sub 'BOTON DE BOXEO PARA REPETIR ROUNDS

    Private Sub TextBoxBOX_TextChanged(sender As Object, e As EventArgs) Handles TextBoxBOX.TextChanged

    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles TextBox4.TextChanged

    End Sub
    Private Sub TextBox4_Click(sender As Object, e As EventArgs) Handles TextBox4.Click
        TextBox1.Focus()
    End Sub 'APUNTADOR A TEXTBOX DE VISITAS

    Private Sub TextBoxT_MIN_TextChanged(sender As Object, e As EventArgs) Handles TextBoxT_MIN.TextChanged

    End Sub

    Private Sub TextBoxT_MIN_Click(sender As Object, e As EventArgs) Handles TextBoxT_MIN.Click
        TextBox1.Focus()
    End Sub 'APUNTADOR A TEXTBOX DE VISITAS

End Class
