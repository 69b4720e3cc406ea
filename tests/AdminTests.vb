Imports System.IO
Imports QuateVik
Imports Xunit

Public Class AdminTests
    Private Shared ReadOnly Property A As Form_ADMIN
        Get
            Return QuateVik.My.MyProject.Forms.Form_ADMIN
        End Get
    End Property

    ' Message-box answers by position in Boxes (the rest get Gym.Answer).
    Private Shared answers As DialogResult() = {}

    ' A new program's Admin, opened from the main form's button: one step per tick, posted to the topmost
    ' form so that a step may open a dialog that the next steps work in; login as ADMIN first (Button8).
    Private Shared Sub Admin(ParamArray steps As Action())
        Dim all = {CType(Sub() A.Button8.PerformClick(), Action)}.Concat(steps).Concat({CType(Sub() A.Close(), Action)}).ToArray()
        Dim n = 0, failure As Exception = Nothing, running As New Stack(Of Form)
        Gym.OnTick = Sub()
                         If Boxes.Count < answers.Length Then Gym.Answer = answers(Boxes.Count)
                         File.AppendAllText("/tmp/admin2/m.txt", Boxes.Count & " " & Gym.Answer.ToString & " " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(f) f.GetType().Name & f.Visible)) & vbLf)
                         If Application.OpenForms.Count > 2 Then File.AppendAllText("/tmp/admin2/m.txt", Environment.StackTrace & vbLf)
                         Dim l = Open(Of Form_LOGIN)()
                         If l IsNot Nothing AndAlso l.Visible Then l.TextBox1.Text = "1120" : l.Button1.PerformClick() : Return
                         Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible)
                         If n >= all.Length OrElse TypeOf top Is Form_LOGIN OrElse top.GetType().Name = "MessageBoxForm" OrElse
                            (running.Count > 0 AndAlso running.Peek() Is top) Then Return
                         Dim s = all(n) : n += 1 : running.Push(top)
                         top.BeginInvoke(Sub()
                                             Try
                                                 s()
                                             Catch ex As Exception
                                                 failure = ex : n = all.Length
                                                 For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) Not TypeOf x Is Form_PRINCIPAL).Reverse().ToList()
                                                     f.Close()
                                                 Next
                                             Finally
                                                 running.Pop()
                                             End Try
                                         End Sub)
                     End Sub
        QuateVik.My.MyProject.Forms.Form_ADMIN = Nothing
        Dim p = QuateVik.My.MyProject.Forms.Form_PRINCIPAL
        p.Show()
        p.Button4.PerformClick()
        Gym.OnTick = Nothing : answers = {}
        p.Close()
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Shared Function Tab(i As Integer) As Action
        Return Sub() A.TabControl1.SelectedIndex = i
    End Function

    Private Shared Function Shot(name As String) As Action
        Return Sub()
                   For Each f As Form In Application.OpenForms
                       f.Refresh()
                   Next
                   Shell("import -window root /tmp/admin2/" & name & ".png", AppWinStyle.Hide, True)
               End Sub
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
                         End Sub, Shot("users")))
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
            OnUi(Sub() Admin(Tab(5), Shot("config"), Sub() shown = String.Join(",", {A.TextBox_MEM1.Text, A.TextBox_MEMC1.Text, A.TextBoxMEMS1.Text, A.ComboBoxID1.Text,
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

    ' Articles tab: an article edited (Button13) and its stock added to twice (Button12) in DATOS; the sale
    ' screen then shows its button name and stock.
    <Fact>
    Public Sub ArticleEditedAndStockAddedShowInSale()
        NewWorkFolder()
        Dim sale As String = Nothing
        OnUi(Sub()
                 Admin(Tab(1), Sub()
                                   A.DataGridView_PZ.CurrentCell = A.DataGridView_PZ(0, 2)
                                   A.TextBox_DESCRIPCION.Text = "AGUA NATURAL" : A.TextBox_NOMCORTO.Text = "AGUA" : A.TextBox_CODIGO.Text = "A1"
                                   A.TextBox_CODIGOB.Text = "7501" : A.TextBox_PRECIO.Text = "15" : A.Check_LIMITE.Checked = True
                                   A.Button13.PerformClick()
                                   A.NumericUpDown1.Value = 5 : A.Button12.PerformClick()
                                   A.NumericUpDown1.Value = 3 : A.Button12.PerformClick()
                               End Sub, Shot("articles"))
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
                                                                                       End Sub, Action))).Concat({Shot("members")}).ToArray()))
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
        answers = {DialogResult.Yes, DialogResult.Yes}
        OnUi(Sub() Admin(Tab(6), Sub()
                                     A.Button6.PerformClick()
                                     listed = A.Label106.Text
                                 End Sub, Shot("purge"), Sub() A.Button7.PerformClick()))
        Assert.Equal("3", listed)
        Assert.Equal({"P3"}, Col(Query("DATA1", "select id from CLIENTES")))
        Member("P4", D(-95)) : Member("P5", D(-120))
        answers = {DialogResult.Yes, DialogResult.No, DialogResult.Yes, DialogResult.OK, DialogResult.No}
        Boxes.Clear()
        OnUi(Sub() Admin(Tab(6), Sub() A.Button6.PerformClick(), Sub() A.Button7.PerformClick()))
        Assert.Equal({"DESEA INICIAR LA ELIMINACIÓN?", "Desea eliminar 2 elementos en un solo movimento?" & vbCr & "Al responder NO, se preguntará uno por uno.",
                      "ELIMINAR? Num. Cliente:P4", "Eliminado.", "ELIMINAR? Num. Cliente:P5"}, Boxes)
        Assert.Equal({"P3", "P5"}, Col(Query("DATA1", "select id from CLIENTES order by id")))
        Assert.Empty(Col(Query("DATA1", "select * from ELIMINADOS")))
    End Sub
    <Fact>
    Public Sub Probe()
        NewWorkFolder()
        answers = {DialogResult.Yes, DialogResult.No, DialogResult.Yes}
        OnUi(Sub() Admin(Sub() File.AppendAllText("/tmp/admin2/m.txt", "R:" & MsgBox("a", vbYesNo) & MsgBox("b", vbYesNo) & MsgBox("c", vbYesNo) & vbLf)))
    End Sub
End Class
