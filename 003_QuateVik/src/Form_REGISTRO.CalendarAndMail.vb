' Shows one member's visit history on the form's month calendar, draws two payment-notice images,
' and emails such an image inline in an HTML message. mostrar_calendario reads the latest sale
' date from one Access database, the visits in a five-month window from a second and the client's
' highest Vig_cliente from a third, then marks all of them on MonthCalendarNEW.
' crear_imagen_VENCIDO and crear_imagen_POR_VENCER render PNG files from the fields
' nombre_usuario1 and fecha_vencimiento1, so those fields must be set first. enviar_correo_VENCIDO
' and enviar_correo build the mail around a file path; both depend on es_conectado_A_internet and
' on DEcodificar1, which leaves its output in the shared field codigo_ok for them to read and
' clear.
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports System.Data.OleDb
Imports System.Text
Imports System.Text.RegularExpressions

Partial Public Class Form_REGISTRO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Connection to the sales database; mostrar_calendario opens and closes it within each call.
    ''' </summary>
    Dim Xconexion As New OleDb.OleDbConnection
    Friend nombre_usuario1 As String
    Friend fecha_vencimiento1 As String
    ''' <summary>
    ''' Holds the output of DEcodificar1 until a mail sender copies it into the SMTP credential and
    ''' resets it to an empty string.
    ''' </summary>
    Dim codigo_ok As String
    ''' <summary>
    ''' Serves two queries in mostrar_calendario against two different database files. Its
    ''' ConnectionString is switched between them, which is only allowed while the connection is
    ''' closed.
    ''' </summary>
    Dim conexionCONSULTA2R As New OleDb.OleDbConnection

    ''' <summary>
    ''' Marks each visit row with a green check, the latest sale date with a gold "1" and the
    ''' client's highest Vig_cliente with a red "$". The visit rows travel through
    ''' DataGridViewVISITAS before they are turned into calendar items.
    ''' </summary>
    Private Sub mostrar_calendario(ByVal num_socio As String)
        ' Resets the visible month to the current one before any marks are added.
        MonthCalendarNEW.ActiveMonth.Month = Now.Month

        Dim ultima_vigencia As String = ""
        ' num_socio is a String compared with a number, so VB converts it to a number here, and a
        ' non-numeric value throws InvalidCastException. When this test fails, no database is
        ' touched and the calendar is only hidden.
        If num_socio <> 1000 And My.Settings.CALEND = True Then
            MonthCalendarNEW.Visible = True
            Dim COMANDO_SELECT2 As OleDb.OleDbCommand
            Dim dtMonth_DIAS_VISITADOS As DataTable
            Dim SQL_DIAS_VISITADOS As Object
            Dim objAdaptadorMESES_VISITADOS As OleDb.OleDbDataAdapter

            Dim fecha_actual As Date
            Dim fecha_ultima_vigencia1 As Date

            Dim lunes As Date
            Dim martes As Date
            Dim miercoles As Date
            Dim jueves As Date
            Dim viernes As Date
            Dim sabado As Date
            Dim domingo As Date

            Dim quincena1 As Date

            Try
                Xconexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVE.mdb;Jet OLEDB:Database Password='<DBVE_PASSWORD>'"

            Catch ex As Exception

                MsgBox("Error.", MsgBoxStyle.Critical, "ERROR EN CONEXION")

            End Try

            ' Open sits outside any Try, so a missing or locked database file throws out of this
            ' method to its caller.
            Xconexion.Open()

            Try
                Dim sql As String = "SELECT Max(FECHA) As ValorMaximo FROM VENTAS where NUM_CLIENTE = ?"
                COMANDO_SELECT2 = New OleDb.OleDbCommand(sql, Xconexion)
                COMANDO_SELECT2.Parameters.AddWithValue("?", num_socio)
                ' Max over no matching rows returns DBNull, whose ToString is an empty string; the
                ' fallback further down checks for exactly that.
                ultima_vigencia = COMANDO_SELECT2.ExecuteScalar().ToString()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1")
            End Try

            Xconexion.Close()

            fecha_actual = #1/28/2016#
            fecha_ultima_vigencia1 = #1/28/2016#

            Try
                conexionCONSULTA2R.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVI.mdb;Jet OLEDB:Database Password='<DBVI_PASSWORD>'"
            Catch ex As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try

            Dim fecha_ultima_vigencia_ventas As Date

            fecha_ultima_vigencia_ventas = #1/28/2016#

            fecha_actual = Now()
            Dim hoy As Date

            hoy = fecha_actual.Date

            Dim otro_hoy As String = ""
            SQL_DIAS_VISITADOS = ""

            ' With no sale on record, the current moment is used instead, so the visit window
            ' still ends today and the gold mark falls on today.
            If ultima_vigencia = "" Then ultima_vigencia = fecha_actual.ToString()
            ' The string is parsed with the current culture, which is also the culture that
            ' produced it.
            fecha_actual = Convert.ToDateTime(ultima_vigencia)

            ' The window runs from five months before the latest sale up to today. For example, a
            ' last sale two months ago starts the window seven months ago. Access reads #...#
            ' literals as month/day/year, hence the fixed format; only the member key is passed as
            ' a parameter.
            SQL_DIAS_VISITADOS = "SELECT * FROM VISITAS WHERE FECHA BETWEEN #" & DateAdd(DateInterval.Month, -5, fecha_actual).ToString("MM/dd/yyyy") & "# AND #" & Date.Now.Date.ToString("MM/dd/yyyy") & "# AND CLAVE=?"

            conexionCONSULTA2R.Open()

            Try

                objAdaptadorMESES_VISITADOS = New OleDb.OleDbDataAdapter(SQL_DIAS_VISITADOS, conexionCONSULTA2R)
                ' OLE DB parameters bind by position, so this value fills the single ? after
                ' CLAVE.
                objAdaptadorMESES_VISITADOS.SelectCommand.Parameters.AddWithValue("?", num_socio)
                dtMonth_DIAS_VISITADOS = New DataTable
                objAdaptadorMESES_VISITADOS.Fill(dtMonth_DIAS_VISITADOS)

                ' The marking loop below reads visit dates back from this grid rather than from
                ' the DataTable. On a failed query the grid is emptied, so no green marks are
                ' drawn.
                DataGridViewVISITAS.DataSource = dtMonth_DIAS_VISITADOS
            Catch ex As Exception
                DataGridViewVISITAS.DataSource = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR VISITAS_R // 1000")
            End Try

            ' Closed before the connection is pointed at the client database, because setting
            ' ConnectionString on an open connection throws.
            conexionCONSULTA2R.Close()

            Try
                conexionCONSULTA2R.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='<DATA1_PASSWORD>'"
            Catch ex As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try

            conexionCONSULTA2R.Open()

            Dim COMANDO_SELECT As OleDb.OleDbCommand
            Try
                Dim sql As String = "SELECT Max(Vig_cliente) As ValorMaximo FROM CLIENTES where ID = ?"
                COMANDO_SELECT = New OleDb.OleDbCommand(sql, conexionCONSULTA2R)
                COMANDO_SELECT.Parameters.AddWithValue("?", num_socio)
                ' When the client has no row, Max yields DBNull and CStr of it throws. The catch
                ' shows a message box, and the red mark keeps the value assigned before the query.
                fecha_ultima_vigencia_ventas = Convert.ToDateTime(CStr(COMANDO_SELECT.ExecuteScalar()))
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1")
            End Try

            conexionCONSULTA2R.Close()

            ' Holds 366 items, enlarged below when there are more visit rows. Each visit row takes
            ' one slot and two more marks follow it. Several visits on one day each use their own slot.
            Dim dates(365) As Pabo.Calendar.DateItem

            dates.Initialize()
            fecha_actual = Now()
            hoy = fecha_actual.Date
            otro_hoy = hoy.ToShortDateString
            Dim prueba As Date = otro_hoy

            'AGREGA A CADA CONTROL LA FECHA, YA CON LOS DATOS PUESTOS, SIMPLEMENTE SE MUESTRAN

            MonthCalendarNEW.Dates.Clear()
            ' Index of the last filled slot; it stays 0 when there are no visit rows.
            Dim cont As Integer = 0

            Dim Registros_verdes As Integer
            Registros_verdes = DataGridViewVISITAS.Rows.Count
            ' ReDim without Preserve replaces the array. The upper bound is at least rows+1, so
            ' both extra marks always fit. With 400 rows the bound is 401: visits go to 0-399,
            ' gold to 400 and red to 401. With 3 rows the bound stays 365: visits go to 0-2, gold
            ' to 3 and red to 4.
            ReDim dates(Math.Max(365, Registros_verdes + 1))


            For i As Integer = 0 To Registros_verdes - 1 Step 1

                dates(i) = New Pabo.Calendar.DateItem()

                ' Rows are read by the column name FECHA, so the grid must still be bound to the
                ' visit query result at this point.
                prueba = Convert.ToDateTime(DataGridViewVISITAS.Item("FECHA", i).Value)

                ' Rebuilt from year, month and day to drop any time of day, so the mark covers the
                ' whole day.
                dates(i).Date = New Date(prueba.Year, prueba.Month, prueba.Day)

                dates(i).BackColor1 = Color.DarkGreen

                dates(i).BackColor2 = Color.Green

                dates(i).BoldedDate = True

                dates(i).DateColor = Color.White

                dates(i).Text = "✓"

                cont = i

            Next

            ' By this point ultima_vigencia is never empty, because of the fallback to the current
            ' moment above.
            prueba = Convert.ToDateTime(ultima_vigencia)

            ' With no visit rows, cont is still 0 here, so the gold mark lands in slot 1 and slot
            ' 0 stays Nothing.
            cont = cont + 1

            dates(cont) = New Pabo.Calendar.DateItem()

            dates(cont).Date = New Date(prueba.Year, prueba.Month, prueba.Day)

            dates(cont).BackColor1 = Color.Gold

            dates(cont).BackColor2 = Color.Gold

            dates(cont).BoldedDate = True

            dates(cont).DateColor = Color.White

            dates(cont).Text = "1"
            dates(cont).TextColor = Color.Black


            prueba = Convert.ToDateTime(fecha_ultima_vigencia_ventas)

            cont = cont + 1

            dates(cont) = New Pabo.Calendar.DateItem()

            dates(cont).Date = New Date(prueba.Year, prueba.Month, prueba.Day)

            dates(cont).BackColor1 = Color.Red

            dates(cont).BackColor2 = Color.Red

            dates(cont).BoldedDate = True

            dates(cont).DateColor = Color.White

            dates(cont).Text = "$"


            ' The whole array, including the Nothing slots after the red mark, is handed to the
            ' calendar in one call.
            MonthCalendarNEW.AddDateInfo(dates)
        Else
            ' With the CALEND setting off or a member number of 1000, the calendar is just hidden.
            MonthCalendarNEW.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Draws the overdue notice and overwrites VENCIDO.png under C:\VELNOTOR\gym\tic. The folder
    ''' must exist, or Save throws.
    ''' </summary>
    Sub crear_imagen_VENCIDO()
        Dim cantidad_productos As Integer = 0

        cantidad_productos = 13

        ' 13 × 24 gives a 312-pixel-tall image, so the last text line at y=270 in a 14-point font
        ' still fits.
        Dim height As Integer = cantidad_productos * 24

        'PARA CREAR LA IMAGEN
        Dim artwork As New Bitmap(765, height, PixelFormat.Format32bppRgb)
        Dim printGraphics As Graphics = Graphics.FromImage(artwork)

        Dim Fondo_color As Color = New Color()
        Fondo_color = Color.White


        Dim blanco As New SolidBrush(Fondo_color)

        'AQUI PINTAS COMO SI FUERA ROTRING, EL RECTANGULO O FIGURA GEOMETRICA 
        Dim pointRectangulo As New Point(5, 7)
        Dim rectangle As New Rectangle(0, 0, 765, height)

        ' Cover the background with a white rectangle.
        printGraphics.FillRectangle(blanco, rectangle)

        Dim printFont As New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        ' x=613 puts the small two-line credit block in the top-right corner of the 765-pixel-wide
        ' image.
        pointRectangulo = New Point(613, 5)

        Fondo_color = New Color()
        Fondo_color = Color.Black


        blanco = New SolidBrush(Fondo_color)

        'NOMBRE DEL SISTEMA
        printGraphics.DrawString("VelnoTor Technologies.", printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(613, 20)
        printGraphics.DrawString("fb.me/VelnoTorMX", printFont, New SolidBrush(Color.Blue), pointRectangulo)

        printFont = New Font("Consolas", 22, FontStyle.Bold)

        printFont = New Font(printFont, FontStyle.Bold)
        Dim Arial_black_gold As System.Drawing.Font


        Fondo_color = New Color()
        Fondo_color = Color.Green

        Dim Verde_FONDO As System.Drawing.Font
        Dim Rojo_FONDO As System.Drawing.Font

        Fondo_color = New Color()
        Fondo_color = Color.Red

        Fondo_color = New Color()
        Fondo_color = Color.Orange


        pointRectangulo = New Point(10, 3)

        Fondo_color = New Color()
        Fondo_color = Color.Red

        blanco = New SolidBrush(Fondo_color)
        ' The title is drawn in red at the top left, above the header picture that starts at y=45.
        printGraphics.DrawString("PAGO - VENCIDO", printFont, blanco, pointRectangulo)

        Fondo_color = New Color()
        Fondo_color = Color.Black

        pointRectangulo = New Point(5, 7)
        blanco = New SolidBrush(Fondo_color)
        printFont = New Font("Consolas", 14, FontStyle.Bold)

        pointRectangulo = New Point(10, 170)


        printGraphics.DrawString(" ", printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(10, 195)

        ' nombre_usuario1 and fecha_vencimiento1 are read as they stand at call time; an empty
        ' value leaves only the label text on the line.
        printGraphics.DrawString("Estimado socio: " & nombre_usuario1, printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(10, 220)

        printGraphics.DrawString("Le invitamos a ponerse al corriente con su pago VENCIDO: " & fecha_vencimiento1, printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(10, 245)


        printGraphics.DrawString("Es importante pagar a tiempo para dar continuidad en su entrenamiento.", printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(10, 270)
        ' The signature is taken from Label12 on the default instance of Form_PRINCIPAL, the same
        ' text the mail senders use as display name.
        printGraphics.DrawString("Gracias, Atentamente, " & Form_PRINCIPAL.Label12.Text & ".", printFont, blanco, pointRectangulo)

        Dim puntos_origen As New Point(5, 36)
        Dim puntos_final As New Point(0, 0)

        Dim Linea_NEGRA As New System.Drawing.Pen(blanco)


        Dim EMPRESA As New Point(5, 0)
        Dim DIRECCION_EMPRESA As New Point(600, 0)


        ' The header picture is scaled into 761×120 at (2,45), between the title and the text
        ' lines. The Image must not be Nothing, or DrawImage throws ArgumentNullException.
        printGraphics.DrawImage(PictureBox_ENCABEZADO.Image, 2, 45, 761, 120)

        Dim Secuencia_Filas As Integer = 0

        ' Watermark: 27 passes (i = 0 to 26) each draw the repeated line with alpha 1 of 255, so
        ' it barely shows over white. Each pass starts 50i pixels further left, plus a random 0-10
        ' offset, and 25 pixels lower. For example, i=4 with LINE=7 draws at x=-193, y=90. Rows
        ' below y=312 fall outside the bitmap.
        For i = 0 To 2 * cantidad_productos Step 1

            Dim LINE As Integer = 0
            ' Rnd returns a value in [0,1), so Int(11 * Rnd()) gives a whole number from 0 to 10.
            LINE = CInt(Int((11 * Rnd()) + CSng(0)))

            Using marca As New Font("Verdana", 22, FontStyle.Bold), tinta As New SolidBrush(Color.FromArgb(1, 0, 0, 0))
                printGraphics.DrawString("VelnoTor Technologies VelnoTor Technologies VelnoTor Technologies VelnoTor Technologies VelnoTor Technologies",
                marca, tinta,
                (50 * i * -1) + LINE, (i * 25) - 10)
            End Using
        Next


        'PARA GUADAR LA IMAGEN NUEVA
        printGraphics.Dispose()
        ' Any existing VENCIDO.png is overwritten, so the file always holds the last member
        ' rendered.
        artwork.Save("C:\VELNOTOR\gym\tic\VENCIDO.png", ImageFormat.Png)
        artwork.Dispose()
        printFont.Dispose()
        blanco.Dispose()
        Linea_NEGRA.Dispose()

    End Sub

    ''' <summary>
    ''' Same layout and watermark as crear_imagen_VENCIDO, but with an orange "Vigencia: Próxima a
    ''' Vencer" title and a next-payment line, saved to POR_VENCER.png. It reads nombre_usuario1,
    ''' fecha_vencimiento1 and Form_PRINCIPAL.Label12 at call time, and the header picture must be
    ''' loaded.
    ''' </summary>
    Sub crear_imagen_POR_VENCER()
        Dim cantidad_productos As Integer = 0

        cantidad_productos = 13

        Dim height As Integer = cantidad_productos * 24

        'PARA CREAR LA IMAGEN
        Dim artwork As New Bitmap(765, height, PixelFormat.Format32bppRgb)
        Dim printGraphics As Graphics = Graphics.FromImage(artwork)

        Dim Fondo_color As Color = New Color()
        Fondo_color = Color.White


        Dim blanco As New SolidBrush(Fondo_color)

        'AQUI PINTAS COMO SI FUERA ROTRING, EL RECTANGULO O FIGURA GEOMETRICA 
        Dim pointRectangulo As New Point(5, 7)
        Dim rectangle As New Rectangle(0, 0, 765, height)

        ' Cover the background with a white rectangle.
        printGraphics.FillRectangle(blanco, rectangle)

        Dim printFont As New Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)
        pointRectangulo = New Point(613, 5)

        Fondo_color = New Color()
        Fondo_color = Color.Black


        blanco = New SolidBrush(Fondo_color)

        'NOMBRE DEL SISTEMA
        printGraphics.DrawString("VelnoTor Technologies.", printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(613, 20)
        printGraphics.DrawString("fb.me/VelnoTorMX", printFont, New SolidBrush(Color.Blue), pointRectangulo)

        pointRectangulo = New Point(460, 390)
        Fondo_color = New Color()
        Fondo_color = Color.Black

        blanco = New SolidBrush(Fondo_color)


        printFont = New Font("Consolas", 22, FontStyle.Bold)

        printFont = New Font(printFont, FontStyle.Bold)
        Dim Arial_black_gold As System.Drawing.Font


        Fondo_color = New Color()
        Fondo_color = Color.Green

        Dim Verde_FONDO As System.Drawing.Font
        Dim Rojo_FONDO As System.Drawing.Font

        Fondo_color = New Color()
        Fondo_color = Color.Red

        Fondo_color = New Color()
        Fondo_color = Color.Orange


        pointRectangulo = New Point(10, 3)

        Fondo_color = New Color()
        Fondo_color = Color.Orange

        blanco = New SolidBrush(Fondo_color)
        ' Same font and position as the overdue title, only the text and the orange brush differ.
        printGraphics.DrawString("Vigencia: Próxima a Vencer", printFont, blanco, pointRectangulo)

        Fondo_color = New Color()
        Fondo_color = Color.Black

        pointRectangulo = New Point(5, 7)
        blanco = New SolidBrush(Fondo_color)
        printFont = New Font("Consolas", 14, FontStyle.Bold)

        pointRectangulo = New Point(10, 170)


        printGraphics.DrawString(" ", printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(10, 195)

        printGraphics.DrawString("Estimado socio: " & nombre_usuario1, printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(10, 220)

        ' fecha_vencimiento1 is appended as plain text, so it appears in whatever format the
        ' caller stored.
        printGraphics.DrawString("La fecha para realizar su próximo pago es: " & fecha_vencimiento1, printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(10, 245)


        printGraphics.DrawString("Es importante pagar a tiempo para dar continuidad en su entrenamiento.", printFont, blanco, pointRectangulo)

        pointRectangulo = New Point(10, 270)
        printGraphics.DrawString("Gracias, Atentamente, " & Form_PRINCIPAL.Label12.Text & ".", printFont, blanco, pointRectangulo)

        Dim puntos_origen As New Point(5, 36)
        Dim puntos_final As New Point(0, 0)

        Dim Linea_NEGRA As New System.Drawing.Pen(blanco)


        Dim EMPRESA As New Point(5, 0)
        Dim DIRECCION_EMPRESA As New Point(600, 0)


        printGraphics.DrawImage(PictureBox_ENCABEZADO.Image, 2, 45, 761, 120)

        Dim Secuencia_Filas As Integer = 0

        ' Same 27-pass faint watermark as the overdue image; it does not depend on the member
        ' data.
        For i = 0 To 2 * cantidad_productos Step 1

            Dim LINE As Integer = 0
            LINE = CInt(Int((11 * Rnd()) + CSng(0)))

            Using marca As New Font("Verdana", 22, FontStyle.Bold), tinta As New SolidBrush(Color.FromArgb(1, 0, 0, 0))
                printGraphics.DrawString("VelnoTor Technologies VelnoTor Technologies VelnoTor Technologies VelnoTor Technologies VelnoTor Technologies",
                marca, tinta,
                (50 * i * -1) + LINE, (i * 25) - 10)
            End Using
        Next


        'PARA GUADAR LA IMAGEN NUEVA
        printGraphics.Dispose()
        ' Save throws if the folder is missing, and any existing POR_VENCER.png is overwritten.
        artwork.Save("C:\VELNOTOR\gym\tic\POR_VENCER.png", ImageFormat.Png)
        artwork.Dispose()
        printFont.Dispose()
        blanco.Dispose()
        Linea_NEGRA.Dispose()


    End Sub

    ''' <summary>
    ''' Rebuilds the string one character at a time: for position i, Asc gives the code, clave(i) is
    ''' subtracted and Chr turns the result back into a character. The result goes to the field
    ''' codigo_ok, not to a return value. clave has 26 slots, so an input longer than 26 characters
    ''' throws IndexOutOfRangeException. Asc and Chr use the system ANSI code page.
    ''' </summary>
    Public Sub DEcodificar1(ByVal cifrado1 As String)
        Dim clave(25) As Integer

        'LLAVE PARA QUE SE CIFRE DE LA SEGUENTE FORMA

        'CADA VALOR SE RESTA AL VALOR ASCII DEL CARACTER EN LA MISMA POSICION

        clave(0) = 0
        clave(1) = 0
        clave(2) = 0
        clave(3) = 0
        clave(4) = 0
        clave(5) = 0
        clave(6) = 0
        clave(7) = 0
        clave(8) = 0
        clave(9) = 0
        clave(10) = 0
        clave(11) = 0
        clave(12) = 0
        clave(13) = 0
        clave(14) = 0
        clave(15) = 0
        clave(16) = 0
        clave(17) = 0
        clave(18) = 0
        clave(19) = 0
        clave(20) = 0
        clave(21) = 0
        clave(22) = 0
        clave(23) = 0
        clave(24) = 0
        clave(25) = 0

        Dim resta As Integer = 0

        Dim codificado As String
        codificado = cifrado1

        Dim nuevo As Integer = codificado.Length - 1
        Dim resultado As String = ""
        For i = 0 To nuevo

            'CADA ESPACIO CON LA LLAVE DA UN VALOR, ESTO VALOR SE GUARDA EN EL VECTOR CLAVE(i)
            resta = Asc(New String(codificado.ToCharArray(i, 1))) ' CARACTER QUE SERA CODIFICADO SE CONVIERTE A VALOR QUE LE CORRESPONDE EN EL CODIGO ASCII
            ' Concatenation builds a new string on each pass, which is fine for inputs of at most
            ' 26 characters.
            resultado = resultado & Chr(resta - clave(i))


        Next

        ' The caller reads codigo_ok right after this call; the field is the only output.
        codigo_ok = resultado

        resultado = ""

    End Sub

    ''' <summary>
    ''' Sends the overdue notice: Titulo becomes the subject, and the file at Archivo_a_enviar is
    ''' embedded in the HTML part. Nothing is sent unless correo1 has more than 7 characters.
    ''' </summary>
    Public Sub enviar_correo_VENCIDO(ByVal Titulo As String, ByVal Mensaje As String, ByVal correo1 As String, ByVal correo2 As String, ByVal correo3 As String, ByVal correo4 As String, ByVal correo5 As String,
                              ByVal correo6 As String, ByVal correo7 As String, ByVal Archivo_a_enviar As String)

        ' VB's And evaluates every operand, so the internet check still runs when the network is
        ' down, the file is missing (Dir returns "") or correo1 is too short. When any test fails,
        ' no mail is built.
        If My.Computer.Network.IsAvailable = True And Dir(Archivo_a_enviar) <> "" And es_conectado_A_internet() = True And Len(correo1) > 7 Then

            Dim Message As New System.Net.Mail.MailMessage()

            'AGREGA EL DESTINATARIO
            If Len(correo1) > 7 Then
                ' Addresses are checked only by length, so a malformed address longer than 7
                ' characters makes Add throw FormatException out of this method.
                Message.[To].Add(correo1)
            End If

            If Len(correo1) > 7 Then
                ' A blind copy goes to the same mailbox that is set as sender below.
                Message.Bcc.Add("contacto@renvovel.com")
            End If

            If Len(correo2) > 7 Then
                Message.To.Add(correo2)
            End If

            If Len(correo3) > 7 Then
                Message.To.Add(correo3)
            End If

            If Len(correo4) > 7 Then
                Message.To.Add(correo4)
            End If

            If Len(correo5) > 7 Then
                Message.To.Add(correo5)
            End If

            If Len(correo6) > 7 Then
                Message.To.Add(correo6)
            End If

            If Len(correo7) > 7 Then
                Message.To.Add(correo7)
            End If

            'AGREGA EL EMISOR
            Dim mailFrom As New MailAddress("contacto@renvovel.com", Form_PRINCIPAL.Label12.Text, Encoding.UTF8)
            ' The display name is Label12's text, encoded as UTF-8 so accented characters survive
            ' in the header.
            Message.From = mailFrom

            Message.Subject = Titulo
            Message.SubjectEncoding = Encoding.UTF8


            Dim copy As String = Archivo_a_enviar
            Dim att As New System.Net.Mail.Attachment(copy)

            att.Name = "att1.jpg"

            'INCORPORA
            Message.BodyEncoding = Encoding.UTF8
            Message.IsBodyHtml = True

            ' The plain-text part is added first and the HTML part second; mail clients prefer the
            ' last alternative they support, so HTML readers see the image page and others see the
            ' one-line text.
            Dim Vista_HTML As AlternateView = AlternateView.CreateAlternateViewFromString("PAGO VENCIDO.", Encoding.UTF8, "text/plain")
            Dim Vista_PNG = AlternateView.CreateAlternateViewFromString("<h2>AVISO DE PAGO VENCIDO: </h2><hr /><img src='cid:imagen' /><hr />Este correo fue enviado de forma automática, si ya realizó su pago haga caso omiso.", Encoding.UTF8, "text/html")


            Dim recurso As New LinkedResource(copy, "image/jpeg")

            ' This ContentId must equal the cid in the HTML img src, or the image shows as a
            ' broken link.
            recurso.ContentId = "imagen"

            'Primero se pone en HTML.
            Vista_PNG.LinkedResources.Add(recurso)
            Message.AlternateViews.Add(Vista_HTML)
            Message.AlternateViews.Add(Vista_PNG)

            Dim Smtp_Server As New SmtpClient("smtpout.secureserver.net")

            Dim Mensaje_cifrado As String = "<SMTP_PASSWORD>"

            ' Fills codigo_ok, so this call must come before the credential is built on the next
            ' line.
            DEcodificar1(Mensaje_cifrado)


            Smtp_Server.Credentials = New Net.NetworkCredential("contacto@renvovel.com", codigo_ok)
            ' Cleared right away, so the decoded text stays in the form field only while the
            ' credential is created.
            codigo_ok = ""

            Smtp_Server.Port = 3535
            Smtp_Server.Host = "smtpout.secureserver.net"

            ' With EnableSsl, SmtpClient upgrades the plain connection through STARTTLS on this
            ' port rather than opening it with implicit TLS.
            Smtp_Server.EnableSsl = True

            ' Only SmtpException is caught, so a refused send ends without any message. Any other
            ' exception still disposes att through Finally and then leaves the method.
            Try
                'COMANDO QUE ENVIA EL EMAIL
                Smtp_Server.Send(Message)
            Catch ex As SmtpException
                Message.Dispose()
                recurso.Dispose()
            Finally
                att.Dispose()
            End Try
            Message.Dispose()
            recurso.Dispose()
        Else
            es_conectado_A_internet()
            If Dir(Archivo_a_enviar) <> "" Then

            Else

            End If

        End If
    End Sub

    ''' <summary>
    ''' Same steps as enviar_correo_VENCIDO, including the length rule on correo1, the blind copy
    ''' and the shared credential flow. Only the plain-text line and the HTML heading speak of an
    ''' upcoming due date.
    ''' </summary>
    Public Sub enviar_correo(ByVal Titulo As String, ByVal Mensaje As String, ByVal correo1 As String, ByVal correo2 As String, ByVal correo3 As String, ByVal correo4 As String, ByVal correo5 As String,
                              ByVal correo6 As String, ByVal correo7 As String, ByVal Archivo_a_enviar As String)

        ' Same all-operand And as in enviar_correo_VENCIDO, so the web probe runs on every call.
        If My.Computer.Network.IsAvailable = True And Dir(Archivo_a_enviar) <> "" And es_conectado_A_internet() = True And Len(correo1) > 7 Then

            Dim Message As New System.Net.Mail.MailMessage()

            'AGREGA EL DESTINATARIO
            If Len(correo1) > 7 Then
                Message.[To].Add(correo1)
            End If

            If Len(correo1) > 7 Then
                Message.Bcc.Add("contacto@renvovel.com")
            End If

            If Len(correo2) > 7 Then
                Message.To.Add(correo2)
            End If

            If Len(correo3) > 7 Then
                Message.To.Add(correo3)
            End If

            If Len(correo4) > 7 Then
                Message.To.Add(correo4)
            End If

            If Len(correo5) > 7 Then
                Message.To.Add(correo5)
            End If

            If Len(correo6) > 7 Then
                Message.To.Add(correo6)
            End If

            If Len(correo7) > 7 Then
                Message.To.Add(correo7)
            End If

            'AGREGA EL EMISOR
            Dim mailFrom As New MailAddress("contacto@renvovel.com", Form_PRINCIPAL.Label12.Text, Encoding.UTF8)
            Message.From = mailFrom

            Message.Subject = Titulo
            Message.SubjectEncoding = Encoding.UTF8


            Dim copy As String = Archivo_a_enviar
            Dim att As New System.Net.Mail.Attachment(copy)

            att.Name = "att1.jpg"

            'INCORPORA
            Message.BodyEncoding = Encoding.UTF8
            Message.IsBodyHtml = True

            Dim Vista_HTML As AlternateView = AlternateView.CreateAlternateViewFromString("Recordatorio: Próximo a vencer.", Encoding.UTF8, "text/plain")
            ' The HTML part refers to the embedded picture as cid:imagen, which ties it to the
            ' ContentId set below.
            Dim Vista_PNG = AlternateView.CreateAlternateViewFromString("<h2>Próximo a Vencer: </h2><hr /><img src='cid:imagen' /><hr />Este correo fue enviado de forma automática.", Encoding.UTF8, "text/html")


            Dim recurso As New LinkedResource(copy, "image/jpeg")

            recurso.ContentId = "imagen"

            'Primero se pone en HTML.
            Vista_PNG.LinkedResources.Add(recurso)
            Message.AlternateViews.Add(Vista_HTML)
            Message.AlternateViews.Add(Vista_PNG)

            Dim Smtp_Server As New SmtpClient("smtpout.secureserver.net")

            Dim Mensaje_cifrado As String = "<SMTP_PASSWORD>"

            ' Fills codigo_ok for the NetworkCredential built next; the field is cleared again
            ' right after.
            DEcodificar1(Mensaje_cifrado)


            Smtp_Server.Credentials = New Net.NetworkCredential("contacto@renvovel.com", codigo_ok)
            codigo_ok = ""

            Smtp_Server.Port = 3535
            Smtp_Server.Host = "smtpout.secureserver.net"

            Smtp_Server.EnableSsl = True

            Try
                'COMANDO QUE ENVIA EL EMAIL
                Smtp_Server.Send(Message)
            Catch ex As SmtpException
                Message.Dispose()
                recurso.Dispose()
            Finally
                att.Dispose()
            End Try
            Message.Dispose()
            recurso.Dispose()
        Else
            es_conectado_A_internet()
            If Dir(Archivo_a_enviar) <> "" Then

            Else

            End If

        End If
    End Sub

    ''' <summary>
    ''' Requests a fixed public web page and treats any response as being online. Any exception,
    ''' such as a DNS failure, a timeout or an HTTP error status raised by GetResponse, returns
    ''' False. The call is synchronous, so the calling thread waits for the request to finish.
    ''' </summary>
    Public Function es_conectado_A_internet() As Boolean

        Dim web As System.Net.WebRequest
        web = System.Net.WebRequest.Create(New Uri("https://espanol.yahoo.com/"))
        Try
            ' Closing the response releases the underlying connection; only the fact that a
            ' response arrived matters.
            web.GetResponse().Close()
            web = Nothing
            Return True
        Catch ex As Exception
            web = Nothing
            Return False
        End Try

    End Function

    Public Function validarEmail(ByVal email As String) As Boolean
        Dim RegexEmail As String = "\w+([-+.']\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*"

        If Regex.IsMatch(email, RegexEmail) Then
            ' IsMatch alone accepts an address buried inside other text; removing every match and
            ' requiring an empty remainder rejects any leftover characters.
            If Regex.Replace(email, RegexEmail, String.Empty).Length = 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

End Class
