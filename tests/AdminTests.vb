Imports System.IO
Imports QuateVik
Imports Xunit

Public Class AdminTests
    Private Shared ReadOnly Property A As Form_ADMIN
        Get
            Return QuateVik.My.MyProject.Forms.Form_ADMIN
        End Get
    End Property

    ' A new program's Admin, opened from the main form's button: one step per tick, the next one also while
    ' a step waits in a dialog it opened (steps act on the topmost form); login as ADMIN first (Button8).
    Private Shared Sub Admin(ParamArray steps As Action())
        Dim all = {CType(Sub() A.Button8.PerformClick(), Action)}.Concat(steps).Concat({CType(Sub() A.Close(), Action)}).ToArray()
        Dim n = 0, failure As Exception = Nothing, running As New Stack(Of Form)
        Gym.OnTick = Sub()
                         Dim l = Open(Of Form_LOGIN)()
                         If l IsNot Nothing AndAlso l.Visible Then l.TextBox1.Text = "1120" : l.Button1.PerformClick() : Return
                         Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible)
                         If n >= all.Length OrElse (running.Count > 0 AndAlso running.Peek() Is top) Then Return
                         n += 1 : running.Push(top)
                         Try
                             all(n - 1)()
                         Catch ex As Exception
                             failure = ex : n = all.Length
                             For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) Not TypeOf x Is Form_PRINCIPAL).Reverse().ToList()
                                 f.Close()
                             Next
                         Finally
                             running.Pop()
                         End Try
                     End Sub
        QuateVik.My.MyProject.Forms.Form_ADMIN = Nothing
        Dim p = QuateVik.My.MyProject.Forms.Form_PRINCIPAL
        p.Show()
        p.Button4.PerformClick()
        Gym.OnTick = Nothing
        p.Close()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Shared Function Tab(i As Integer) As Action
        Return Sub() A.TabControl1.SelectedIndex = i
    End Function

    Private Shared Function Col(t As DataTable) As String()
        Return t.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    Private Shared Function D(days As Integer) As String
        Return Now.Date.AddDays(days).ToString("yyyy-MM-dd 00:00:00")
    End Function

    Private Shared Sub Member(id As String, vig As String)
        Query("DATA1", "insert into CLIENTES (id, nom_cliente, vig_cliente, ini_cliente, tipo_cliente, responsable) values ('" & id & "', 'SOCIO " & id & "', '" & vig & "', '2020-01-01 00:00:00', 'MENSUAL', 'ADMIN')")
    End Sub

    ' Users tab: users 2-7 are saved to USUARIOS; user 1 stays.
    <Fact>
    Public Sub UsersTabSavesUsersTwoToSeven()
        NewWorkFolder()
        OnUi(Sub() Admin(Sub()
                             A.TextBox_US2.Text = "MARIA" : A.TextBox_CO2.Text = "4321" : A.ComboBox_T2.Text = "ADMINISTRADOR"
                             A.TextBox_US7.Text = "PEDRO" : A.TextBox_CO7.Text = "7777"
                             A.Button2.PerformClick()
                         End Sub))
        Assert.Equal({"1|ADMIN|1120|ADMINISTRADOR", "2|MARIA|4321|ADMINISTRADOR", "3|||USUARIO", "7|PEDRO|7777|USUARIO"},
                     Col(Query("DBA", "select * from USUARIOS where ID in (1, 2, 3, 7) order by ID")))
        Assert.Contains("Debe reinicar el Sistema-Gym para aplicar los cambios de las sesiones de usuario.", Boxes)
    End Sub

    ' Configuration tab: memberships with monthly and weekly prices and IDv, camera, ticket printer, monitors,
    ' visit price to DATOS (Button1); colours, letter printer, discounts, e-mail flags, clock, boxing, calendar,
    ' NumLock, temperature and audio to My.Settings as they are picked; all shown again after a restart.
    <Fact>
    Public Sub ConfigurationSavedAndShownAgain()
        NewWorkFolder()
        Dim combos = Function() New ComboBox() {A.ComboBox_RELOJ, A.ComboBoxBOX, A.ComboBoxCAL_VISITA, A.ComboBox9NLL, A.ComboBoxTEMP,
                                                A.ComboBoxSON, A.ComboBox_VISITAS_POR_VENCER, A.ComboBox_VISITAS_VENCIDO}
        Dim shown As String = Nothing
        Try
            OnUi(Sub() Admin(Tab(5), Sub()
                                         A.TextBox_MEM1.Text = "MENSUAL" : A.TextBox_MEMC1.Text = "350" : A.TextBoxMEMS1.Text = "100" : A.ComboBoxID1.Text = "2"
                                         A.TextBox_MEM8.Text = "ANUAL" : A.TextBox_MEMC8.Text = "3000" : A.TextBoxMEMS8.Text = "800"
                                         A.TextBox_CAM.Text = "1" : A.ComboBox1.SelectedIndex = 0 : A.ComboBox8.Text = "1" : A.Combo_SELECCIONADO.Text = "Automático"
                                         A.TextBox_SEMANA.Text = "90" : A.TextBox_VISITA.Text = "40"
                                         For Each c In combos()
                                             c.Text = "ACTIVADO"
                                         Next
                                         A.ComboBox_RELOJ_C.Text = "VERDE" : A.ComboC1.Text = "3" : A.ComboBoxIMP.SelectedIndex = 0 : A.CheckBoxDESCUENTOS.Checked = True
                                         A.Button1.PerformClick()
                                     End Sub))
            QuateVik.My.MySettings.Default.Reload()
            OnUi(Sub() Admin(Tab(5), Sub() shown = String.Join(",", {A.TextBox_MEM1.Text, A.TextBox_MEMC1.Text, A.TextBoxMEMS1.Text, A.ComboBoxID1.Text,
                    A.TextBox_MEM8.Text, A.TextBox_MEMC8.Text, A.TextBoxMEMS8.Text, A.TextBox_CAM.Text, A.ComboBox1.Text, A.TextBox_VISITA.Text,
                    A.ComboBox_RELOJ_C.Text, A.ComboC1.Text, A.ComboBoxIMP.Text, A.CheckBoxDESCUENTOS.Checked.ToString}.Concat(combos().Select(Function(c) c.Text)))))
        Finally
            QuateVik.My.MySettings.Default.Reset()
        End Try
        Assert.Equal("MENSUAL,350,100,2,ANUAL,3000,800,1,PDF,40,VERDE,3,PDF,True" & String.Concat(Enumerable.Repeat(",ACTIVADO", 8)), shown)
        Assert.Equal({"1|MENSUAL|350||90", "2||||40", "5|||1|", "6|||PDF|", "8|ANUAL|3000|1|", "10|||Automático|", "31||100|2|", "38||800|1|"},
                     Col(Query("DBA", "select ID, TIPO_DE_CLIENTE, PRECIO, T1, CAMPO1 from DATOS where ID in (1,2,5,6,8,10,31,38) order by ID")))
    End Sub

    ' Tickets tab: the print modes and the photo question go to DATOS 11-14.
    <Fact>
    Public Sub TicketsTabSavesModes()
        NewWorkFolder()
        OnUi(Sub() Admin(Tab(2), Sub()
                                     A.ComboBox4.Text = "IMPRIMIR ORIGINAL" : A.ComboBox5.Text = "IMPRIMIR ORIGINAL Y COPIA"
                                     A.ComboBox7.Text = "SI"
                                     A.Button9.PerformClick()
                                 End Sub))
        Assert.Equal({"IMPRIMIR ORIGINAL", "IMPRIMIR ORIGINAL Y COPIA", "NO IMPRIMIR", "SI"},
                     Col(Query("DBA", "select BASES_DE_DATOS from DATOS where ID between 11 and 14 order by ID")))
    End Sub

    ' Articles tab: only the columns the code leaves visible, in the order of the labels above the grid, with the
    ' vertical scroll bar down the grid's right edge; an article edited (Button13) and its stock added to twice
    ' (Button12) in DATOS; the sale screen then shows its button name and stock.
    <Fact>
    Public Sub ArticleEditedAndStockAddedShowInSale()
        NewWorkFolder()
        Dim sale As String = Nothing, columns As String = Nothing, barAlongRightEdge = False
        OnUi(Sub()
                 Admin(Tab(1), Sub()
                                   columns = String.Join(",", From c As DataGridViewColumn In A.DataGridView_PZ.Columns Where c.Visible Order By c.DisplayIndex Select c.Name)
                                   Dim bar = A.DataGridView_PZ.Controls.OfType(Of VScrollBar)().Single()
                                   barAlongRightEdge = bar.Visible AndAlso bar.Right = A.DataGridView_PZ.ClientSize.Width AndAlso bar.Top = 0 AndAlso bar.Height > A.DataGridView_PZ.ClientSize.Height / 2
                                   A.DataGridView_PZ.CurrentCell = A.DataGridView_PZ(0, 2)
                                   A.TextBox_DESCRIPCION.Text = "AGUA NATURAL" : A.TextBox_NOMCORTO.Text = "AGUA" : A.TextBox_CODIGO.Text = "A1"
                                   A.TextBox_CODIGOB.Text = "7501" : A.TextBox_PRECIO.Text = "15" : A.Check_LIMITE.Checked = True
                                   A.Button13.PerformClick()
                                   A.NumericUpDown1.Value = 5 : A.Button12.PerformClick()
                                   A.NumericUpDown1.Value = 3 : A.Button12.PerformClick()
                               End Sub)
                 Dim d = QuateVik.My.MyProject.Forms.Form_DIRECTA
                 Gym.OnTick = Sub()
                                  If Not d.Visible OrElse Not d.Button3.Visible Then Return
                                  sale = d.Button3.Text & "|" & d.ListBox_EXISTENCIA.Items(3).ToString
                                  Gym.Answer = DialogResult.Yes : d.Close()
                              End Sub
                 Dim p = QuateVik.My.MyProject.Forms.Form_PRINCIPAL
                 p.Show()
                 p.Button2.PerformClick()
                 p.Close()
             End Sub)
        Assert.Equal({"3|AGUA NATURAL|AGUA|A1|7501|15|8"}, Col(Query("DBA", "select ID, DESCRIPCION, NOM_CORTO, COD_CORTO, COD_BARRAS, PRECIO_ART, EXISTENCIA from DATOS where ID = 3")))
        Assert.Equal({"True"}, Col(Query("DBA", "select T1 from DATOS where ID = 15")))
        Assert.Equal("AGUA|8", sale)
        Assert.Equal("ID,COD_CORTO,COD_BARRAS,NOM_CORTO,DESCRIPCION,PRECIO_ART,EXISTENCIA", columns)
        Assert.True(barAlongRightEdge)
    End Sub

    ' Members report: each category counted at its date edges (the walk-in 1000 expired in 2016).
    <Fact>
    Public Sub MembersReportCountsEachCategory()
        NewWorkFolder()
        For Each m In {("11", -40), ("12", 1 - Now.Day), ("13", 0), ("14", 1), ("15", 4), ("16", 5)}
            Member(m.Item1, D(m.Item2))
        Next
        Query("DATA1", "insert into ELIMINADOS (ID_CLIENTE, NOM_CLIENTE, FECHA) values ('21', 'X', '" & D(-149) & "'), ('22', 'Y', '" & D(-150) & "')")
        Dim counts As New List(Of String)
        OnUi(Sub() Admin({Tab(3)}.Concat(Enumerable.Range(0, 6).Select(Function(i) CType(Sub()
                                                                                           A.ListBox1.SelectedIndex = i
                                                                                           A.Button10.PerformClick()
                                                                                           counts.Add(A.Label9.Text)
                                                                                       End Sub, Action))).ToArray()))
        ' this month (1st..today), all expired (<= today), today, expiring in 1-4 days, current (> today), deleted < 150 days
        Assert.Equal({"2", "4", If(Now.Day = 1, "2", "1"), "2", "3", "1"}, counts)
    End Sub

    ' Purge: members expired 90 days or more are listed, then deleted all at once, or one by one as answered;
    ' nothing goes to ELIMINADOS.
    <Fact>
    Public Sub PurgeDeletesMembersExpiredNinetyDays()
        NewWorkFolder()
        For Each m In {("P1", -100), ("P2", -90), ("P3", -89)}
            Member(m.Item1, D(m.Item2))
        Next
        Dim listed As String = Nothing
        Gym.Answer = DialogResult.Yes
        OnUi(Sub() Admin(Tab(6), Sub()
                                     A.Button6.PerformClick()
                                     listed = A.Label106.Text
                                 End Sub, Sub() A.Button7.PerformClick()))
        Assert.Equal("3", listed)
        Assert.Equal({"P3"}, Col(Query("DATA1", "select id from CLIENTES")))
        Member("P4", D(-95)) : Member("P5", D(-120))
        Gym.Rule = Function(text) If(text.StartsWith("Desea eliminar") OrElse text.EndsWith("P5"), DialogResult.No, DialogResult.Yes)
        Boxes.Clear()
        OnUi(Sub() Admin(Tab(6), Sub() A.Button6.PerformClick(), Sub() A.Button7.PerformClick()))
        Assert.Equal({"DESEA INICIAR LA ELIMINACIÓN?", "Desea eliminar 2 elementos en un solo movimento?" & vbCr & "Al responder NO, se preguntará uno por uno.",
                      "ELIMINAR? Num. Cliente:P4", "Eliminado.", "ELIMINAR? Num. Cliente:P5"}, Boxes)
        Assert.Equal({"P3", "P5"}, Col(Query("DATA1", "select id from CLIENTES order by id")))
        Assert.Empty(Col(Query("DATA1", "select * from ELIMINADOS")))
    End Sub

    Private Shared Sub Venta(fecha As String, articulo As String, total As Integer, resp As String, ticket As Integer, Optional idv As Integer = 0)
        Query("DBVE", "insert into VENTAS (NOMBRE, NUM_CLIENTE, CUENTA, FECHA, ARTICULO, PZ, PRECIO_UNIT, DESCUENTO, TOTAL, RESPONSABLE, TICKET, HORA, IDV) values " &
              "('', '1000', 'CONTADO', '" & fecha & "', '" & articulo & "', 1, " & total & ", 0, " & total & ", '" & resp & "', " & ticket & ", '10:30:00', " & idv & ")")
    End Sub

    ' Sales in March and July 2024: tickets 10 (ADMIN, one IDv sale), 11 (MARIA), 12.
    Private Shared Sub Sales2024()
        Venta("2024-03-03 00:00:00", "AGUA", 100, "ADMIN", 10, 1) : Venta("2024-03-03 00:00:00", "TOALLA", 50, "ADMIN", 10)
        Venta("2024-03-20 00:00:00", "MEMBRESIA", 200, "MARIA", 11) : Venta("2024-07-10 00:00:00", "BOX", 40, "ADMIN", 12)
    End Sub

    Private Shared Function Totals() As String
        Return A.Label88.Text & " $" & A.Label5.Text
    End Function

    ' A cell of the sales grid clicked with the mouse: the left button pressed and released over it, through the
    ' grid's own handling of those window messages (which also selects the clicked row).
    Private Shared Sub Click(row As Integer)
        Dim cell = A.DataGridView2.GetCellDisplayRectangle(1, row, False)
        Dim at = New IntPtr((cell.Y + cell.Height \ 2) << 16 Or (cell.X + cell.Width \ 2))
        For Each buttonMessage In {&H201, &H202}
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(A.DataGridView2, {Message.Create(A.DataGridView2.Handle, buttonMessage, New IntPtr(1), at)})
        Next
    End Sub

    ' Sales report: today's on opening, Buscar (Button5), another day, the week, a year, a month; grouped by
    ' ticket, responsable and IDv.
    <Fact>
    Public Sub SalesReportByDayWeekYearMonthAndGrouped()
        NewWorkFolder()
        Venta(D(0), "AGUA", 15, "ADMIN", 1) : Venta(D(0), "PROTEINA", 350, "ADMIN", 1) : Venta(D(0), "MEMBRESIA", 300, "MARIA", 2)
        Venta(D(-7), "BOX", 80, "MARIA", 3)
        Sales2024()
        Dim seen As New List(Of String)
        Dim grouped = Sub() seen.Add(A.Label_TICKET_SEL.Text & " " & A.Label_RESPONSABLE.Text & " " & A.Label_TOTAL_TICKET_CEL.Text & " rows " & A.DataGridView2.SelectedRows.Count)
        OnUi(Sub() Admin(Tab(4), Sub() seen.Add(Totals()),
                         Sub()
                             Venta(D(0), "AGUA", 30, "ADMIN", 4)
                             A.Button5.PerformClick() : seen.Add(Totals())
                             A.NumericUpDown5.Value = -7 : seen.Add(Totals())
                             A.ListBox3.SelectedIndex = 3 : seen.Add(Totals())
                             A.ListBox3.SelectedIndex = 2 : A.ComboBox2.Text = "2024" : seen.Add(Totals())
                             A.ListBox3.SelectedIndex = 1 : A.ComboBox12.Text = "MARZO" : seen.Add(Totals())
                             A.CheckBox2.Checked = True : Click(0)
                             grouped()
                             A.CheckBox3.Checked = True : Click(2)
                             grouped()
                             A.CheckBox4.Checked = True : Click(2)
                             grouped()
                         End Sub))
        Assert.Equal({"3 $665", "4 $695", "1 $80", "4 $695", "4 $390", "3 $350", "10 ADMIN $ 150 rows 2", "Ventas: 1 Tickets: 1 MARIA $ 200 rows 1",
                      "N/A |Tickets: 2 N/A |IDv Seleccionado: False $ 250 rows 2"}, seen)
    End Sub

    ' Rules of the ranges: a week runs Monday to Sunday around today; a month from its 1st to its last day
    ' (February of a leap year); a year from 1 January to 31 December.
    <Fact>
    Public Sub WeekMonthAndYearRanges()
        NewWorkFolder()
        Dim monday = -((Now.DayOfWeek + 6) Mod 7)
        For Each day In {monday - 1, monday, monday + 6, monday + 7}
            Venta(D(day), "X", 1, "ADMIN", 1)
        Next
        For Each day In {"2024-01-31", "2024-02-01", "2024-02-29", "2024-03-01", "2023-12-31", "2025-01-01"}
            Venta(day & " 00:00:00", "Y", 10, "ADMIN", 2)
        Next
        Dim seen As New List(Of String)
        OnUi(Sub() Admin(Tab(4), Sub()
                                     A.ListBox3.SelectedIndex = 3 : seen.Add(Totals())
                                     A.ListBox3.SelectedIndex = 1 : A.ComboBox2.Text = "2024" : A.ComboBox12.Text = "FEBRERO" : seen.Add(Totals())
                                     A.ListBox3.SelectedIndex = 2 : seen.Add(Totals())
                                 End Sub))
        Assert.Equal({"2 $2", "2 $20", "4 $40"}, seen)
    End Sub

    ' FORM_CHART (Button11) shows the year's tickets and amounts by month, then the month's by day.
    <Fact>
    Public Sub ChartShowsYearAndMonthFigures()
        NewWorkFolder()
        Sales2024()
        Dim c As FORM_CHART = Nothing
        Dim seen As New List(Of String)
        Dim look = Sub() seen.Add(c.Label_label.Text & "|" & String.Join(",", c.Chart1.Series("Tickets").Points.Select(Function(p) p.YValues(0))) & "|" &
                                  String.Join(",", c.Chart2.Series("Ventas").Points.Select(Function(p) p.YValues(0)).Where(Function(v) v > 0)))
        OnUi(Sub() Admin(Tab(4), Sub()
                                     c = QuateVik.My.MyProject.Forms.FORM_CHART
                                     A.ListBox3.SelectedIndex = 2 : A.ComboBox2.Text = "2024"
                                     A.Button11.PerformClick()
                                 End Sub, Sub() seen.AddRange({c.Label3.Text, c.L3.Text, c.Label7.Text, c.L7.Text}), look, Sub() c.Close(),
                         Sub()
                             A.ListBox3.SelectedIndex = 1 : A.ComboBox12.Text = "MARZO"
                             A.Button11.PerformClick()
                         End Sub, look, Sub() c.Close()))
        Assert.Equal({"Mar: 3 Tickets", "Mar: $ 350", "Jul: 1 Tickets", "Jul: $ 40", "Gráfica Anual / 2024|0,0,3,0,0,0,1,0,0,0,0,0|350,40",
                      "Gráfica Mensual / MARZO / 2024|0,0,2" & String.Concat(Enumerable.Repeat(",0", 16)) & ",1" & String.Concat(Enumerable.Repeat(",0", 11)) & "|150,200"}, seen)
    End Sub

    ' The text of the new PDFs of the printer stand-in holding the sales list header, once there are n.
    Private Shared Function Printed(before As String(), n As Integer) As String
        For i = 1 To 600
            Dim texts = Directory.GetFiles("/var/tmp/gymstubs/pdf", "*.pdf").Except(before).Select(Function(f)
                                                                                                      Dim txt = Path.GetFullPath("pdf.txt")
                                                                                                      File.Delete(txt)
                                                                                                      Shell("pdftotext " & f & " " & txt, AppWinStyle.Hide, True)
                                                                                                      Return If(File.Exists(txt), File.ReadAllText(txt), "")
                                                                                                  End Function).Where(Function(t) t.Contains("GimnasioDemo")).ToArray()
            If texts.Length >= n Then Return String.Join(vbLf, texts)
            Threading.Thread.Sleep(100)
        Next
        Return ""
    End Function

    ' IMPRIME_TODO: all the month's sales (Button15) previewed and printed; then only the rows of the ticket
    ' selected by grouping (Button16), printed after its preview.
    <Fact>
    Public Sub PrintsAllAndSelectedSales()
        NewWorkFolder()
        Sales2024()
        Dim before = Directory.GetFiles("/var/tmp/gymstubs/pdf", "*.pdf")
        Dim p As IMPRIME_TODO = Nothing
        Dim lists As New List(Of String)
        Dim preview As Action = Sub() p.Button2.PerformClick()
        OnUi(Sub() Admin(Tab(4), Sub()
                                     p = QuateVik.My.MyProject.Forms.IMPRIME_TODO
                                     A.ListBox3.SelectedIndex = 1 : A.ComboBox2.Text = "2024" : A.ComboBox12.Text = "MARZO"
                                     A.Button15.PerformClick()
                                 End Sub, Sub() lists.Add(String.Join(vbLf, p.ListBox1.Items.Cast(Of String))), Sub() p.Button5.PerformClick(),
                         preview, Sub() Open(Of PrintPreviewDialog)().Close(), Sub() p.Close(),
                         Sub()
                             A.CheckBox2.Checked = True : Click(0)
                             A.Button16.PerformClick()
                         End Sub, preview, Sub() Open(Of PrintPreviewDialog)().Close(), Sub() lists.Add(String.Join(vbLf, p.ListBox1.Items.Cast(Of String))),
                         Sub() p.Button5.PerformClick(), Sub() p.Close()))
        Assert.Contains("|MEMB|MAR|CONTA|20/03/2024|10:30|$ 200", lists(0))
        Assert.EndsWith(" Total: $ 350" & vbLf & "Ventas: 3", lists(0))
        Assert.DoesNotContain("|MEMB", lists(1))
        Assert.Contains("|AGUA|", lists(1))
        Assert.Contains("|TOAL|", lists(1))
        Assert.Contains("      Total: $150", lists(1))
        Dim pdf = Printed(before, 2)
        Assert.Contains("Total: $ 350", pdf)
        Assert.Contains("Total: $150", pdf)
    End Sub

    ' USB backup onto the second of two stick folders plugged in through GYM_USB, chosen in the list: listed with
    ' its free space; the copy writes the four databases and SGP.cod under the dated backup name on that stick
    ' and records the date.
    <Fact>
    Public Sub UsbBackupCopiesToStick()
        Dim dir = NewWorkFolder(), stick = Path.Combine(dir, "stick"), first = Path.Combine(dir, "first")
        Directory.CreateDirectory(stick)
        Directory.CreateDirectory(first)
        File.WriteAllText("C:\VELNOTOR\GYM\SGP.cod", "Código de Activación:" & vbCrLf & "1234")
        Dim seen As String = Nothing
        Environment.SetEnvironmentVariable("GYM_USB", first & ":" & stick)
        Try
            OnUi(Sub() Admin(Tab(7), Sub()
                                         A.ComboBoxUNIDADES.SelectedIndex = 1
                                         seen = A.ComboBoxUNIDADES.Text & "|" & A.LabelST.Text & "|" & A.LabelESPACIO.Text
                                         A.ButtonRaUSB.PerformClick()
                                     End Sub))
        Finally
            Environment.SetEnvironmentVariable("GYM_USB", Nothing)
        End Try
        Assert.Matches("^" & stick & "/\|Unidad USB disponible\.\|[\d.]+ GB\(s\) libres$", seen)
        Assert.Empty(Directory.GetFileSystemEntries(first))
        Dim backup = Directory.GetDirectories(stick).Single()
        Assert.StartsWith(Now.ToString("yyyy_MM_dd") & " Respaldo SGP ", Path.GetFileName(backup))
        For Each f In {"DATA\DBA.mdb", "DATA\DBVI.mdb", "DATA\DBVE.mdb", "DATA\DATA1.mdb", "SGP.cod"}
            Assert.Equal(File.ReadAllBytes("C:\VELNOTOR\GYM\" & f), File.ReadAllBytes(backup & "\" & f.Replace("DATA\", "")))
        Next
        Assert.Equal(Now.ToShortDateString, QuateVik.My.MySettings.Default.ULRR)
    End Sub

    ' co19: closed 20 days ago, reopened 5 days ago (days picked keep the time of day, as in the picker):
    ' each member's days left from the day before closing move to the reopening; one expired before it stays.
    <Fact>
    Public Sub ClosureCreditMovesExpiryDates()
        NewWorkFolder()
        For Each m In {("1", 0), ("2", -21), ("3", -20), ("4", 10)}
            Member(m.Item1, D(m.Item2))
        Next
        Dim c As co19 = Nothing, preview As String() = Nothing
        Gym.Answer = DialogResult.Yes
        OnUi(Sub() Admin(Tab(5), Sub()
                                     c = QuateVik.My.MyProject.Forms.co19
                                     A.Button17.PerformClick()
                                 End Sub,
                         Sub()
                             c.DateTimePicker1.Value = Now.AddDays(-20) : c.DateTimePicker2.Value = Now.AddDays(-5)
                             c.Button1.PerformClick()
                             preview = CType(c.Controls.Find("DataVISUAL", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", {"SOCIO", "DIAS1a", "FECHA2a", "VERIFICADO"}.Select(Function(n) Convert.ToString(r.Cells(n).Value)))).ToArray()
                         End Sub, Sub() c.Button2.PerformClick(), Sub() c.Close()))
        Dim F = Function(days As Integer) Now.Date.AddDays(days).ToString("dd/MM/yyyy")
        Assert.Equal({"1|21|" & F(16) & "|**", "3|1|" & F(-4) & "|**", "4|31|" & F(26) & "|**"}, preview)
        Assert.Equal({"1|" & D(16) & "|ADMINISTRADOR", "2|" & D(-21) & "|ADMIN", "3|" & D(-4) & "|ADMINISTRADOR", "4|" & D(26) & "|ADMINISTRADOR"},
                     Col(Query("DATA1", "select id, strftime('%Y-%m-%d %H:%M:%S', vig_cliente), responsable from CLIENTES where id <> '1000' order by id")))
        Assert.Contains("Los cambios fueron realizados.", Boxes)
    End Sub

    ' Form_LOGO (Button22): the image chosen for the screen logo becomes cx99, which the main form shows.
    <Fact>
    Public Sub ChosenImageBecomesMainLogo()
        Dim dir = NewWorkFolder()
        Dim png = Path.Combine(Directory.CreateDirectory(Path.Combine(dir, "logos")).FullName, "logo.png")
        Using b As New Bitmap(40, 30)
            b.Save(png, Imaging.ImageFormat.Png)
        End Using
        Dim l As Form_LOGO = Nothing, shown As Size
        ' Types the image's full path into the file dialog and presses Open. The image lies in a folder of its own:
        ' Mono's dialog makes thumbnails of a listed folder's images on a thread that waits for the UI thread while
        ' holding a lock that a folder change or close also takes, which can hang both.
        Dim typeAndOpen As Action = Sub()
                                        Dim field = Function(n As String) GetType(FileDialog).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(l.OpenFileDialog1)
                                        CType(field("fileNameComboBox"), ComboBox).Text = png
                                        CType(field("openSaveButton"), Button).PerformClick()
                                    End Sub
        OnUi(Sub() Admin(Tab(5), Sub()
                                     l = QuateVik.My.MyProject.Forms.Form_LOGO
                                     A.Button22.PerformClick()
                                 End Sub, Sub() l.Button1.PerformClick(), typeAndOpen, Sub() shown = QuateVik.My.MyProject.Forms.Form_PRINCIPAL.PictureBox5.Image.Size, Sub() l.Close()))
        Assert.Equal(File.ReadAllBytes(png), File.ReadAllBytes("C:\VELNOTOR\GYM\DATA\cx99.mdb"))
        Assert.Equal(New Size(40, 30), shown)
        Assert.Contains("Logo guardado.", Boxes)
    End Sub

    ' Form_LOGO (Button22): the gym's name typed and saved shows on the main form at once and is kept for
    ' the next start.
    <Fact>
    Public Sub GymNameSavedShowsOnMainForm()
        NewWorkFolder()
        Dim l As Form_LOGO = Nothing, shown = ""
        OnUi(Sub() Admin(Tab(5), Sub()
                                     l = QuateVik.My.MyProject.Forms.Form_LOGO
                                     A.Button22.PerformClick()
                                 End Sub, Sub()
                                              l.TextBox1.Text = "Peña Gimnasio Fit"
                                              l.Button4.PerformClick()
                                              shown = QuateVik.My.MyProject.Forms.Form_PRINCIPAL.Label12.Text
                                          End Sub, Sub() l.Close()))
        QuateVik.My.MySettings.Default.Reload()
        Assert.Equal({"Peña Gimnasio Fit", "Peña Gimnasio Fit"}, {shown, importa_descifrado(QuateVik.My.MySettings.Default.CENTRO_TEXTO)})
        Assert.Contains("Nombre guardado.", Boxes)
    End Sub
End Class
