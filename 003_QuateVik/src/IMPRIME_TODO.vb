Imports System.Drawing.Printing
Public Class IMPRIME_TODO
    ''' <summary>
    ''' Printer name restored as the default in FormClosed; Load, Button2 and Button3 read it from
    ''' cell (4, 5) of Form_PRINCIPAL.DataGridView2, not from the system.
    ''' </summary>
    Public oldprinter As String = ""

    ''' <summary>
    ''' Binds the ANSI entry point of winspool's SetDefaultPrinter, which changes the user's default
    ''' printer for every program; none of the calls in this class read the Boolean it returns.
    ''' </summary>
    Public Declare Function SetDefaultPrinter Lib "winspool.drv" Alias "SetDefaultPrinterA" (ByVal pszPrinter As String) As Boolean

    ''' <summary>
    ''' Closing raises FormClosed, which puts oldprinter back as the default printer.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs when the form opens: saves the printer name to restore, makes impresora_carta the
    ''' default, and fills ListBox1 with the landscape-sheet layout, so Button5 can print without a
    ''' preview being opened first.
    ''' </summary>
    Private Sub IMPRIME_TODO_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' REVISA CUAL ES LA IMPRESORA ACTUAL POR DEFAULT, Y LA PRENDE POR DEFAULT //////////////////////////
        oldprinter = Form_PRINCIPAL.DataGridView2.Item(4, 5).Value.ToString

        Call SetDefaultPrinter(My.Settings.impresora_carta)

        ' Cleared first so the list holds only the lines of this build.
        ListBox1.Items.Clear()

        ' cuantas hojas hay que generar ///////////////////////////////////////////////////////////////////

        Dim rengolotes = Form_ADMIN.DataGridView2.Rows.Count - 1

        Dim der, izq As String
        Dim render As Integer
        Dim der_txt As String

        ' The first line is whatever importa_descifrado returns for the CENTRO_TEXTO setting; both
        ' PrintPage handlers measure Items(0), so the list must hold at least this line before any
        ' print.
        der = importa_descifrado((My.MySettings.Default.CENTRO_TEXTO.ToString))

        'ENCABEZADO EN SUPERIOR /////////////////////
        ListBox1.Items.Add(der)

        ListBox1.Items.Add("fb.me/GimnasioDemo                  " & Now.ToShortDateString)
        ListBox1.Items.Add("----------------------------------------------")

        Dim acumulado As Integer = 0

        ' Rows.Count - 1 is the last row index, so an empty grid adds no data lines, only header
        ' and footer.
        For renglon = 0 To Form_ADMIN.DataGridView2.Rows.Count - 1

            Dim IMPRIMIR As Boolean = True

            If Label1.Text <> "TODO" Then

                ' Inclusion is judged by the ARTICULO cell alone, so a row whose other cells are
                ' selected but whose ARTICULO cell is not is left out.
                If Form_ADMIN.DataGridView2.Item("ARTICULO", renglon).Selected = False Then
                    IMPRIMIR = False
                Else

                    ' Adds the TOTAL cell value, converted to Integer when stored back in
                    ' acumulado.
                    acumulado += Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value

                End If

            End If


            If IMPRIMIR = True Then

                Dim Renglon_cargado As String = ""
                ' Each field is appended followed by a bar, so every line starts and ends with
                ' "|".
                Dim todo_junto As String = "|"

                ' ARTICULO////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("ARTICULO", renglon).Value.ToString, 1, 4)
                ' Mid keeps at most the first 4 characters, and the loop below pads shorter text
                ' with spaces: "AB" gives render 2, the loop runs for 3 and 4 and yields "AB  ".
                ' Every ARTICULO field is therefore exactly 4 wide, which keeps the bars aligned
                ' in the monospaced Consolas font used by the PrintPage handlers.
                render = Len(Renglon_cargado)

                der_txt = ""

                If render < 4 Then
                    For x = render + 1 To 4
                        der_txt += " "
                    Next
                End If

                Renglon_cargado = Renglon_cargado & der_txt
                der_txt = ""

                todo_junto = todo_junto & Renglon_cargado & "|"

                Renglon_cargado = ""

                ' RESPONSABLE////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("RESPONSABLE", renglon).Value.ToString, 1, 3)
                ' Same truncate-and-pad step at width 3: "Jo" gets one trailing space.
                render = Len(Renglon_cargado)

                der_txt = ""

                If render < 3 Then
                    For x = render + 1 To 3
                        der_txt += " "
                    Next
                End If

                Renglon_cargado = Renglon_cargado & der_txt
                der_txt = ""

                todo_junto = todo_junto & Renglon_cargado & "|"


                Renglon_cargado = ""

                ' CUENTA ////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("CUENTA", renglon).Value.ToString, 1, 5)
                ' Width 5; an empty CUENTA gives render 0 and becomes five spaces.
                render = Len(Renglon_cargado)

                der_txt = ""

                If render < 5 Then
                    For x = render + 1 To 5
                        der_txt += " "
                    Next
                End If

                Renglon_cargado = Renglon_cargado & der_txt
                der_txt = ""

                todo_junto = todo_junto & Renglon_cargado & "|"

                Renglon_cargado = ""

                ' FECHA////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("FECHA", renglon).Value.ToString, 1, 10)

                ' FECHA is cut to 10 characters but not padded, so a shorter date text moves the
                ' later fields left on that line.
                todo_junto = todo_junto & Renglon_cargado & "|"


                Renglon_cargado = ""

                ' HORA////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("HORA", renglon).Value.ToString, 1, 5) & Mid(Form_ADMIN.DataGridView2.Item("HORA", renglon).Value.ToString, 10, 1)

                ' Characters 1 to 5 of HORA plus character 10; if HORA held "08:30:15 p.m." this
                ' would give "08:30p". A value shorter than 10 characters contributes only its
                ' first five, because Mid past the end returns an empty string.
                todo_junto = todo_junto & Renglon_cargado & "|"

                Renglon_cargado = ""

                ' VENTA////////////////////////////////////////////
                Dim lenght = Len(Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value)

                ' Len of the TOTAL value picks how many spaces follow "$", making the field 5 wide
                ' for lengths 1 to 4: a value whose Len is 2, such as "25", gives "$  25". Any
                ' other length matches none of the four cases and leaves TOTAL_IMPRIME empty, so
                ' that field prints blank.
                Dim TOTAL_IMPRIME As String
                TOTAL_IMPRIME = ""

                If lenght = 1 Then
                    TOTAL_IMPRIME = "$   " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 2 Then
                    TOTAL_IMPRIME = "$  " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 3 Then
                    TOTAL_IMPRIME = "$ " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 4 Then
                    TOTAL_IMPRIME = "$" & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                ' TICKET is added at full length with no width limit, and the line closes with a
                ' bar.
                todo_junto = todo_junto & TOTAL_IMPRIME & "|" & Form_ADMIN.DataGridView2.Item("TICKET", renglon).Value.ToString & "|"
                TOTAL_IMPRIME = ""

                ListBox1.Items.Add(todo_junto)

            End If


        Next

        If Label1.Text = "TODO" Then
            ListBox1.Items.Add("----------------------------------------------")
            ListBox1.Items.Add(" Total: $ " & Form_ADMIN.Label5.Text)
            ListBox1.Items.Add("Ventas: " & Form_ADMIN.Label88.Text)

        Else
            ListBox1.Items.Add("----------------------------------------------")
            ListBox1.Items.Add("      Total: $" & acumulado)
            ListBox1.Items.Add(" Ticket Sel: " & Form_ADMIN.Label_TICKET_SEL.Text)
            ListBox1.Items.Add("Responsable: " & Form_ADMIN.Label_RESPONSABLE.Text)


        End If

    End Sub


    ''' <summary>
    ''' Index of the next ListBox1 line to draw. It lives outside the handlers because PrintPage is
    ''' called once per page and each page must continue where the last one stopped; every preview
    ''' or print path resets it to 0 when done.
    ''' </summary>
    Dim RENGLON_DEL_DATO As Integer = 0
    ''' <summary>
    ''' Set by each caller to the list count before the two blank lines are added, which equals the
    ''' count after them; PrintDocument1_PrintPage uses it as its loop bound and to work out the
    ''' sheet count.
    ''' </summary>
    Dim HASTA_OK As Integer = 0
    ''' <summary>
    ''' Written at the end of each PrintPage call with the cursor's value at that point.
    ''' </summary>
    Dim RENGLON_DESDE As Integer = 0
    Dim cuantas_hojas As Integer = 0
    ''' <summary>
    ''' Sheets started so far in the current PrintDocument1 job, counting from 1; it is compared
    ''' with total_de_hojas before another sheet is requested.
    ''' </summary>
    Dim cuantas_hojas_lleva As Integer = 1

    ''' <summary>
    ''' Called by PrintDocument1 once per sheet. It draws, from RENGLON_DEL_DATO onward, up to three
    ''' side-by-side columns of 53 lines each, and asks for another sheet only at the end of the
    ''' third column while fewer than total_de_hojas sheets have been started.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Consolas is monospaced, so the space padding added while building the list keeps the
        ' fields lined up.
        Dim fuente As New Drawing.Font("Consolas", 9, FontStyle.Regular)
        Dim Pos_X As Integer = 0

        ' Starts one line down, and the loop adds a further line before drawing, so the first line
        ' sits two line heights below the page top.
        Dim Pos_Y As Single = fuente.GetHeight(e.Graphics)

        Dim AltoLetra = fuente.GetHeight(e.Graphics)
        Dim MargenIzquierdo = e.MarginBounds.Left
        Dim MaxCharPagina = (e.MarginBounds.Bottom) / fuente.GetHeight(e.Graphics)
        Dim MaxAltoPagina = (e.MarginBounds.Bottom)
        Dim MaxAnchoPagina = e.Graphics.MeasureString(ListBox1.Items.Item(0) & "aa", fuente).Width
        Dim Contador As Integer = 0

        Dim x_pos_area As Integer = 0
        ' Horizontal offset of the current column. Each finished column adds 352, so with a left
        ' margin of 100 the columns start at x = 25, 377 and 729.
        Dim x_pos_period As Integer = 80

        ' Lines drawn in the current column; drawing happens while it is 0 to 52, which gives 53
        ' lines per column.
        Dim contar_renglones_papel As Integer = 0

        ' Rounded up, so a partly filled sheet counts as a whole one. HASTA_OK 70 gives 0.44, so 1;
        ' 80 gives 0.503, so 1; 400 gives 2.52, so 3. At 1 the document ends at the first sheet.
        Dim total_de_hojas As Integer = CInt(Math.Ceiling(HASTA_OK / 53 / 3))


        ' Runs HASTA_OK + 1 times per call; an iteration that takes the else branch draws nothing,
        ' so each column break uses up one iteration.
        For renglon = 0 To HASTA_OK


            Pos_Y += AltoLetra

            ' Stops below Count - 1, so the last of the two blank lines appended by the caller is
            ' never drawn; with 72 items the last index drawn is 70.
            If contar_renglones_papel <= 52 And RENGLON_DEL_DATO < ListBox1.Items.Count - 1 Then
                contar_renglones_papel += 1

                e.Graphics.DrawString(ListBox1.Items.Item(RENGLON_DEL_DATO), fuente, Brushes.Black, MargenIzquierdo - 155 + x_pos_period, Pos_Y)
                RENGLON_DEL_DATO += 1

            Else

                ' Either the column is full or the data has run out: reset the line count, move to
                ' the next column and return to the top.
                contar_renglones_papel = 0

                Contador += 1

                Pos_Y = fuente.GetHeight(e.Graphics)

                x_pos_period += 352

                ' Only the break after the third column can start a new sheet, and only while
                ' cuantas_hojas_lleva is below total_de_hojas; Exit For ends this call so
                ' PrintDocument calls the handler again for the next sheet.
                If Contador = 3 And cuantas_hojas_lleva < total_de_hojas Then

                    cuantas_hojas_lleva += 1
                    e.HasMorePages = True
                    Exit For

                End If

                ' Any column break that does not start a new sheet sets HasMorePages to False, so
                ' the job ends with this sheet unless a later third-column break sets it again.
                e.HasMorePages = False

            End If

        Next

        RENGLON_DESDE = RENGLON_DEL_DATO

        ' The font is created on every page call, so it is released here each time.
        fuente.Dispose()

    End Sub

    ''' <summary>
    ''' Landscape-sheet preview: rebuilds ListBox1 from the current grid state and selection in the
    ''' same way as Load, so changes made since the form opened appear, then opens the preview with
    ''' the counters reset.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' REVISA CUAL ES LA IMPRESORA ACTUAL POR DEFAULT, Y LA PRENDE POR DEFAULT //////////////////////////


        oldprinter = Form_PRINCIPAL.DataGridView2.Item(4, 5).Value.ToString

        Call SetDefaultPrinter(My.Settings.impresora_carta)


        ' cuantas hojas hay que generar ///////////////////////////////////////////////////////////////////

        Dim rengolotes = Form_ADMIN.DataGridView2.Rows.Count - 1

        Dim der, izq As String
        Dim render As Integer
        Dim der_txt As String

        ' Cleared so the rebuilt listing replaces the one from Load instead of following it.
        ListBox1.Items.Clear()

        der = importa_descifrado((My.MySettings.Default.CENTRO_TEXTO.ToString))

        'ENCABEZADO EN SUPERIOR /////////////////////
        ListBox1.Items.Add(der)

        ListBox1.Items.Add("fb.me/GimnasioDemo                  " & Now.ToShortDateString)
        ListBox1.Items.Add("----------------------------------------------")
        Dim acumulado As Integer = 0
        For renglon = 0 To Form_ADMIN.DataGridView2.Rows.Count - 1

            Dim IMPRIMIR As Boolean = True

            If Label1.Text <> "TODO" Then

                If Form_ADMIN.DataGridView2.Item("ARTICULO", renglon).Selected = False Then
                    IMPRIMIR = False
                Else


                    acumulado += Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value

                End If

            End If

            If IMPRIMIR = True Then

                Dim Renglon_cargado As String = ""
                Dim todo_junto As String = "|"

                ' ARTICULO////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("ARTICULO", renglon).Value.ToString, 1, 4)
                render = Len(Renglon_cargado)

                der_txt = ""

                If render < 4 Then
                    For x = render + 1 To 4
                        der_txt += " "
                    Next
                End If

                Renglon_cargado = Renglon_cargado & der_txt
                der_txt = ""

                todo_junto = todo_junto & Renglon_cargado & "|"

                Renglon_cargado = ""

                ' RESPONSABLE////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("RESPONSABLE", renglon).Value.ToString, 1, 3)
                render = Len(Renglon_cargado)

                der_txt = ""

                If render < 3 Then
                    For x = render + 1 To 3
                        der_txt += " "
                    Next
                End If

                Renglon_cargado = Renglon_cargado & der_txt
                der_txt = ""

                todo_junto = todo_junto & Renglon_cargado & "|"


                Renglon_cargado = ""

                ' CUENTA ////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("CUENTA", renglon).Value.ToString, 1, 5)
                render = Len(Renglon_cargado)

                der_txt = ""

                If render < 5 Then
                    For x = render + 1 To 5
                        der_txt += " "
                    Next
                End If

                Renglon_cargado = Renglon_cargado & der_txt
                der_txt = ""

                todo_junto = todo_junto & Renglon_cargado & "|"

                Renglon_cargado = ""

                ' FECHA////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("FECHA", renglon).Value.ToString, 1, 10)

                todo_junto = todo_junto & Renglon_cargado & "|"


                Renglon_cargado = ""

                ' HORA////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("HORA", renglon).Value.ToString, 1, 5) & Mid(Form_ADMIN.DataGridView2.Item("HORA", renglon).Value.ToString, 10, 1)

                todo_junto = todo_junto & Renglon_cargado & "|"

                Renglon_cargado = ""

                ' VENTA////////////////////////////////////////////
                Dim lenght = Len(Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value)

                Dim TOTAL_IMPRIME As String
                TOTAL_IMPRIME = ""

                If lenght = 1 Then
                    TOTAL_IMPRIME = "$   " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 2 Then
                    TOTAL_IMPRIME = "$  " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 3 Then
                    TOTAL_IMPRIME = "$ " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 4 Then
                    TOTAL_IMPRIME = "$" & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                todo_junto = todo_junto & TOTAL_IMPRIME & "|" & Form_ADMIN.DataGridView2.Item("TICKET", renglon).Value.ToString & "|"
                TOTAL_IMPRIME = ""

                ListBox1.Items.Add(todo_junto)

            End If

        Next

        If Label1.Text = "TODO" Then
            ListBox1.Items.Add("----------------------------------------------")
            ListBox1.Items.Add(" Total: $ " & Form_ADMIN.Label5.Text)
            ListBox1.Items.Add("Ventas: " & Form_ADMIN.Label88.Text)

        Else

            ListBox1.Items.Add("----------------------------------------------")
            ListBox1.Items.Add("      Total: $" & acumulado)
            ListBox1.Items.Add(" Ticket Sel: " & Form_ADMIN.Label_TICKET_SEL.Text)
            ListBox1.Items.Add("Responsable: " & Form_ADMIN.Label_RESPONSABLE.Text)

        End If

        ' Makes impresora_carta the default again just before the preview.
        Call SetDefaultPrinter(My.Settings.impresora_carta)


        ' Resets the sheet counter so total_de_hojas is compared against a count that starts at
        ' the first sheet.
        cuantas_hojas = 0
        cuantas_hojas_lleva = 1

        ' Taken before the blanks are added, so the +2 makes HASTA_OK equal the final count: 70
        ' built lines give 72.
        HASTA_OK = ListBox1.Items.Count + 2
        ' These two blanks pad the end of the list. The draw condition stops at Count - 1, so only
        ' the last blank is left out, and no real line is skipped.
        ListBox1.Items.Add("")
        ListBox1.Items.Add("")

        ' Landscape gives enough width for three columns at 352 apart.
        PrintDocument1.DefaultPageSettings.Landscape = True

        PrintPreviewDialog1.Icon = Me.Icon
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.Activate()
        ' Hides the toolbar's first button, so no print can start from the preview with the
        ' counters already advanced past the data. Mono's preview dialog holds its ToolBar as
        ' Controls(0) (Controls(1) is the preview control).
        CType(PrintPreviewDialog1.Controls.Item(0), ToolBar).Buttons.Item(0).Visible = False
        ' ShowDialog blocks until the preview closes; rendering the preview calls PrintPage, which
        ' advances the shared counters.
        PrintPreviewDialog1.ShowDialog()

        ' Removes the two blanks so a later build or print starts from the bare listing.
        ListBox1.Items.RemoveAt(ListBox1.Items.Count - 1)
        ListBox1.Items.RemoveAt(ListBox1.Items.Count - 1)

        ' Without this reset the next preview or print would start at the line where this one
        ' stopped and would have nothing left to draw.
        RENGLON_DEL_DATO = 0
        HASTA_OK = 0
        RENGLON_DESDE = 0

    End Sub

    ''' <summary>
    ''' Prints ListBox1 as it stands, without rebuilding it, so it prints whatever Load, Button2 or
    ''' Button3 last built. It uses the same blank-line padding and counter resets as the preview
    ''' path.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        cuantas_hojas = 0
        cuantas_hojas_lleva = 1

        HASTA_OK = ListBox1.Items.Count + 2
        ListBox1.Items.Add("")
        ListBox1.Items.Add("")

        PrintDocument1.DefaultPageSettings.Landscape = True
        PrintPreviewDialog1.Document = PrintDocument1

        ' Mono's preview leaves its own controller on the document; a print needs the standard one.
        PrintDocument1.PrintController = New StandardPrintController()
        ' Print returns only after every page has been generated, so the blanks can be removed and
        ' the counters reset straight after it.
        PrintDocument1.Print()
        ListBox1.Items.RemoveAt(ListBox1.Items.Count - 1)
        ListBox1.Items.RemoveAt(ListBox1.Items.Count - 1)

        RENGLON_DEL_DATO = 0
        HASTA_OK = 0
        RENGLON_DESDE = 0

    End Sub

    ''' <summary>
    ''' Restores the name saved in oldprinter; Load saves it when the form opens, so it is filled by
    ''' the time the form closes.
    ''' </summary>
    Private Sub IMPRIME_TODO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call SetDefaultPrinter(oldprinter)
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load

    End Sub

    ''' <summary>
    ''' Ticket preview: makes the printer chosen in Form_ADMIN.ComboBox1 the default and builds a
    ''' narrower listing. That listing has a column header, a two-character RESPONSABLE, a
    ''' five-character FECHA and the NUM_CLIENTE value appended, and it is shown through
    ''' PrintDocumentTICKET.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' REVISA CUAL ES LA IMPRESORA ACTUAL POR DEFAULT, Y LA PRENDE POR DEFAULT //////////////////////////
        oldprinter = Form_PRINCIPAL.DataGridView2.Item(4, 5).Value.ToString

        Call SetDefaultPrinter(Form_ADMIN.ComboBox1.Text)


        PrintDocumentTICKET.DefaultPageSettings.Landscape = False

        ' cuantas hojas hay que generar ///////////////////////////////////////////////////////////////////

        Dim rengolotes = Form_ADMIN.DataGridView2.Rows.Count - 1

        Dim der, izq As String
        Dim render As Integer
        Dim der_txt As String

        ListBox1.Items.Clear()

        der = importa_descifrado((My.MySettings.Default.CENTRO_TEXTO.ToString))

        'ENCABEZADO EN SUPERIOR /////////////////////
        ListBox1.Items.Add(der)

        ListBox1.Items.Add("fb.me/GimnasioDemo             " & Now.ToShortDateString)
        ListBox1.Items.Add("-------------------------------" & "dd/mm/aaaa")
        ' Header labels match the widths built below: Desc 4, Re 2, dd/mm 5, Hora-- 6, Venta 5,
        ' then Ticket and Socio unpadded.
        ListBox1.Items.Add("|Desc|Re|dd/mm|Hora--|Venta|Ticket|Socio")
        Dim acumulado As Integer = 0

        For renglon = 0 To Form_ADMIN.DataGridView2.Rows.Count - 1

            'esto significa que todos los registro selccionados se van a imprimir 
            Dim IMPRIMIR As Boolean = True

            If Label1.Text <> "TODO" Then

                If Form_ADMIN.DataGridView2.Item("ARTICULO", renglon).Selected = False Then
                    IMPRIMIR = False
                Else
                    acumulado += Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

            End If

            If IMPRIMIR = True Then

                Dim Renglon_cargado As String = ""
                Dim todo_junto As String = "|"

                ' ARTICULO////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("ARTICULO", renglon).Value.ToString, 1, 4)
                render = Len(Renglon_cargado)

                der_txt = ""

                If render < 4 Then
                    For x = render + 1 To 4
                        der_txt += " "
                    Next
                End If

                Renglon_cargado = Renglon_cargado & der_txt
                der_txt = ""

                todo_junto = todo_junto & Renglon_cargado & "|"

                Renglon_cargado = ""

                ' RESPONSABLE////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("RESPONSABLE", renglon).Value.ToString, 1, 2)
                ' Width 2 here: Mid returns at most 2 characters, so the check below always passes
                ' and the loop pads to 2, turning "J" into "J ".
                render = Len(Renglon_cargado)

                der_txt = ""

                If render < 3 Then
                    For x = render + 1 To 2
                        der_txt += " "
                    Next
                End If

                Renglon_cargado = Renglon_cargado & der_txt
                der_txt = ""

                todo_junto = todo_junto & Renglon_cargado & "|"


                Renglon_cargado = ""
                der_txt = ""

                ' FECHA////////////////////////////////////////////
                Renglon_cargado = ""
                ' Only the first 5 characters of FECHA, to fit the dd/mm header column.
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("FECHA", renglon).Value.ToString, 1, 5)
                todo_junto = todo_junto & Renglon_cargado & "|"



                Renglon_cargado = ""

                ' HORA////////////////////////////////////////////
                Renglon_cargado = Mid(Form_ADMIN.DataGridView2.Item("HORA", renglon).Value.ToString, 1, 5) & Mid(Form_ADMIN.DataGridView2.Item("HORA", renglon).Value.ToString, 10, 1)

                todo_junto = todo_junto & Renglon_cargado & "|"

                Renglon_cargado = ""

                ' VENTA////////////////////////////////////////////
                Dim lenght = Len(Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value)

                Dim TOTAL_IMPRIME As String
                TOTAL_IMPRIME = ""

                If lenght = 1 Then
                    TOTAL_IMPRIME = "$   " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 2 Then
                    TOTAL_IMPRIME = "$  " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 3 Then
                    TOTAL_IMPRIME = "$ " & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                If lenght = 4 Then
                    TOTAL_IMPRIME = "$" & Form_ADMIN.DataGridView2.Item("TOTAL", renglon).Value
                End If

                ' A space before TICKET, unlike the sheet layout, lines it up under the Ticket
                ' header.
                todo_junto = todo_junto & TOTAL_IMPRIME & "| " & Form_ADMIN.DataGridView2.Item("TICKET", renglon).Value.ToString & "|"
                TOTAL_IMPRIME = ""

                ' NUM_CLIENTE follows the last bar with no padding, under the Socio header.
                ListBox1.Items.Add(todo_junto & Form_ADMIN.DataGridView2.Item("NUM_CLIENTE", renglon).Value.ToString)

            End If

        Next

        If Label1.Text = "TODO" Then
            ' The dashed line is shorter than the sheet version, to suit the ticket width.
            ListBox1.Items.Add("-----------------------------------------")
            ListBox1.Items.Add(" Total: $ " & Form_ADMIN.Label5.Text)
            ListBox1.Items.Add("Ventas: " & Form_ADMIN.Label88.Text)

        Else

            ' y poer el final del total
            ListBox1.Items.Add("-----------------------------------------")
            ListBox1.Items.Add("      Total: $" & acumulado)
            ListBox1.Items.Add(" Ticket Sel: " & Form_ADMIN.Label_TICKET_SEL.Text)
            ListBox1.Items.Add("Responsable: " & Form_ADMIN.Label_RESPONSABLE.Text)


        End If


        cuantas_hojas = 0
        cuantas_hojas_lleva = 1

        ' Same padding as the sheet path; PrintDocumentTICKET_PrintPage relies on it, because with
        ' the two blanks added Count - 4 and Count - 3 land on the last two footer lines.
        HASTA_OK = ListBox1.Items.Count + 2
        ListBox1.Items.Add("")
        ListBox1.Items.Add("")

        PrintDocumentTICKET.DefaultPageSettings.Landscape = False
        PrintPreviewDialog1.Icon = Me.Icon

        PrintPreviewDialog1.Document = PrintDocumentTICKET
        PrintPreviewDialog1.PrintPreviewControl.Zoom = 1
        PrintPreviewDialog1.WindowState = FormWindowState.Maximized
        PrintPreviewDialog1.Activate()
        ' Hides the preview's first toolbar button, as the sheet preview does.
        CType(PrintPreviewDialog1.Controls.Item(0), ToolBar).Buttons.Item(0).Visible = False

        PrintPreviewDialog1.ShowDialog()

        ' Drops the two blanks again once the preview is closed.
        ListBox1.Items.RemoveAt(ListBox1.Items.Count - 1)
        ListBox1.Items.RemoveAt(ListBox1.Items.Count - 1)

        ' Resets the cursor so the next ticket or sheet job starts from the first line.
        RENGLON_DEL_DATO = 0
        HASTA_OK = 0
        RENGLON_DESDE = 0
    End Sub

    ''' <summary>
    ''' Called by PrintDocumentTICKET once per ticket page. It draws a single column of up to 53
    ''' lines in 5-point Consolas starting at RENGLON_DEL_DATO, and switches to 10 point, with 5
    ''' extra units of spacing, for the lines at Count - 4 and Count - 3.
    ''' </summary>
    Private Sub PrintDocumentTICKET_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocumentTICKET.PrintPage

        Dim fuente As New Drawing.Font("Consolas", 5, FontStyle.Regular)
        Dim fuente2 As New Drawing.Font("Consolas", 10, FontStyle.Regular)
        Dim Pos_X As Integer = 0

        Dim Pos_Y As Single = fuente.GetHeight(e.Graphics)

        Dim AltoLetra = fuente.GetHeight(e.Graphics)
        Dim MargenIzquierdo = e.MarginBounds.Left
        Dim MaxCharPagina = (e.MarginBounds.Bottom) / fuente.GetHeight(e.Graphics)
        Dim MaxAltoPagina = (e.MarginBounds.Bottom)
        Dim MaxAnchoPagina = e.Graphics.MeasureString(ListBox1.Items.Item(0) & "aa", fuente).Width
        Dim Contador As Integer = 0

        Dim contar_renglones_papel As Integer = 0
        ' Column offset: with a left margin of 100 the text starts at x = 100 - 155 + 65 = 10.
        Dim Pos_X_arriba_derecha As Integer = 65

        Dim total_de_hojas As Integer = HASTA_OK / 53 / 3

        ' HasMorePages is set only when a page fills before the list ends.
        For renglon = 0 To ListBox1.Items.Count

            Pos_Y += AltoLetra

            ' Same stop at Count - 1 as the sheet handler, so the final blank line is never drawn.
            If contar_renglones_papel <= 52 And RENGLON_DEL_DATO < ListBox1.Items.Count - 1 Then
                contar_renglones_papel += 1


                If RENGLON_DEL_DATO = ListBox1.Items.Count - 4 Or RENGLON_DEL_DATO = ListBox1.Items.Count - 3 Then
                    Pos_Y += 5
                    e.Graphics.DrawString(ListBox1.Items.Item(RENGLON_DEL_DATO), fuente2, Brushes.Black, MargenIzquierdo - 155 + Pos_X_arriba_derecha, Pos_Y)
                Else
                    e.Graphics.DrawString(ListBox1.Items.Item(RENGLON_DEL_DATO), fuente, Brushes.Black, MargenIzquierdo - 155 + Pos_X_arriba_derecha, Pos_Y)
                End If


                RENGLON_DEL_DATO += 1

            Else

                ' The page has 53 lines or the data has run out: a new page is requested only if
                ' lines remain, otherwise the loop runs on without drawing and the job ends.
                contar_renglones_papel = 0
                Pos_Y = fuente.GetHeight(e.Graphics)

                ' If lines remain, Exit For ends this call so the next page starts at
                ' RENGLON_DEL_DATO with a fresh line count.
                If RENGLON_DEL_DATO < ListBox1.Items.Count - 1 Then
                    e.HasMorePages = True
                    Exit For
                End If

            End If

        Next

        RENGLON_DESDE = RENGLON_DEL_DATO

        ' Both fonts are created on every page call and released here.
        fuente.Dispose()
        fuente2.Dispose()

    End Sub

    ''' <summary>
    ''' Prints the ticket listing without a preview and without rebuilding ListBox1, so it prints
    ''' whatever list was last built. It does not reset cuantas_hojas or cuantas_hojas_lleva, which
    ''' the ticket handler never reads.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Same +2 and blank-line padding as the preview paths, so the larger font in the ticket
        ' handler lands on the footer lines.
        HASTA_OK = ListBox1.Items.Count + 2
        ListBox1.Items.Add("")
        ListBox1.Items.Add("")

        PrintDocumentTICKET.DefaultPageSettings.Landscape = False
        PrintPreviewDialog1.Document = PrintDocumentTICKET

        ' Mono's preview leaves its own controller on the document; a print needs the standard one.
        PrintDocumentTICKET.PrintController = New StandardPrintController()
        PrintDocumentTICKET.Print()
        ListBox1.Items.RemoveAt(ListBox1.Items.Count - 1)
        ListBox1.Items.RemoveAt(ListBox1.Items.Count - 1)
        ' Resets the counters so a later preview or print starts from the first line.
        RENGLON_DEL_DATO = 0
        HASTA_OK = 0
        RENGLON_DESDE = 0

    End Sub

End Class
