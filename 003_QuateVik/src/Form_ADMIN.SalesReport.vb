Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Data.Odbc
Imports System.Net.Mail
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Form_ADMIN
    Inherits Form

    ''' <summary>
    ''' Clicking runs the whole sales search. The handler passes no arguments, so the search reads
    ''' its inputs from the form's controls and fields as they stand at that moment.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        buscar_ventas()
    End Sub

    ''' <summary>
    ''' Builds a date range from the month in Label95 and the year in ComboBox2, or the current year
    ''' when ComboBox2 is empty. It picks one of four queries by ListBox3.SelectedIndex and loads
    ''' the VENTAS rows into DataGridView2. For index 1 or 2 it tallies tickets and amounts into
    ''' DataGrid_CHART, the FORM_CHART labels and its two chart series. It then totals column 9 into
    ''' Label5 and formats the grid, opening conexionCONSULTA here and closing it near the end.
    ''' </summary>
    Private Sub buscar_ventas()
        ' The matching reset to the Default cursor is the method's last statement, after the Try
        ' block and the connection Close.
        Me.Cursor = Cursors.WaitCursor

        ' A new DataTable is assigned to tabla inside the Try on each call, and it becomes the
        ' grid's data source.
        Dim tabla As DataTable

        'consulta dias del mes

        Dim fecha_txt As String
        Try
            ' Setting ConnectionString on an open connection throws, and the empty Catch then
            ' keeps the previous string. The Close below runs only after this line, so the order
            ' matters on a second call that finds the connection open.
            conexionCONSULTA.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVE.mdb;Jet OLEDB:Database Password='DB_PASSWORD_PLACEHOLDER'"
        Catch ex As Exception

        End Try
        Clipboard.Clear()
        ' Closing first lets Open run even when a previous call left the connection open. Open is
        ' outside the Try, so a failure to open propagates to the caller.
        If conexionCONSULTA.State = ConnectionState.Open Then
            conexionCONSULTA.Close()
        End If
        conexionCONSULTA.Open()

        Dim otro_valor_F As Date
        otro_valor_F = #1/28/2016#
        Dim otro_valor_I As Date
        otro_valor_I = #1/28/2016#
        Dim fecha_hoy As Date
        fecha_hoy = Date.Now.Date

        ' Label95 supplies the month number. Val gives 0 for empty or non-numeric text, so the
        ' month falls back to 1.
        If Val(Label95.Text) = 0 Then
            Label95.Text = "1"
        End If

        ' fecha_I becomes the first day of the chosen month and fecha_F its last day. Both feed
        ' the month query and the Label92 and Label93 texts.
        Dim fecha_I As Date
        Dim fecha_F As Date

        ' An empty ComboBox2 means the current year. That year is written into Label81, and the
        ' year bounds further down read Label81 under the same empty test, so both places agree on
        ' which year is used.
        If ComboBox2.Text = "" Then
            Dim xx_A As Integer = Date.Now.Year
            ' The Integer year becomes Label81's text by implicit conversion, as its plain digits
            ' with no separators.
            Label81.Text = xx_A
            ' Pads the month to two digits. Month 3 becomes "01/03/" followed by the year, and
            ' month 11 becomes "01/11/" followed by the year.
            If Val(Label95.Text) < 10 Then
                fecha_txt = "01/0" & Label95.Text & "/" & Label81.Text
            Else
                fecha_txt = "01/" & Label95.Text & "/" & Label81.Text
            End If

        Else
            ' The same two-digit month padding is used, with the ComboBox2 text taken as the year
            ' exactly as typed. Month 7 with year text Y gives "01/07/Y". A year text that is not
            ' a number fails in the conversion to fecha_I, which runs before the Try, so the
            ' exception reaches the click handler.
            If Val(Label95.Text) < 10 Then
                fecha_txt = "01/0" & Label95.Text & "/" & ComboBox2.Text
            Else
                fecha_txt = "01/" & Label95.Text & "/" & ComboBox2.Text
            End If
        End If
        ' The string is built day first and converted with the current culture. It names the first
        ' of the month only under a day/month/year culture.
        fecha_I = fecha_txt

        ' The "/" in a custom format string is replaced by the current culture's date separator,
        ' so this label shows slashes only where that separator is "/".
        Label92.Text = fecha_I.ToString("dd/MM/yyyy")

        fecha_F = fecha_I
        ' Adding one month to the 1st gives the 1st of the next month, and the next line steps
        ' back one day to the last day of the chosen month. Month 4 ends on day 30, and month 2
        ' ends on day 28 or 29. Each result is turned into day-first text and converted back to
        ' Date with the current culture. A day-first culture keeps the value, but under a
        ' month-first culture day and month trade places, or the conversion throws once the day
        ' exceeds 12.
        fecha_F = (fecha_F.AddMonths(1)).ToString("dd/MM/yyyy")
        fecha_F = (fecha_F.AddDays(-1)).ToString("dd/MM/yyyy")
        ' Label93 shows the month's last day in the same day-first text as Label92, with the
        ' culture's separator in place of "/".
        Label93.Text = fecha_F.ToString("dd/MM/yyyy")

        ' These are the year bounds for ListBox3 index 2. Each is built as text for the first or
        ' last day of the year and converted with the current culture, the same way as fecha_I.
        Dim FECHAS_YEAR_I As Date
        Dim FECHAS_YEAR_F As Date
        ' This is the same empty test as the month branch above, so Label81 has just been set to
        ' the current year whenever this branch reads it.
        If ComboBox2.Text = "" Then
            ' "31/12/" only converts when the culture reads day first. These conversions run
            ' outside the Try.
            FECHAS_YEAR_I = "01/01/" + Label81.Text
            FECHAS_YEAR_F = "31/12/" + Label81.Text
        Else
            ' With a year text Y the range runs from "01/01/Y" to "31/12/Y", as typed in
            ' ComboBox2.
            FECHAS_YEAR_I = "01/01/" + ComboBox2.Text
            FECHAS_YEAR_F = "31/12/" + ComboBox2.Text
        End If
        ' The Try covers the query, the chart tallies, the total and the grid formatting. Its
        ' Catch shows the message, and the method then goes on to close the connection and reset
        ' the labels.
        Try


            'paso 1
            Dim Consultar_productos As String
            ' If ListBox3 has no selection or an index above 3, this stays empty. Fill then throws
            ' and the Catch at the end reports it.
            Consultar_productos = ""


            ' A TextBox3 text that is not a date throws here, jumps to the Catch and skips the
            ' whole query.
            Dim VALOR_VENDEDOR As Date
            VALOR_VENDEDOR = TextBox3.Text

            ' Access date literals between # signs are read month first, hence MM/dd/yyyy.
            ' NumericUpDown5 offsets from today, and a negative value goes back.
            If ListBox3.SelectedIndex = 0 Then
                ' The "/" in the format becomes the culture's date separator, so the Access
                ' literal has slashes only when that separator is "/". NumericUpDown5.Value is a
                ' Decimal converted for AddDays. A value of -1 selects yesterday and 0 selects
                ' today.
                Consultar_productos = "SELECT * FROM VENTAS WHERE FECHA =#" + (Date.Now.Date.AddDays(NumericUpDown5.Value)).ToString("MM/dd/yyyy") + "#"
                ' Label103 tells the user which range the grid holds. Each branch writes its own
                ' text.
                Label103.Text = "Se muestra: Ventas del día seleccionado."
            End If
            ' In the month view the range runs from fecha_I to fecha_F, unless the chosen month
            ' has not started before today.
            If ListBox3.SelectedIndex = 1 Then
                Label103.Text = "Se muestra: Ventas del mes y año seleccionado."

                ' fecha_I is the 1st of the chosen month. A future month, or the current month on
                ' its 1st day, is not less than today and falls to the today-only branch.
                If fecha_I < Date.Now.Date Then
                    ' BETWEEN includes both ends in Access, so rows dated on the month's first day
                    ' and on its last day are both returned. Month 4, for example, gives a range
                    ' from its day 1 to its day 30.
                    Consultar_productos = "SELECT * FROM VENTAS WHERE FECHA BETWEEN #" + (fecha_I).ToString("MM/dd/yyyy") + "# AND #" + (fecha_F).ToString("MM/dd/yyyy") + "#"

                Else
                    ' While the modal box is open the first text can show, and the second replaces
                    ' it afterwards.
                    DataGridView2.DataSource = Nothing
                    Label103.Text = "(SE MOSTRARÁN LAS VENTAS DE HOY)."
                    MsgBox("El mes o año seleccionado es incorrecto.", MsgBoxStyle.Information, "VELNOTOR")
                    Label103.Text = "(MOSTRANDO LAS VENTAS DE HOY)."
                    Button11.Enabled = False
                    ' error1 makes the chart blocks disable Button11 again after they enable it,
                    ' and it is reset only there. When today has no rows, neither block runs and
                    ' error1 stays True into a later call.
                    error1 = True
                    ' Both ends are today, so only rows dated today match. NumericUpDown5 plays no
                    ' part here, unlike in index 0.
                    Consultar_productos = "SELECT * FROM VENTAS WHERE FECHA BETWEEN #" + (Date.Now.Date).ToString("MM/dd/yyyy") + "# AND #" + (Date.Now.Date).ToString("MM/dd/yyyy") + "#"
                End If
            End If
            If ListBox3.SelectedIndex = 2 Then
                ' Unlike the other cases, these Date values are concatenated as the culture's
                ' short date text, not formatted MM/dd/yyyy.
                Consultar_productos = "SELECT * FROM VENTAS WHERE FECHA BETWEEN #" + FECHAS_YEAR_I + "# AND #" + FECHAS_YEAR_F + "#"
                Label103.Text = "Se muestra: Ventas año seleccionado."
            End If
            If ListBox3.SelectedIndex = 3 Then
                ' primer_fecha and ultima_fecha are read as they stand when this runs. This method
                ' does not set them.
                Consultar_productos = "SELECT * FROM VENTAS WHERE FECHA BETWEEN #" + primer_fecha.ToString("MM/dd/yyyy") + "# AND #" + ultima_fecha.ToString("MM/dd/yyyy") + "#"
                ' The label shows the week in day-first form, while the query above used
                ' month-first literals for the same two Date values.
                Label103.Text = "Ventas de la semana seleccionada." + primer_fecha.ToString("dd/MM/yyyy") + "-" + ultima_fecha.ToString("dd/MM/yyyy")
                ' The calendar is hidden once the week has been turned into a query string.
                MonthCalendar1.Visible = False
            End If

            ' The connection is already open, so Fill leaves it open, and the Close near the end
            ' is what closes it.
            Dim ConsultaPROD As New OleDbDataAdapter(Consultar_productos, conexionCONSULTA)

            ' A fresh table on each call keeps rows from an earlier search out of this result,
            ' since Fill adds to whatever rows a table already holds.
            tabla = New DataTable
            ' The adapter runs the SELECT on the already open connection. An error from an empty
            ' or malformed query string surfaces here and goes to the Catch.
            ConsultaPROD.Fill(tabla)

            ' Binding replaces whatever the grid showed before. From here on, the tallies and the
            ' total read rows through the grid rather than from tabla.
            DataGridView2.DataSource = tabla 'vuelca la informacion a la tabla
            ' Label88 receives the grid's row count, converted to text.
            Label88.Text = DataGridView2.RowCount
            ' This rename runs before the empty-result check further down, so it relies on the
            ' grid having a PRECIO_UNIT column even when no rows came back.
            DataGridView2.Columns("PRECIO_UNIT").HeaderText = "UNITARIO"
            Dim filas As Integer
            ' Index of the last row. A value of -1 means no rows, which skips both chart blocks
            ' and blanks the grid below.
            filas = DataGridView2.RowCount - 1


            ' Year chart. Every row counts as one ticket in the month of its FECHA. The amount
            ' comes from column 9 by position, so it depends on the column order that SELECT *
            ' returns for VENTAS.
            If ListBox3.SelectedIndex = 2 And filas >= 0 Then
                ' All 31 label pairs are cleared because the year view fills only 12, and day
                ' texts from an earlier month run would otherwise remain.
                FORM_CHART.Label1.Text = ""
                FORM_CHART.Label2.Text = ""
                FORM_CHART.Label3.Text = ""
                FORM_CHART.Label4.Text = ""
                FORM_CHART.Label5.Text = ""
                FORM_CHART.Label6.Text = ""
                FORM_CHART.Label7.Text = ""
                FORM_CHART.Label8.Text = ""
                FORM_CHART.Label9.Text = ""
                FORM_CHART.Label10.Text = ""
                FORM_CHART.Label11.Text = ""
                FORM_CHART.Label12.Text = ""
                FORM_CHART.Label13.Text = ""
                FORM_CHART.Label14.Text = ""
                FORM_CHART.Label15.Text = ""
                FORM_CHART.Label16.Text = ""
                FORM_CHART.Label17.Text = ""
                FORM_CHART.Label18.Text = ""
                FORM_CHART.Label19.Text = ""
                FORM_CHART.Label20.Text = ""
                FORM_CHART.Label21.Text = ""
                FORM_CHART.Label22.Text = ""
                FORM_CHART.Label23.Text = ""
                FORM_CHART.Label24.Text = ""
                FORM_CHART.Label25.Text = ""
                FORM_CHART.Label26.Text = ""
                FORM_CHART.Label27.Text = ""
                FORM_CHART.Label28.Text = ""
                FORM_CHART.Label29.Text = ""
                FORM_CHART.Label30.Text = ""
                FORM_CHART.Label31.Text = ""

                FORM_CHART.L1.Text = ""
                FORM_CHART.L2.Text = ""
                FORM_CHART.L3.Text = ""
                FORM_CHART.L4.Text = ""
                FORM_CHART.L5.Text = ""
                FORM_CHART.L6.Text = ""
                FORM_CHART.L7.Text = ""
                FORM_CHART.L8.Text = ""
                FORM_CHART.L9.Text = ""
                FORM_CHART.L10.Text = ""
                FORM_CHART.L11.Text = ""
                FORM_CHART.L12.Text = ""
                FORM_CHART.L13.Text = ""
                FORM_CHART.L14.Text = ""
                FORM_CHART.L15.Text = ""
                FORM_CHART.L16.Text = ""
                FORM_CHART.L17.Text = ""
                FORM_CHART.L18.Text = ""
                FORM_CHART.L19.Text = ""
                FORM_CHART.L20.Text = ""
                FORM_CHART.L21.Text = ""
                FORM_CHART.L22.Text = ""
                FORM_CHART.L23.Text = ""
                FORM_CHART.L24.Text = ""
                FORM_CHART.L25.Text = ""
                FORM_CHART.L26.Text = ""
                FORM_CHART.L27.Text = ""
                FORM_CHART.L28.Text = ""
                FORM_CHART.L29.Text = ""
                FORM_CHART.L30.Text = ""
                FORM_CHART.L31.Text = ""

                ' There is one ticket counter per month, from producto1 for month 1 up to
                ' producto12 for month 12. They are locals of this block and begin at 0 each time
                ' the method runs.
                Dim producto1 As Integer
                Dim producto2 As Integer
                Dim producto3 As Integer
                Dim producto4 As Integer
                Dim producto5 As Integer
                Dim producto6 As Integer
                Dim producto7 As Integer
                Dim producto8 As Integer
                Dim producto9 As Integer
                Dim producto10 As Integer
                Dim producto11 As Integer
                Dim producto12 As Integer

                ' These are the matching amount totals per month, producto_1 through producto_12,
                ' summed from column 9 of each row.
                Dim producto_1 As Integer
                Dim producto_2 As Integer
                Dim producto_3 As Integer
                Dim producto_4 As Integer
                Dim producto_5 As Integer
                Dim producto_6 As Integer
                Dim producto_7 As Integer
                Dim producto_8 As Integer
                Dim producto_9 As Integer
                Dim producto_10 As Integer
                Dim producto_11 As Integer
                Dim producto_12 As Integer


                Dim i As Integer
                Dim filas_total As Integer = filas
                Dim FECHAS_DEL_MES As Date

                ' The loop walks rows 0 through filas inclusive. The block's guard makes filas at
                ' least 0, so the body runs at least once.
                i = 0
                Do Until i > filas_total
                    ' A row whose FECHA is null cannot convert to Date and ends in the Catch.
                    FECHAS_DEL_MES = DataGridView2.Item("FECHA", i).Value

                    ' Month is 1 to 12 for any Date, so each row lands in exactly one case. Three
                    ' rows in month 3 carrying 10, 20 and 30 in column 9 end with producto3 = 3
                    ' and producto_3 = 60. They show below as "Mar: 3 Tickets" and "Mar: $ 60".
                    Select Case FECHAS_DEL_MES.Month
                        Case 1
                            producto1 = producto1 + 1
                            ' The sum is Integer, so each addition is rounded to a whole number. 0
                            ' + 12.5 gives 12 and 0 + 13.5 gives 14. A total beyond Integer range
                            ' throws.
                            producto_1 = producto_1 + DataGridView2.Item(9, i).Value
                        Case 2
                            producto2 = producto2 + 1
                            producto_2 = producto_2 + DataGridView2.Item(9, i).Value
                        Case 3
                            producto3 = producto3 + 1
                            producto_3 = producto_3 + DataGridView2.Item(9, i).Value
                        Case 4
                            producto4 = producto4 + 1
                            producto_4 = producto_4 + DataGridView2.Item(9, i).Value
                        Case 5
                            producto5 = producto5 + 1
                            producto_5 = producto_5 + DataGridView2.Item(9, i).Value
                        Case 6
                            producto6 = producto6 + 1
                            producto_6 = producto_6 + DataGridView2.Item(9, i).Value
                        Case 7
                            producto7 = producto7 + 1
                            producto_7 = producto_7 + DataGridView2.Item(9, i).Value
                        Case 8
                            producto8 = producto8 + 1
                            producto_8 = producto_8 + DataGridView2.Item(9, i).Value
                        Case 9
                            producto9 = producto9 + 1
                            producto_9 = producto_9 + DataGridView2.Item(9, i).Value
                        Case 10
                            producto10 = producto10 + 1
                            producto_10 = producto_10 + DataGridView2.Item(9, i).Value
                        Case 11
                            producto11 = producto11 + 1
                            producto_11 = producto_11 + DataGridView2.Item(9, i).Value
                        Case 12
                            producto12 = producto12 + 1
                            producto_12 = producto_12 + DataGridView2.Item(9, i).Value

                    End Select

                    i = i + 1
                Loop

                Dim COLR As Integer = 1
                ' Adds 35 rows on every call without removing earlier ones, so DataGrid_CHART
                ' grows each run. Only rows 0-12 here, or 0-31 in the month view, are read. This
                ' needs at least 32 rows to exist.
                Do Until COLR = 36
                    ' Rows.Add with no arguments appends one empty row per pass, 35 passes while
                    ' COLR counts from 1 up to 35.
                    DataGrid_CHART.Rows.Add()
                    COLR = COLR + 1
                Loop

                ' Row 0 is a zero filler so that the row index equals the month number, or the day
                ' number in the month view.
                DataGrid_CHART.Item("CANTIDAD", 0).Value = 0
                DataGrid_CHART.Item("PRECIO", 0).Value = 0
                DataGrid_CHART.Item("DIA", 0).Value = 0

                ' Row n of DataGrid_CHART holds month n. CANTIDAD is the ticket count, PRECIO the
                ' amount total and DIA the row number itself. The plotting loops below read these
                ' cells back rather than the locals.
                DataGrid_CHART.Item("CANTIDAD", 1).Value = producto1
                DataGrid_CHART.Item("PRECIO", 1).Value = producto_1
                DataGrid_CHART.Item("DIA", 1).Value = 1
                ' Label n and L n show the count and the amount for month n. Pairs 13 to 31 keep
                ' the empty text set at the top of this block.
                FORM_CHART.Label1.Text = "Ene: " & producto1 & " Tickets"
                FORM_CHART.L1.Text = "Ene: $ " & producto_1

                DataGrid_CHART.Item("CANTIDAD", 2).Value = producto2
                DataGrid_CHART.Item("PRECIO", 2).Value = producto_2
                DataGrid_CHART.Item("DIA", 2).Value = 2
                FORM_CHART.Label2.Text = "Feb: " & producto2 & " Tickets"
                FORM_CHART.L2.Text = "Feb: $ " & producto_2

                DataGrid_CHART.Item("CANTIDAD", 3).Value = producto3
                DataGrid_CHART.Item("PRECIO", 3).Value = producto_3
                DataGrid_CHART.Item("DIA", 3).Value = 3
                FORM_CHART.Label3.Text = "Mar: " & producto3 & " Tickets"
                FORM_CHART.L3.Text = "Mar: $ " & producto_3

                DataGrid_CHART.Item("CANTIDAD", 4).Value = producto4
                DataGrid_CHART.Item("PRECIO", 4).Value = producto_4
                DataGrid_CHART.Item("DIA", 4).Value = 4
                FORM_CHART.Label4.Text = "Abr: " & producto4 & " Tickets"
                FORM_CHART.L4.Text = "Abr: $ " & producto_4

                DataGrid_CHART.Item("CANTIDAD", 5).Value = producto5
                DataGrid_CHART.Item("PRECIO", 5).Value = producto_5
                DataGrid_CHART.Item("DIA", 5).Value = 5
                FORM_CHART.Label5.Text = "May: " & producto5 & " Tickets"
                FORM_CHART.L5.Text = "May: $ " & producto_5

                DataGrid_CHART.Item("CANTIDAD", 6).Value = producto6
                DataGrid_CHART.Item("PRECIO", 6).Value = producto_6
                DataGrid_CHART.Item("DIA", 6).Value = 6
                FORM_CHART.Label6.Text = "Jun: " & producto6 & " Tickets"
                FORM_CHART.L6.Text = "Jun: $ " & producto_6

                DataGrid_CHART.Item("CANTIDAD", 7).Value = producto7
                DataGrid_CHART.Item("PRECIO", 7).Value = producto_7
                DataGrid_CHART.Item("DIA", 7).Value = 7
                FORM_CHART.Label7.Text = "Jul: " & producto7 & " Tickets"
                FORM_CHART.L7.Text = "Jul: $ " & producto_7

                DataGrid_CHART.Item("CANTIDAD", 8).Value = producto8
                DataGrid_CHART.Item("PRECIO", 8).Value = producto_8
                DataGrid_CHART.Item("DIA", 8).Value = 8
                FORM_CHART.Label8.Text = "Ago: " & producto8 & " Tickets"
                FORM_CHART.L8.Text = "Ago: $ " & producto_8

                DataGrid_CHART.Item("CANTIDAD", 9).Value = producto9
                DataGrid_CHART.Item("PRECIO", 9).Value = producto_9
                DataGrid_CHART.Item("DIA", 9).Value = 9
                FORM_CHART.Label9.Text = "Sep: " & producto9 & " Tickets"
                FORM_CHART.L9.Text = "Sep: $ " & producto_9

                DataGrid_CHART.Item("CANTIDAD", 10).Value = producto10
                DataGrid_CHART.Item("PRECIO", 10).Value = producto_10
                DataGrid_CHART.Item("DIA", 10).Value = 10
                FORM_CHART.Label10.Text = "Oct: " & producto10 & " Tickets"
                FORM_CHART.L10.Text = "Oct: $ " & producto_10

                DataGrid_CHART.Item("CANTIDAD", 11).Value = producto11
                DataGrid_CHART.Item("PRECIO", 11).Value = producto_11
                DataGrid_CHART.Item("DIA", 11).Value = 11
                FORM_CHART.Label11.Text = "Nov: " & producto11 & " Tickets"
                FORM_CHART.L11.Text = "Nov: $ " & producto_11

                DataGrid_CHART.Item("CANTIDAD", 12).Value = producto12
                DataGrid_CHART.Item("PRECIO", 12).Value = producto_12
                DataGrid_CHART.Item("DIA", 12).Value = 12
                FORM_CHART.Label12.Text = "Dic: " & producto12 & " Tickets"
                FORM_CHART.L12.Text = "Dic: $ " & producto_12

                FORM_CHART.Label_label.Text = "Gráfica Anual / " & ComboBox2.Text
                ' Points are cleared first, since Points.Add appends and a repeated run would
                ' otherwise stack onto the last chart.
                FORM_CHART.Chart1.Series("Tickets").Points.Clear()
                FORM_CHART.Chart2.Series("Ventas").Points.Clear()

                Dim A As Integer
                A = 1
                ' Plots rows 1-12, one point per month, including months with zero sales.
                Do Until A = 13
                    ' Points.Add appends one Y value per call, so the points come out along the X
                    ' axis in month order, 1 to 12.
                    FORM_CHART.Chart1.Series("Tickets").Points.Add(DataGrid_CHART.Item("CANTIDAD", A).Value)
                    A = A + 1
                Loop

                Dim R As Integer
                R = 1
                ' The amount series reads the same rows as the ticket series, so point k in both
                ' charts refers to the same month.
                Do Until R = 13
                    FORM_CHART.Chart2.Series("Ventas").Points.Add(DataGrid_CHART.Item("PRECIO", R).Value)
                    R = R + 1
                Loop

                ' Button11 ends enabled unless the month fallback flagged an error. That flag is
                ' consumed here.
                Button11.Enabled = True
                If error1 = True Then
                    Button11.Enabled = False
                    error1 = False
                End If

            End If

            ' Month chart, grouped by FECHA.Day. In the today-only fallback all rows share one
            ' day, so only that bucket fills.
            If ListBox3.SelectedIndex = 1 And filas >= 0 Then
                ' In the month view all 62 label texts are written again further down, after this
                ' clearing.
                FORM_CHART.Label1.Text = ""
                FORM_CHART.Label2.Text = ""
                FORM_CHART.Label3.Text = ""
                FORM_CHART.Label4.Text = ""
                FORM_CHART.Label5.Text = ""
                FORM_CHART.Label6.Text = ""
                FORM_CHART.Label7.Text = ""
                FORM_CHART.Label8.Text = ""
                FORM_CHART.Label9.Text = ""
                FORM_CHART.Label10.Text = ""
                FORM_CHART.Label11.Text = ""
                FORM_CHART.Label12.Text = ""
                FORM_CHART.Label13.Text = ""
                FORM_CHART.Label14.Text = ""
                FORM_CHART.Label15.Text = ""
                FORM_CHART.Label16.Text = ""
                FORM_CHART.Label17.Text = ""
                FORM_CHART.Label18.Text = ""
                FORM_CHART.Label19.Text = ""
                FORM_CHART.Label20.Text = ""
                FORM_CHART.Label21.Text = ""
                FORM_CHART.Label22.Text = ""
                FORM_CHART.Label23.Text = ""
                FORM_CHART.Label24.Text = ""
                FORM_CHART.Label25.Text = ""
                FORM_CHART.Label26.Text = ""
                FORM_CHART.Label27.Text = ""
                FORM_CHART.Label28.Text = ""
                FORM_CHART.Label29.Text = ""
                FORM_CHART.Label30.Text = ""
                FORM_CHART.Label31.Text = ""

                FORM_CHART.L1.Text = ""
                FORM_CHART.L2.Text = ""
                FORM_CHART.L3.Text = ""
                FORM_CHART.L4.Text = ""
                FORM_CHART.L5.Text = ""
                FORM_CHART.L6.Text = ""
                FORM_CHART.L7.Text = ""
                FORM_CHART.L8.Text = ""
                FORM_CHART.L9.Text = ""
                FORM_CHART.L10.Text = ""
                FORM_CHART.L11.Text = ""
                FORM_CHART.L12.Text = ""
                FORM_CHART.L13.Text = ""
                FORM_CHART.L14.Text = ""
                FORM_CHART.L15.Text = ""
                FORM_CHART.L16.Text = ""
                FORM_CHART.L17.Text = ""
                FORM_CHART.L18.Text = ""
                FORM_CHART.L19.Text = ""
                FORM_CHART.L20.Text = ""
                FORM_CHART.L21.Text = ""
                FORM_CHART.L22.Text = ""
                FORM_CHART.L23.Text = ""
                FORM_CHART.L24.Text = ""
                FORM_CHART.L25.Text = ""
                FORM_CHART.L26.Text = ""
                FORM_CHART.L27.Text = ""
                FORM_CHART.L28.Text = ""
                FORM_CHART.L29.Text = ""
                FORM_CHART.L30.Text = ""
                FORM_CHART.L31.Text = ""

                ' These are the day counters, producto1 for day 1 through producto31. The names
                ' repeat those of the year block, but they are separate locals declared in this
                ' block and start at 0.
                Dim producto1 As Integer
                Dim producto2 As Integer
                Dim producto3 As Integer
                Dim producto4 As Integer
                Dim producto5 As Integer
                Dim producto6 As Integer
                Dim producto7 As Integer
                Dim producto8 As Integer
                Dim producto9 As Integer
                Dim producto10 As Integer
                Dim producto11 As Integer
                Dim producto12 As Integer
                Dim producto13 As Integer
                Dim producto14 As Integer
                Dim producto15 As Integer
                Dim producto16 As Integer
                Dim producto17 As Integer
                Dim producto18 As Integer
                Dim producto19 As Integer
                Dim producto20 As Integer
                Dim producto21 As Integer
                Dim producto22 As Integer
                Dim producto23 As Integer
                Dim producto24 As Integer
                Dim producto25 As Integer
                Dim producto26 As Integer
                Dim producto27 As Integer
                Dim producto28 As Integer
                Dim producto29 As Integer
                Dim producto30 As Integer
                Dim producto31 As Integer

                ' These are the amount totals per day from column 9, producto_1 through
                ' producto_31, rounded on each addition like the year sums.
                Dim producto_1 As Integer
                Dim producto_2 As Integer
                Dim producto_3 As Integer
                Dim producto_4 As Integer
                Dim producto_5 As Integer
                Dim producto_6 As Integer
                Dim producto_7 As Integer
                Dim producto_8 As Integer
                Dim producto_9 As Integer
                Dim producto_10 As Integer
                Dim producto_11 As Integer
                Dim producto_12 As Integer
                Dim producto_13 As Integer
                Dim producto_14 As Integer
                Dim producto_15 As Integer
                Dim producto_16 As Integer
                Dim producto_17 As Integer
                Dim producto_18 As Integer
                Dim producto_19 As Integer
                Dim producto_20 As Integer
                Dim producto_21 As Integer
                Dim producto_22 As Integer
                Dim producto_23 As Integer
                Dim producto_24 As Integer
                Dim producto_25 As Integer
                Dim producto_26 As Integer
                Dim producto_27 As Integer
                Dim producto_28 As Integer
                Dim producto_29 As Integer
                Dim producto_30 As Integer
                Dim producto_31 As Integer


                Dim i As Integer
                Dim filas_total As Integer = filas
                Dim FECHAS_DEL_MES As Date

                ' This is the same row walk as in the year view, from 0 through filas.
                i = 0
                Do Until i > filas_total
                    ' A null FECHA here also fails the Date conversion and lands in the Catch,
                    ' after the FORM_CHART labels have been cleared.
                    FECHAS_DEL_MES = DataGridView2.Item("FECHA", i).Value

                    ' Days 29-31 stay zero in shorter months, but all 31 are still written and
                    ' plotted.
                    Select Case FECHAS_DEL_MES.Day
                        ' Day is 1 to 31, so each row matches one case. Two rows on day 5 with 15
                        ' and 25 in column 9 give producto5 = 2 and producto_5 = 40. They later
                        ' show as "Día 05: 2 Tickets" and "Día 05: $ 40" and are copied to cx5 and
                        ' dx5.
                        Case 1
                            producto1 = producto1 + 1
                            producto_1 = producto_1 + DataGridView2.Item(9, i).Value
                        Case 2
                            producto2 = producto2 + 1
                            producto_2 = producto_2 + DataGridView2.Item(9, i).Value
                        Case 3
                            producto3 = producto3 + 1
                            producto_3 = producto_3 + DataGridView2.Item(9, i).Value
                        Case 4
                            producto4 = producto4 + 1
                            producto_4 = producto_4 + DataGridView2.Item(9, i).Value
                        Case 5
                            producto5 = producto5 + 1
                            producto_5 = producto_5 + DataGridView2.Item(9, i).Value
                        Case 6
                            producto6 = producto6 + 1
                            producto_6 = producto_6 + DataGridView2.Item(9, i).Value
                        Case 7
                            producto7 = producto7 + 1
                            producto_7 = producto_7 + DataGridView2.Item(9, i).Value
                        Case 8
                            producto8 = producto8 + 1
                            producto_8 = producto_8 + DataGridView2.Item(9, i).Value
                        Case 9
                            producto9 = producto9 + 1
                            producto_9 = producto_9 + DataGridView2.Item(9, i).Value
                        Case 10
                            producto10 = producto10 + 1
                            producto_10 = producto_10 + DataGridView2.Item(9, i).Value
                        Case 11
                            producto11 = producto11 + 1
                            producto_11 = producto_11 + DataGridView2.Item(9, i).Value
                        Case 12
                            producto12 = producto12 + 1
                            producto_12 = producto_12 + DataGridView2.Item(9, i).Value
                        Case 13
                            producto13 = producto13 + 1
                            producto_13 = producto_13 + DataGridView2.Item(9, i).Value
                        Case 14
                            producto14 = producto14 + 1
                            producto_14 = producto_14 + DataGridView2.Item(9, i).Value
                        Case 15
                            producto15 = producto15 + 1
                            producto_15 = producto_15 + DataGridView2.Item(9, i).Value
                        Case 16
                            producto16 = producto16 + 1
                            producto_16 = producto_16 + DataGridView2.Item(9, i).Value
                        Case 17
                            producto17 = producto17 + 1
                            producto_17 = producto_17 + DataGridView2.Item(9, i).Value
                        Case 18
                            producto18 = producto18 + 1
                            producto_18 = producto_18 + DataGridView2.Item(9, i).Value
                        Case 19
                            producto19 = producto19 + 1
                            producto_19 = producto_19 + DataGridView2.Item(9, i).Value
                        Case 20
                            producto20 = producto20 + 1
                            producto_20 = producto_20 + DataGridView2.Item(9, i).Value
                        Case 21
                            producto21 = producto21 + 1
                            producto_21 = producto_21 + DataGridView2.Item(9, i).Value
                        Case 22
                            producto22 = producto22 + 1
                            producto_22 = producto_22 + DataGridView2.Item(9, i).Value
                        Case 23
                            producto23 = producto23 + 1
                            producto_23 = producto_23 + DataGridView2.Item(9, i).Value
                        Case 24
                            producto24 = producto24 + 1
                            producto_24 = producto_24 + DataGridView2.Item(9, i).Value
                        Case 25
                            producto25 = producto25 + 1
                            producto_25 = producto_25 + DataGridView2.Item(9, i).Value
                        Case 26
                            producto26 = producto26 + 1
                            producto_26 = producto_26 + DataGridView2.Item(9, i).Value
                        Case 27
                            producto27 = producto27 + 1
                            producto_27 = producto_27 + DataGridView2.Item(9, i).Value
                        Case 28
                            producto28 = producto28 + 1
                            producto_28 = producto_28 + DataGridView2.Item(9, i).Value
                        Case 29
                            producto29 = producto29 + 1
                            producto_29 = producto_29 + DataGridView2.Item(9, i).Value
                        Case 30
                            producto30 = producto30 + 1
                            producto_30 = producto_30 + DataGridView2.Item(9, i).Value
                        Case 31
                            producto31 = producto31 + 1
                            producto_31 = producto_31 + DataGridView2.Item(9, i).Value
                    End Select

                    i = i + 1
                Loop

                ' This adds 35 more rows to DataGrid_CHART, as the year view does. Only one of the
                ' two chart blocks runs per call, since they test different ListBox3 indexes.
                Dim COLR As Integer = 1
                Do Until COLR = 36
                    DataGrid_CHART.Rows.Add()
                    COLR = COLR + 1
                Loop

                ' Row 0 is zeroed again and rows 1 to 31 are overwritten, which also replaces any
                ' month values a year run left in rows 1 to 12.
                DataGrid_CHART.Item("CANTIDAD", 0).Value = 0
                DataGrid_CHART.Item("PRECIO", 0).Value = 0
                DataGrid_CHART.Item("DIA", 0).Value = 0

                DataGrid_CHART.Item("CANTIDAD", 1).Value = producto1
                DataGrid_CHART.Item("PRECIO", 1).Value = producto_1
                DataGrid_CHART.Item("DIA", 1).Value = 1
                ' The day numbers are literal two-digit text written here, not formatted from a
                ' variable.
                FORM_CHART.Label1.Text = "Día 01: " & producto1 & " Tickets"
                FORM_CHART.L1.Text = "Día 01: $ " & producto_1

                DataGrid_CHART.Item("CANTIDAD", 2).Value = producto2
                DataGrid_CHART.Item("PRECIO", 2).Value = producto_2
                DataGrid_CHART.Item("DIA", 2).Value = 2
                FORM_CHART.Label2.Text = "Día 02: " & producto2 & " Tickets"
                FORM_CHART.L2.Text = "Día 02: $ " & producto_2

                DataGrid_CHART.Item("CANTIDAD", 3).Value = producto3
                DataGrid_CHART.Item("PRECIO", 3).Value = producto_3
                DataGrid_CHART.Item("DIA", 3).Value = 3
                FORM_CHART.Label3.Text = "Día 03: " & producto3 & " Tickets"
                FORM_CHART.L3.Text = "Día 03: $ " & producto_3

                DataGrid_CHART.Item("CANTIDAD", 4).Value = producto4
                DataGrid_CHART.Item("PRECIO", 4).Value = producto_4
                DataGrid_CHART.Item("DIA", 4).Value = 4
                FORM_CHART.Label4.Text = "Día 04: " & producto4 & " Tickets"
                FORM_CHART.L4.Text = "Día 04: $ " & producto_4

                DataGrid_CHART.Item("CANTIDAD", 5).Value = producto5
                DataGrid_CHART.Item("PRECIO", 5).Value = producto_5
                DataGrid_CHART.Item("DIA", 5).Value = 5
                FORM_CHART.Label5.Text = "Día 05: " & producto5 & " Tickets"
                FORM_CHART.L5.Text = "Día 05: $ " & producto_5

                DataGrid_CHART.Item("CANTIDAD", 6).Value = producto6
                DataGrid_CHART.Item("PRECIO", 6).Value = producto_6
                DataGrid_CHART.Item("DIA", 6).Value = 6
                FORM_CHART.Label6.Text = "Día 06: " & producto6 & " Tickets"
                FORM_CHART.L6.Text = "Día 06: $ " & producto_6

                DataGrid_CHART.Item("CANTIDAD", 7).Value = producto7
                DataGrid_CHART.Item("PRECIO", 7).Value = producto_7
                DataGrid_CHART.Item("DIA", 7).Value = 7
                FORM_CHART.Label7.Text = "Día 07: " & producto7 & " Tickets"
                FORM_CHART.L7.Text = "Día 07: $ " & producto_7

                DataGrid_CHART.Item("CANTIDAD", 8).Value = producto8
                DataGrid_CHART.Item("PRECIO", 8).Value = producto_8
                DataGrid_CHART.Item("DIA", 8).Value = 8
                FORM_CHART.Label8.Text = "Día 08: " & producto8 & " Tickets"
                FORM_CHART.L8.Text = "Día 08: $ " & producto_8

                DataGrid_CHART.Item("CANTIDAD", 9).Value = producto9
                DataGrid_CHART.Item("PRECIO", 9).Value = producto_9
                DataGrid_CHART.Item("DIA", 9).Value = 9
                FORM_CHART.Label9.Text = "Día 09: " & producto9 & " Tickets"
                FORM_CHART.L9.Text = "Día 09: $ " & producto_9

                DataGrid_CHART.Item("CANTIDAD", 10).Value = producto10
                DataGrid_CHART.Item("PRECIO", 10).Value = producto_10
                DataGrid_CHART.Item("DIA", 10).Value = 10
                FORM_CHART.Label10.Text = "Día 10: " & producto10 & " Tickets"
                FORM_CHART.L10.Text = "Día 10: $ " & producto_10

                DataGrid_CHART.Item("CANTIDAD", 11).Value = producto11
                DataGrid_CHART.Item("PRECIO", 11).Value = producto_11
                DataGrid_CHART.Item("DIA", 11).Value = 11
                FORM_CHART.Label11.Text = "Día 11: " & producto11 & " Tickets"
                FORM_CHART.L11.Text = "Día 11: $ " & producto_11

                DataGrid_CHART.Item("CANTIDAD", 12).Value = producto12
                DataGrid_CHART.Item("PRECIO", 12).Value = producto_12
                DataGrid_CHART.Item("DIA", 12).Value = 12
                FORM_CHART.Label12.Text = "Día 12: " & producto12 & " Tickets"
                FORM_CHART.L12.Text = "Día 12: $ " & producto_12

                DataGrid_CHART.Item("CANTIDAD", 13).Value = producto13
                DataGrid_CHART.Item("PRECIO", 13).Value = producto_13
                DataGrid_CHART.Item("DIA", 13).Value = 13
                FORM_CHART.Label13.Text = "Día 13: " & producto13 & " Tickets"
                FORM_CHART.L13.Text = "Día 13: $ " & producto_13

                DataGrid_CHART.Item("CANTIDAD", 14).Value = producto14
                DataGrid_CHART.Item("PRECIO", 14).Value = producto_14
                DataGrid_CHART.Item("DIA", 14).Value = 14
                FORM_CHART.Label14.Text = "Día 14: " & producto14 & " Tickets"
                FORM_CHART.L14.Text = "Día 14: $ " & producto_14

                DataGrid_CHART.Item("CANTIDAD", 15).Value = producto15
                DataGrid_CHART.Item("PRECIO", 15).Value = producto_15
                DataGrid_CHART.Item("DIA", 15).Value = 15
                FORM_CHART.Label15.Text = "Día 15: " & producto15 & " Tickets"
                FORM_CHART.L15.Text = "Día 15: $ " & producto_15

                DataGrid_CHART.Item("CANTIDAD", 16).Value = producto16
                DataGrid_CHART.Item("PRECIO", 16).Value = producto_16
                DataGrid_CHART.Item("DIA", 16).Value = 16
                FORM_CHART.Label16.Text = "Día 16: " & producto16 & " Tickets"
                FORM_CHART.L16.Text = "Día 16: $ " & producto_16

                DataGrid_CHART.Item("CANTIDAD", 17).Value = producto17
                DataGrid_CHART.Item("PRECIO", 17).Value = producto_17
                DataGrid_CHART.Item("DIA", 17).Value = 17
                FORM_CHART.Label17.Text = "Día 17: " & producto17 & " Tickets"
                FORM_CHART.L17.Text = "Día 17: $ " & producto_17

                DataGrid_CHART.Item("CANTIDAD", 18).Value = producto18
                DataGrid_CHART.Item("PRECIO", 18).Value = producto_18
                DataGrid_CHART.Item("DIA", 18).Value = 18
                FORM_CHART.Label18.Text = "Día 18: " & producto18 & " Tickets"
                FORM_CHART.L18.Text = "Día 18: $ " & producto_18

                DataGrid_CHART.Item("CANTIDAD", 19).Value = producto19
                DataGrid_CHART.Item("PRECIO", 19).Value = producto_19
                DataGrid_CHART.Item("DIA", 19).Value = 19
                FORM_CHART.Label19.Text = "Día 19: " & producto19 & " Tickets"
                FORM_CHART.L19.Text = "Día 19: $ " & producto_19

                DataGrid_CHART.Item("CANTIDAD", 20).Value = producto20
                DataGrid_CHART.Item("PRECIO", 20).Value = producto_20
                DataGrid_CHART.Item("DIA", 20).Value = 20
                FORM_CHART.Label20.Text = "Día 20: " & producto20 & " Tickets"
                FORM_CHART.L20.Text = "Día 20: $ " & producto_20

                DataGrid_CHART.Item("CANTIDAD", 21).Value = producto21
                DataGrid_CHART.Item("PRECIO", 21).Value = producto_21
                DataGrid_CHART.Item("DIA", 21).Value = 21
                FORM_CHART.Label21.Text = "Día 21: " & producto21 & " Tickets"
                FORM_CHART.L21.Text = "Día 21: $ " & producto_21

                DataGrid_CHART.Item("CANTIDAD", 22).Value = producto22
                DataGrid_CHART.Item("PRECIO", 22).Value = producto_22
                DataGrid_CHART.Item("DIA", 22).Value = 22
                FORM_CHART.Label22.Text = "Día 22: " & producto22 & " Tickets"
                FORM_CHART.L22.Text = "Día 22: $ " & producto_22

                DataGrid_CHART.Item("CANTIDAD", 23).Value = producto23
                DataGrid_CHART.Item("PRECIO", 23).Value = producto_23
                DataGrid_CHART.Item("DIA", 23).Value = 23
                FORM_CHART.Label23.Text = "Día 23: " & producto23 & " Tickets"
                FORM_CHART.L23.Text = "Día 23: $ " & producto_23

                DataGrid_CHART.Item("CANTIDAD", 24).Value = producto24
                DataGrid_CHART.Item("PRECIO", 24).Value = producto_24
                DataGrid_CHART.Item("DIA", 24).Value = 24
                FORM_CHART.Label24.Text = "Día 24: " & producto24 & " Tickets"
                FORM_CHART.L24.Text = "Día 24: $ " & producto_24

                DataGrid_CHART.Item("CANTIDAD", 25).Value = producto25
                DataGrid_CHART.Item("PRECIO", 25).Value = producto_25
                DataGrid_CHART.Item("DIA", 25).Value = 25
                FORM_CHART.Label25.Text = "Día 25: " & producto25 & " Tickets"
                FORM_CHART.L25.Text = "Día 25: $ " & producto_25

                DataGrid_CHART.Item("CANTIDAD", 26).Value = producto26
                DataGrid_CHART.Item("PRECIO", 26).Value = producto_26
                DataGrid_CHART.Item("DIA", 26).Value = 26
                FORM_CHART.Label26.Text = "Día 26: " & producto26 & " Tickets"
                FORM_CHART.L26.Text = "Día 26: $ " & producto_26

                DataGrid_CHART.Item("CANTIDAD", 27).Value = producto27
                DataGrid_CHART.Item("PRECIO", 27).Value = producto_27
                DataGrid_CHART.Item("DIA", 27).Value = 27
                FORM_CHART.Label27.Text = "Día 27: " & producto27 & " Tickets"
                FORM_CHART.L27.Text = "Día 27: $ " & producto_27

                DataGrid_CHART.Item("CANTIDAD", 28).Value = producto28
                DataGrid_CHART.Item("PRECIO", 28).Value = producto_28
                DataGrid_CHART.Item("DIA", 28).Value = 28
                FORM_CHART.Label28.Text = "Día 28: " & producto28 & " Tickets"
                FORM_CHART.L28.Text = "Día 28: $ " & producto_28

                DataGrid_CHART.Item("CANTIDAD", 29).Value = producto29
                DataGrid_CHART.Item("PRECIO", 29).Value = producto_29
                DataGrid_CHART.Item("DIA", 29).Value = 29
                FORM_CHART.Label29.Text = "Día 29: " & producto29 & " Tickets"
                FORM_CHART.L29.Text = "Día 29: $ " & producto_29

                DataGrid_CHART.Item("CANTIDAD", 30).Value = producto30
                DataGrid_CHART.Item("PRECIO", 30).Value = producto_30
                DataGrid_CHART.Item("DIA", 30).Value = 30
                FORM_CHART.Label30.Text = "Día 30: " & producto30 & " Tickets"
                FORM_CHART.L30.Text = "Día 30: $ " & producto_30

                DataGrid_CHART.Item("CANTIDAD", 31).Value = producto31
                DataGrid_CHART.Item("PRECIO", 31).Value = producto_31
                DataGrid_CHART.Item("DIA", 31).Value = 31
                FORM_CHART.Label31.Text = "Día 31: " & producto31 & " Tickets"
                FORM_CHART.L31.Text = "Día 31: $ " & producto_31

                ' The title joins the ComboBox12 and ComboBox2 texts as they stand. Neither is
                ' checked before use.
                FORM_CHART.Label_label.Text = "Gráfica Mensual / " & ComboBox12.Text & " / " & ComboBox2.Text
                ' Both series are emptied for the same reason as in the year view, before the 31
                ' new points are appended.
                FORM_CHART.Chart1.Series("Tickets").Points.Clear()
                FORM_CHART.Chart2.Series("Ventas").Points.Clear()

                Dim A As Integer
                A = 1
                ' Stops at 32, so it plots days 1-31.
                Do Until A = 32
                    FORM_CHART.Chart1.Series("Tickets").Points.Add(DataGrid_CHART.Item("CANTIDAD", A).Value)
                    A = A + 1
                Loop

                Dim R As Integer
                R = 1
                ' The amounts for days 1 to 31 line up with the ticket points by position.
                Do Until R = 32
                    FORM_CHART.Chart2.Series("Ventas").Points.Add(DataGrid_CHART.Item("PRECIO", R).Value)
                    R = R + 1
                Loop

                ' The cx and dx labels on this form are only written in the month view. After a
                ' day, year or week run they keep their earlier values.
                cx1.Text = producto1
                cx2.Text = producto2
                cx3.Text = producto3
                cx4.Text = producto4
                cx5.Text = producto5
                cx6.Text = producto6
                cx7.Text = producto7
                cx8.Text = producto8
                cx9.Text = producto9
                cx10.Text = producto10
                cx11.Text = producto11
                cx12.Text = producto12
                cx13.Text = producto13
                cx14.Text = producto14
                cx15.Text = producto15
                cx16.Text = producto16
                cx17.Text = producto17
                cx18.Text = producto18
                cx19.Text = producto19
                cx20.Text = producto20
                cx21.Text = producto21
                cx22.Text = producto22
                cx23.Text = producto23
                cx24.Text = producto24
                cx25.Text = producto25
                cx26.Text = producto26
                cx27.Text = producto27
                cx28.Text = producto28
                cx29.Text = producto29
                cx30.Text = producto30
                cx31.Text = producto31

                ' dx n carries the Integer amount total for day n, beside the count in cx n.
                dx1.Text = producto_1
                dx2.Text = producto_2
                dx3.Text = producto_3
                dx4.Text = producto_4
                dx5.Text = producto_5
                dx6.Text = producto_6
                dx7.Text = producto_7
                dx8.Text = producto_8
                dx9.Text = producto_9
                dx10.Text = producto_10
                dx11.Text = producto_11
                dx12.Text = producto_12
                dx13.Text = producto_13
                dx14.Text = producto_14
                dx15.Text = producto_15
                dx16.Text = producto_16
                dx17.Text = producto_17
                dx18.Text = producto_18
                dx19.Text = producto_19
                dx20.Text = producto_20
                dx21.Text = producto_21
                dx22.Text = producto_22
                dx23.Text = producto_23
                dx24.Text = producto_24
                dx25.Text = producto_25
                dx26.Text = producto_26
                dx27.Text = producto_27
                dx28.Text = producto_28
                dx29.Text = producto_29
                dx30.Text = producto_30
                dx31.Text = producto_31

                ' In the today-only fallback, error1 was set to True earlier in this same call.
                ' This block therefore ends with Button11 disabled and the flag back at False.
                Button11.Enabled = True
                If error1 = True Then
                    Button11.Enabled = False
                    error1 = False
                End If

            End If


            If Label88.Text = "-1" Then
                Label88.Text = "0"
            End If

            ' For an empty result the loop runs 0 To -1, no times, and the total is 0. The sum is
            ' Integer, so fractional amounts are rounded on each addition.
            Dim SUMAR_TOTAL As Integer = 0
            ' ff is an implicitly typed loop variable. With filas at -1 the body is skipped and
            ' the total stays 0.
            For ff = 0 To filas

                ' Column 9 is taken by position, as in the chart loops.
                SUMAR_TOTAL = SUMAR_TOTAL + Val(DataGridView2.Item(9, ff).Value)
            Next
            ' Label5 shows the whole-number total of column 9 across the result.
            Label5.Text = SUMAR_TOTAL

            ' Formatting and reordering apply only when rows exist, since the named columns are
            ' looked up.
            If filas < 0 Then

                ' Unbinding removes the bound rows and the columns generated from them, and
                ' Label89 is blanked alongside.
                DataGridView2.DataSource = Nothing
                Label89.Text = ""
            Else

                ' ID is hidden by name, while most of the alignments and widths that follow use
                ' positions. Those positions match the column order that SELECT * returns for
                ' VENTAS.
                DataGridView2.Columns("ID").Visible = False
                ' Alignment is set by position for columns 0, 2 to 6, 10 and 11. Which fields
                ' these are depends on the VENTAS column order.
                DataGridView2.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView2.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView2.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView2.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView2.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView2.Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                DataGridView2.Columns("IDV").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' IDV is narrowed to 30. The positional widths after it set columns 0, 1, 5, 8 and
                ' 9.
                DataGridView2.Columns("IDV").Width = 30
                DataGridView2.Columns(0).Width = 55
                DataGridView2.Columns(1).Width = 240
                DataGridView2.Columns(5).Width = 150
                DataGridView2.Columns(8).Width = 97
                DataGridView2.Columns(9).Width = 97
                ' The sort uses column 11 by position. It runs after the totals and charts, so
                ' those read the rows in query order, and the sums are the same either way.
                DataGridView2.Sort(DataGridView2.Columns(11), System.ComponentModel.ListSortDirection.Ascending)
                ' User resizing is turned off, so the widths set here stay until the next search
                ' sets them again.
                DataGridView2.AllowUserToResizeColumns = False

                ' DisplayIndex changes only the on-screen order. Positional indexes such as 9 and
                ' 11 still follow the underlying column order.
                DataGridView2.Columns("ARTICULO").DisplayIndex = 1
                DataGridView2.Columns("ARTICULO").Width = 220
                ' Setting DisplayIndex shifts the other columns to make room, so these assignments
                ' take effect in order, positions 1 to 10. Columns not named end up wherever those
                ' shifts leave them.
                DataGridView2.Columns("PZ").DisplayIndex = 2
                DataGridView2.Columns("PZ").Width = 45
                DataGridView2.Columns("PRECIO_UNIT").DisplayIndex = 3
                DataGridView2.Columns("PRECIO_UNIT").Width = 70
                DataGridView2.Columns("DESCUENTO").DisplayIndex = 4
                DataGridView2.Columns("DESCUENTO").Width = 70
                DataGridView2.Columns("TOTAL").DisplayIndex = 5
                DataGridView2.Columns("TOTAL").Width = 70
                DataGridView2.Columns("RESPONSABLE").DisplayIndex = 6
                DataGridView2.Columns("RESPONSABLE").Width = 100
                ' FECHA is placed seventh on screen. The chart loops read it by name, so moving it
                ' does not affect them.
                DataGridView2.Columns("FECHA").DisplayIndex = 7
                DataGridView2.Columns("FECHA").Width = 80
                DataGridView2.Columns("HORA").DisplayIndex = 8
                DataGridView2.Columns("HORA").Width = 80
                DataGridView2.Columns("TICKET").DisplayIndex = 9
                DataGridView2.Columns("TICKET").Width = 50
                DataGridView2.Columns("NUM_CLIENTE").DisplayIndex = 10
                DataGridView2.Columns("NUM_CLIENTE").Width = 50

            End If
        Catch ex As Exception
            ' Any failure from the query through formatting lands here. The labels and charts may
            ' then be partly updated.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1000")
        End Try

        'end paso 1
        conexionCONSULTA.Close()
        ' The selected-ticket details are reset on every run, including after an error, because
        ' the grid contents have been replaced.
        Label_TICKET_SEL.Text = "Ninguno"
        Label_RESPONSABLE.Text = "N/A"
        Label_TOTAL_TICKET_CEL.Text = "$ 0"
        ' This restores the normal cursor that was replaced by the wait cursor at the start.
        Me.Cursor = Cursors.Default
    End Sub
End Class
