' Builds a monthly visit temperature report. On load, or when NumericUpDown1 changes, the form
' works out the first and last day of a month, writes them into TextBox1 and TextBox2, and abrir
' queries VISITAS for that range. abrir fills DataGridView1 and appends one pipe-separated line
' per row to ListBox1. Button2 writes a landscape A4 PDF under the user's Documents folder, and
' exoportardatospdf prints the ListBox1 lines, not the grid cells. ListBox1 is therefore the state
' shared by the query and the export, and the PDF contains whatever the list holds when Button2 is
' clicked.
Imports System.Data.OleDb
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class REPORTE_TEMP_IMP
    ''' <summary>
    ''' abrir reuses this connection on every call, opening it before the query and closing it
    ''' after.
    ''' </summary>
    Dim conexionCONSULTA As New OleDbConnection

    Private Sub abrir()
        Try
            conexionCONSULTA.ConnectionString =
            "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVI.mdb;Jet OLEDB:Database Password='<DB_PASSWORD>'"
        Catch ex As Exception
            MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try

        Dim DESDE As Date
        Dim HASTA As Date

        ' These texts are converted with the current culture, the same culture both were written
        ' in.
        DESDE = TextBox1.Text
        HASTA = TextBox2.Text

        conexionCONSULTA.Open()

        'consultar desde a hasta en fecha
        Dim datsetc As DataTable
        Try
            ' Dates are written inside # delimiters in MM/dd/yyyy order whatever the current
            ' culture is. BETWEEN keeps rows on both the first and the last day.
            Dim consultarecepcion As New OleDbDataAdapter("SELECT * FROM VISITAS WHERE FECHA BETWEEN #" + DESDE.ToString("MM/dd/yyyy") + "# AND #" + HASTA.ToString("MM/dd/yyyy") + "#", conexionCONSULTA)
            datsetc = New DataTable
            consultarecepcion.Fill(datsetc)

            DataGridView1.DataSource = datsetc
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1000")
        End Try
        conexionCONSULTA.Close()

        'limpieza
        For i As Integer = 0 To DataGridView1.Rows.Count - 1 Step +1
            ' Appending spaces makes each CLAVE and NOMBRE long enough that the Mid calls below
            ' return exactly 4 and 7 characters. For example, a CLAVE of "12" becomes "12" plus
            ' two spaces, so the list columns line up.
            DataGridView1.Item("CLAVE", i).Value = DataGridView1.Item("CLAVE", i).Value & "                                         "
            DataGridView1.Item("NOMBRE", i).Value = DataGridView1.Item("NOMBRE", i).Value & "                                         "
        Next

        'al list box (propiedades del list box es multiple) en mayusculas
        For i As Integer = 0 To DataGridView1.Rows.Count - 1 Step +1

            ' FECHA, HORA and TEMPERATURA are not padded, so Mid cuts them at 10 characters but
            ' leaves shorter values short. Only the first two fields have a fixed width.
            ListBox1.Items.Add(Mid(DataGridView1.Item("CLAVE", i).Value, 1, 4) +
                               "|" + Mid(DataGridView1.Item("NOMBRE", i).Value, 1, 7) +
                               "|" + Mid(DataGridView1.Item("FECHA", i).Value, 1, 10) +
                                "|" + Mid(DataGridView1.Item("HORA", i).Value, 1, 10) +
                               "|" + Mid(DataGridView1.Item("TEMPERATURA", i).Value, 1, 10))
        Next

        ' These columns are hidden only after the query, so VISITAS must have them or this line
        ' throws. Hidden columns still count in ColumnCount.
        DataGridView1.Columns("ID").Visible = False
        DataGridView1.Columns("VIGENCIA").Visible = False
    End Sub

    Public Sub exoportardatospdf(document As Document)

        Dim pTable As New PdfPTable(DataGridView1.ColumnCount)

        pTable.DefaultCell.Padding = 1
        Dim headerwidths As Single() = Getcolumnaszise(DataGridView1)

        pTable.SetWidths(headerwidths)
        pTable.WidthPercentage = 200
        pTable.DefaultCell.BorderWidth = 1
        pTable.DefaultCell.HorizontalAlignment = Element.ALIGN_CENTER

        Dim fuente As Font
        ' The Courier family is used unless the form font is Consolas. A monospaced face keeps the
        ' padded fields aligned under the CRPT2 header.
        fuente = New Font(If(Me.Font.Name = "Consolas", iTextSharp.text.Font.FontFamily.UNDEFINED, iTextSharp.text.Font.FontFamily.COURIER), 10, If(Me.Font.Bold, iTextSharp.text.Font.UNDEFINED, iTextSharp.text.Font.NORMAL))
        Dim fuente2 As Font
        fuente2 = New Font(If(Me.Font.Name = "Consolas", iTextSharp.text.Font.FontFamily.UNDEFINED, iTextSharp.text.Font.FontFamily.COURIER), 8, If(Me.Font.Bold, iTextSharp.text.Font.UNDEFINED, iTextSharp.text.Font.NORMAL))

        Dim CRPT1 As New Paragraph("SST " + importa_descifrado(My.Settings.CENTRO_TEXTO) + " Archivo creado:" + Now.ToShortDateString + " Reporte:(" + TextBox1.Text + " al " + TextBox2.Text + ")", fuente)
        pTable.HeaderRows = 0
        pTable.DefaultCell.BorderWidth = 0

        document.Add(CRPT1)

        Dim c2 As New Phrase("" + vbCr + "", fuente2)
        document.Add(c2)
        PictureBox1.Refresh()

        ' The header widths match the list layout: four characters for CLAVE, seven for the name,
        ' then ten for the date and ten for the time.
        Dim CRPT2 As New Phrase(" <####|Socio  |dd/mm/aaaa|Hora      |Temp>" + vbCr + "", fuente2)
        document.Add(CRPT2)
        PictureBox1.Refresh()

        'agregar los datos
        Dim conts As Integer = 0
        ' Each list line is wrapped in angle brackets and added as its own phrase. After every
        ' fourth phrase a carriage-return phrase is added, so 10 entries get breaks after the 4th
        ' and the 8th.
        For myr As Integer = 0 To ListBox1.Items.Count - 1 Step +1

            Dim c As New Phrase(" <" & ListBox1.Items(myr) & ">", fuente2)
            c.Font.SetColor(0, 0, 0) 'color letra

            document.Add(c)

            conts += 1
            ' PictureBox1 is made visible by Button2_Click during the export, and this repaints it
            ' while the loop runs on the UI thread.
            PictureBox1.Refresh()
            If conts = 4 Then
                conts = 0
                Dim c3 As New Phrase("" + vbCr + "", fuente2)
                document.Add(c3)
            End If
        Next
        PictureBox1.Refresh()

    End Sub

    ''' <summary>
    ''' Returns each column's width in pixels as a Single, one per grid column, hidden columns
    ''' included.
    ''' </summary>
    Public Function Getcolumnaszise(ByVal dg As DataGridView) As Single()
        Dim values As Single() = New Single(dg.ColumnCount - 1) {}
        For i As Integer = 0 To dg.ColumnCount - 1
            values(i) = CSng(dg.Columns(i).Width)
        Next

        Return values
    End Function

    Private Sub REPORTE_TEMP_IMP_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TextBox3.Text = ""

        PictureBox1.Visible = False
        Button2.Enabled = True

        Dim hoy As DateTime = Now.Date
        ' If today is the 17th, subtracting 16 days gives the 1st. Adding a month and then
        ' subtracting a day gives the month's last day, whether the month has 28 or 31 days.
        Dim firstDayOfMonth As DateTime = hoy.AddDays(-(hoy.Day - 1))
        Dim lastDayOfMonth As DateTime = firstDayOfMonth

        lastDayOfMonth = lastDayOfMonth.AddMonths(1)
        lastDayOfMonth = lastDayOfMonth.AddDays(-1)
        ' The Date is turned into text with the current culture's short date format, and abrir
        ' parses it back the same way.
        TextBox2.Text = lastDayOfMonth
        TextBox1.Text = firstDayOfMonth


        abrir()


    End Sub

    ''' <summary>
    ''' Keeps the characters found in the allowed set and replaces each other character with
    ''' sustituirPor. With "" the others are simply dropped, so "A/B" becomes "AB". Empty input
    ''' returns "".
    ''' </summary>
    Function limpiarCadenaNombreFichero(ByVal cadenaTexto As String, ByVal sustituirPor As String) As String
        limpiarCadenaNombreFichero = ""
        Dim claecorta As String
        Dim lngCadena As String = Len(cadenaTexto)

        If lngCadena > 0 Then
            Dim cadenaNueva As String = " 0123456789abcdefghijklmnñopqrstuvwxyzABCDEFGHIJKLMNÑOPQRSTUVWXYZ-_"
            Dim strTesteo As String

            For intCont As Integer = 1 To lngCadena Step 1
                strTesteo = Mid(cadenaTexto, intCont, 1)
                If InStr(cadenaNueva, strTesteo) Then
                    limpiarCadenaNombreFichero = limpiarCadenaNombreFichero & strTesteo
                Else
                    limpiarCadenaNombreFichero = limpiarCadenaNombreFichero & sustituirPor
                End If
            Next
        End If
        claecorta = limpiarCadenaNombreFichero
        Return limpiarCadenaNombreFichero
    End Function

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        PictureBox1.Visible = True
        PictureBox1.Refresh()

        Button2.Enabled = False
        Button2.Refresh()

        Try

            Dim document As New Document(PageSize.A4.Rotate(), 10.0F, 10.0F, 10.0F, 10.0F)

            ' Replaces up to 20 slashes from the first position with underscores, so the date text
            ' can be used in a file name.
            Dim nombreFich As String = Replace(TextBox1.Text, "/", "_", 1, 20)
            nombreFich = nombreFich + " al " + Replace(TextBox2.Text, "/", "_", 1, 20)

            Dim NOMBRETEMP As String = importa_descifrado(My.Settings.CENTRO_TEXTO)
            NOMBRETEMP = limpiarCadenaNombreFichero(NOMBRETEMP, "")

            nombreFich = nombreFich + " Reporte Temp " + NOMBRETEMP + ".pdf"

            Dim docsfolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "MILETOR GYM PRO")

            If Not System.IO.Directory.Exists(docsfolder) Then
                MkDir(docsfolder)
            End If

            Dim strpath As String = Path.Combine(docsfolder, nombreFich)
            ' FileMode.Create overwrites an existing file, so exporting the same range and name
            ' again replaces the earlier report.
            Dim file As New System.IO.FileStream(strpath, System.IO.FileMode.Create, System.IO.FileAccess.Write, System.IO.FileShare.ReadWrite)
            PdfWriter.GetInstance(document, file)
            document.Open()


            exoportardatospdf(document)

            document.Close()

            ' The path is shown only when the document was closed without an exception.
            TextBox3.Text = strpath

        Catch ex As Exception
            MessageBox.Show("No se puede crear el documento" + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' This runs after success or failure, so the button is always enabled again.
        Button2.Enabled = True
        Button2.Refresh()
        PictureBox1.Visible = False
        PictureBox1.Refresh()
    End Sub

    'mezcla
    Private Sub NumericUpDown1_ValueChanged(sender As Object, e As EventArgs) Handles NumericUpDown1.ValueChanged

        ' abrir appends to the list, so it is cleared here before the new month is loaded.
        ListBox1.Items.Clear()

        Dim hoy As DateTime = Now.Date
        Dim firstDayOfMonth As DateTime = hoy
        ' The month offset, which may be negative, is applied before snapping to day 1. If a 31st
        ' lands in a 30-day month it becomes the 30th, and subtracting 29 days still gives the
        ' 1st.
        firstDayOfMonth = firstDayOfMonth.AddMonths(Convert.ToInt32(NumericUpDown1.Value))

        firstDayOfMonth = firstDayOfMonth.AddDays(-(firstDayOfMonth.Day - 1)) 'PARA OBTENER EL DIA 1 DEL MES

        Dim lastDayOfMonth As DateTime = firstDayOfMonth

        lastDayOfMonth = lastDayOfMonth.AddMonths(1)
        lastDayOfMonth = lastDayOfMonth.AddDays(-1)
        TextBox2.Text = lastDayOfMonth
        TextBox1.Text = firstDayOfMonth

        abrir()

    End Sub

    Private Sub REPORTE_TEMP_IMP_Activated(sender As Object, e As EventArgs) Handles Me.Activated

    End Sub
End Class
