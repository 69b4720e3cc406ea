Imports System.IO
Imports QuateVik
Imports Xunit

Public Class SaleTests
    Private Shared ReadOnly Property F As Form_DIRECTA
        Get
            Return QuateVik.My.MyProject.Forms.Form_DIRECTA
        End Get
    End Property

    ' Products as Form_ADMIN's articles tab leaves them (slot 3 has no price: no button; slot 40 is past the
    ' 30 buttons: found by search only), the stock limit (DATOS 15) and the direct-sale ticket mode (DATOS 13).
    Private Shared Sub Shop(Optional limit As String = "False", Optional mode As String = "NO IMPRIMIR")
        NewWorkFolder()
        Query("DBA", "update DATOS set DESCRIPCION='AGUA NATURAL 1 LITRO', NOM_CORTO='AGUA', PRECIO_ART='15', COD_CORTO='A1', COD_BARRAS='7501000000017', EXISTENCIA=10 where ID=1;" &
              "update DATOS set DESCRIPCION='PROTEINA WHEY 1 KG', NOM_CORTO='PROTEINA', PRECIO_ART='350', COD_CORTO='P2', COD_BARRAS='7501000000024', EXISTENCIA=4 where ID=2;" &
              "update DATOS set DESCRIPCION='TOALLA', NOM_CORTO='TOALLA', EXISTENCIA=3 where ID=3;" &
              "update DATOS set DESCRIPCION='BARRA DE AVENA', NOM_CORTO='BARRA', PRECIO_ART='25', COD_CORTO='B5', COD_BARRAS='7501000000055', EXISTENCIA=0 where ID=5;" &
              "update DATOS set DESCRIPCION='GUANTES DE BOX', NOM_CORTO='GUANTES', PRECIO_ART='80', COD_CORTO='G40', COD_BARRAS='7501000000406', EXISTENCIA=5 where ID=40;" &
              "update DATOS set T1='" & limit & "' where ID=15; update DATOS set BASES_DE_DATOS='" & mode & "' where ID=13")
    End Sub

    ' Opens the sale from the main form's button and runs one step per tick (100 ms) in its modal loop, a
    ' Form_LOGIN being answered as ADMIN; after the steps a sale still open is closed, answering Yes to cancel.
    Private Shared keepMain As Boolean

    Private Shared Sub Sale(ParamArray steps As Action())
        Dim n = 0, busy = False, waits = 0
        Gym.OnTick = Sub()
                         Dim l = Open(Of Form_LOGIN)()
                         If l IsNot Nothing AndAlso l.Visible Then l.TextBox1.Text = "1120" : l.Button1.PerformClick() : Return
                         If busy Then Return
                         ' The first activation, which titles the form, loads the prices: the steps wait for it (5 s at most).
                         If n = 0 AndAlso F.Text = "Venta Directa" AndAlso waits < 50 Then waits += 1 : Return
                         busy = True : n += 1
                         Try
                             If n <= steps.Length Then steps(n - 1)() Else Gym.Answer = DialogResult.Yes : Open(Of Form_DIRECTA)()?.Close()
                         Finally
                             busy = False
                         End Try
                     End Sub
        Dim p = QuateVik.My.MyProject.Forms.Form_PRINCIPAL
        p.Show()
        p.Button2.PerformClick()
        Gym.OnTick = Nothing
        If Not keepMain Then p.Close()
        Dim bad = Boxes.FirstOrDefault(Function(b) b.StartsWith("OnTick: "))
        If bad IsNot Nothing Then Throw New Exception(bad)
    End Sub

    ' A mouse button pressed on a product button, raised as the form wires it (MouseDown).
    Private Shared Sub Press(b As Button, Optional which As MouseButtons = MouseButtons.Left)
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {New MouseEventArgs(which, 1, 5, 5, 0)})
    End Sub

    Private Shared Sub Login()
        F.Button46.PerformClick()
    End Sub

    Private Shared Sub Pause()
    End Sub

    Private Shared Function Preview() As String()
        Return F.ListBox4.Items.Cast(Of Object).Select(Function(i) CStr(i)).Where(Function(s) s <> "").ToArray()
    End Function

    Private Shared Function Sold() As String()
        Return Query("DBVE", "select ARTICULO, PZ, PRECIO_UNIT, DESCUENTO, TOTAL, RESPONSABLE, TICKET, NUM_CLIENTE, NOMBRE from VENTAS order by ID").Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    Private Shared Function Stock(id As Integer) As Long
        Return Query("DBA", "select EXISTENCIA from DATOS where ID=" & id).Rows(0)(0)
    End Function

    ' Opening: a button per priced product named by NOM_CORTO; Cobrar waits for a user and a total. A
    ' one-letter user name is printed whole on the ticket.
    <Fact>
    Public Sub OpensWithPricedProductButtonsAndCobrarNeedsUserAndTotal()
        Shop()
        Query("DBA", "update USUARIOS set USUARIO_DB='A' where ID=1")
        Dim seen As New List(Of Object)
        OnUi(Sub() Sale(AddressOf Pause,
                        Sub() seen.AddRange({F.Button1.Visible, F.Button1.Text, F.Button2.Visible, F.Button3.Visible, F.Button4.Visible, F.Button31.Enabled}),
                        AddressOf Login, AddressOf Pause,
                        Sub() seen.Add(F.Button31.Enabled),
                        Sub() Press(F.Button1),
                        Sub() seen.AddRange({F.Button31.Enabled, F.TextBox8.Text, Preview().Contains("A")})))
        Assert.Equal({True, "AGUA", True, False, False, False, False, True, "A", True}, seen.ToArray())
    End Sub

    ' Left click adds a piece, right click removes one; the ticket preview (next ticket 1 on an empty
    ' VENTAS) and the total follow.
    <Fact>
    Public Sub LeftClickAddsRightClickRemovesAndPreviewFollows()
        Shop()
        Dim seen As New List(Of Object)
        Dim lines As String() = Nothing
        OnUi(Sub() Sale(AddressOf Pause,
                        Sub() Press(F.Button1), Sub() Press(F.Button1), Sub() Press(F.Button2),
                        Sub()
                            seen.Add(F.tt_TODO.Text)
                            lines = Preview()
                        End Sub,
                        Sub() Press(F.Button1, MouseButtons.Right), Sub() Press(F.Button2, MouseButtons.Right), Sub() Press(F.Button2, MouseButtons.Right),
                        Sub() seen.AddRange({F.tt_TODO.Text, F.ListBox_PZ.Items(1), F.ListBox_PZ.Items(2), Preview().Where(Function(l) l.Contains("PROTEINA")).Count()})))
        Assert.Equal({"380", "15", 1.0, 0.0, 0}, seen.ToArray())
        Assert.Contains(" 2 AGUA NATURAL $  15 $  30", lines)
        Assert.Contains(" 1 PROTEINA WHE $ 350 $ 350", lines)
        Assert.Contains(lines, Function(l) l.Trim() = "Ticket:  1")
        Assert.Contains(lines, Function(l) l.Contains("TOTAL") AndAlso l.EndsWith("380"))
    End Sub

    ' With the stock limit on, a product is refused once the pieces reach its stock (none left: at once).
    <Fact>
    Public Sub StockLimitRefusesProductWithoutStock()
        Shop(limit:="True")
        Dim pz As Object() = Nothing
        OnUi(Sub() Sale(AddressOf Pause,
                        Sub()
                            Press(F.Button5)
                            For i = 1 To 5
                                Press(F.Button2)
                            Next
                            pz = {F.ListBox_PZ.Items(5), F.ListBox_PZ.Items(2), F.tt_TODO.Text}
                        End Sub))
        Assert.Equal({"0", 4.0, "1400"}, pz)
        Assert.Equal(2, Boxes.Where(Function(b) b = "No hay existencia suficiente del Artículo Seleccionado.").Count())
    End Sub

    ' Search by code, name, description or barcode shows the matches; a double-click adds the product.
    <Fact>
    Public Sub SearchShowsMatchesDoubleClickAdds()
        Shop()
        Dim found As New List(Of String)
        OnUi(Sub() Sale(AddressOf Pause,
                        Sub()
                            For Each t In {"g40", "PROTE", "avena", "7501000000017", "zz"}
                                F.TextBox_BUSCAR.Text = t
                                found.Add(String.Join(",", F.DataGridView_PRECIOS.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("ID").Value)) & F.DataGridView_PRECIOS.Visible)
                            Next
                            F.TextBox_BUSCAR.Text = "GUANTES"
                            F.DataGridView_PRECIOS.CurrentCell = F.DataGridView_PRECIOS(0, 0)
                            GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.DataGridView_PRECIOS, {EventArgs.Empty})
                            found.AddRange({F.ListBox_PZ.Items(40), F.tt_TODO.Text, F.TextBox_BUSCAR.Text, F.DataGridView_PRECIOS.Visible})
                        End Sub))
        Assert.Equal({"40True", "2True", "5True", "1True", "True", "1", "80", "", "False"}, found.Select(Function(x) CStr(x)))
    End Sub

    ' Cobrar: one VENTAS row per product under the next ticket (1 on an empty table), the client and gym
    ' ticket files (the same lines but the copy line), stock lowered, the form closed and the user logged out.
    <Fact>
    Public Sub CobrarStoresSaleTicketFilesAndStock()
        Shop()
        Dim lines As String() = Nothing
        keepMain = True
        OnUi(Sub() Sale(AddressOf Pause, Sub() Press(F.Button1), Sub() Press(F.Button1), Sub() Press(F.Button2), AddressOf Login,
                        Sub() lines = Preview(),
                        Sub() F.Button31.PerformClick()))
        keepMain = False
        Assert.Equal({"AGUA NATURAL 1 LITRO|2|15|0|30|ADMIN|1|1000|VENTA DIRECTA", "PROTEINA WHEY 1 KG|1|350|0|350|ADMIN|1|1000|VENTA DIRECTA"}, Sold())
        Dim c = File.ReadAllLines("C:\VELNOTOR\GYM\TIC\1C.tic"), g = File.ReadAllLines("C:\VELNOTOR\GYM\TIC\1G.tic")
        Assert.Equal(lines.Length + 1, c.Length)
        Assert.Equal(".  ", c.Last())
        Assert.Equal(1, c.Zip(g, Function(x, y) x <> y).Where(Function(d) d).Count())
        Assert.Equal({8L, 3L, 5L}, {Stock(1), Stock(2), Stock(40)})
        Assert.False(F.Visible)
        Assert.Equal("", QuateVik.My.MyProject.Forms.Form_PRINCIPAL.Label_NU.Text)
        Assert.DoesNotContain(Boxes, Function(b) b.StartsWith("Error"))
        ' A second sale from the same main form starts from the stock the first one left.
        OnUi(Sub() Sale(AddressOf Pause, Sub() Press(F.Button1), AddressOf Login, Sub() F.Button31.PerformClick()))
        Assert.Equal(7L, Stock(1))
        Assert.Equal("2", Query("DBVE", "select Max(TICKET) from VENTAS").Rows(0)(0).ToString)
    End Sub

    ' Discount: offered for one piece from 50 up, taken off the total and stored on the row; paid amount
    ' and change; the ticket follows the highest stored one.
    <Fact>
    Public Sub DiscountForOnePieceFromFiftyPaidAndChange()
        Shop()
        Query("DBVE", "insert into VENTAS (ARTICULO, TICKET) values ('OLD', 57)")
        Dim seen As New List(Of Object)
        OnUi(Sub() Sale(AddressOf Login, Sub() Press(F.Button1),
                        Sub()
                            seen.Add(F.CheckBox1.Visible)
                            Press(F.Button1, MouseButtons.Right)
                            Press(F.Button2)
                            seen.Add(F.CheckBox1.Visible)
                            F.CheckBox1.Checked = True
                            F.NumericUpDown3.Value = 50
                            F.TextBox1.Text = "500"
                            seen.AddRange({F.tt_TODO.Text, F.Label6.Text, Preview().Any(Function(l) l.Trim() = "Dcto. Aplicado: -$  50")})
                            Press(F.Button1)
                            seen.AddRange({F.CheckBox1.Visible, F.NumericUpDown3.Value, F.tt_TODO.Text, F.Label6.Text})
                            Press(F.Button1, MouseButtons.Right)
                            F.CheckBox1.Checked = True
                            F.NumericUpDown3.Value = 50
                        End Sub,
                        Sub() F.Button31.PerformClick()))
        Assert.Equal({False, True, "300", "200", True, False, 0D, "365", "135"}, seen.ToArray())
        Assert.Equal("PROTEINA WHEY 1 KG|1|350|50|300|ADMIN|58|1000|VENTA DIRECTA", Sold().Last())
        Assert.True(File.Exists("C:\VELNOTOR\GYM\TIC\58C.tic"))
    End Sub

    ' A price with cents: the total keeps them.
    <Fact>
    Public Sub CentsStayInTheTotal()
        Shop()
        Query("DBA", "update DATOS set PRECIO_ART='15.5' where ID=1")
        Dim total As String = Nothing
        OnUi(Sub() Sale(AddressOf Pause, Sub() Press(F.Button1), Sub() Press(F.Button2), Sub() total = F.tt_TODO.Text))
        Assert.Equal("365.5", total)
    End Sub

    ' Closing with a total asks to cancel the sale: No keeps it, Yes closes storing nothing.
    <Fact>
    Public Sub ClosingWithTotalAsksToCancel()
        Shop()
        Dim open As Boolean
        OnUi(Sub() Sale(AddressOf Pause, Sub() Press(F.Button1),
                        Sub()
                            Gym.Answer = DialogResult.No
                            F.Close()
                        End Sub,
                        Sub() open = F.Visible))
        Assert.True(open)
        Assert.Equal({"¿Desea cancelar la venta?", "¿Desea cancelar la venta?"}, Boxes)
        Assert.Empty(Sold())
    End Sub

    ' Ticket lines: quantity, description cut to 12, unit and subtotal right-aligned in 4; the total
    ' line; centred, right-aligned and cut headings.
    <Fact>
    Public Sub TicketLineLayout()
        ordena("2", 2, "AGUA NATURAL 1 LITRO", 12, "15", 4, "30", 4)
        Assert.Equal(" 2 AGUA NATURAL $  15 $  30", cadena_final)
        ordena("12", 2, "AGUA", 12, "1500", 4, "18000", 4)
        Assert.Equal("12 AGUA         $1500 $18000", cadena_final)
        total(" ", 2, " ", 12, "TOTAL", 4, "380", 4)
        Assert.Equal("                TOTAL $ 380", cadena_final)
        centrar("Gracias", "C", 30)
        Assert.Equal(New String(" "c, 12) & "Gracias", cadena_final)
        centrar("Ticket:  7 ", "D", 30)
        Assert.Equal(New String(" "c, 19) & "Ticket:  7 ", cadena_final)
        centrar("----------------------------------------------", "C", 30)
        Assert.Equal(New String("-"c, 30), cadena_final)
        centrar(New String("x"c, 28), "C", 30)
        Assert.Equal(" " & New String("x"c, 28), cadena_final)
    End Sub

    ' Printing: with "original and copy" the client ticket, then after the hand-over message the gym's,
    ' reach the printer (CUPS PDF stand-in) decoded by Module1, with the ticket logo.
    <Fact>
    Public Sub CobrarPrintsOriginalAndCopy()
        Shop(mode:="IMPRIMIR ORIGINAL Y COPIA")
        Dim pdfs = "/var/tmp/gymstubs/pdf", before = Directory.GetFiles(pdfs)
        OnUi(Sub() Sale(AddressOf Pause, Sub() Press(F.Button2), AddressOf Login, Sub() F.Button31.PerformClick()))
        Assert.Equal({"Favor de entregar el Ticket al cliente." & vbCr & "<ENTER> para continuar..."}, Boxes)
        Dim texts As New List(Of String)
        For i = 1 To 300
            texts = Directory.GetFiles(pdfs).Except(before).Select(AddressOf Pdf).Where(Function(t) t.Contains("PROTEINA WHE")).ToList()
            If texts.Count = 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal(2, texts.Count)
        Assert.All(texts, Sub(t) Assert.Contains("Ticket: 1", t))
        Assert.All(texts, Sub(t) Assert.Contains(" 1 PROTEINA WHE $ 350 $ 350", t))
        Assert.All(texts, Sub(t) Assert.Contains("TOTAL $ 350", t))
        Assert.Single(texts, Function(t) t.Contains("Copia Cliente"))
        Assert.Single(texts, Function(t) t.Contains("Copia GYM"))
    End Sub
End Class
