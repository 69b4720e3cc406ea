Imports System.IO
Imports QuateVik
Imports Xunit

Public Class CheckInTests
    Private Shared ReadOnly Property S As QuateVik.My.MySettings
        Get
            Return QuateVik.My.MySettings.Default
        End Get
    End Property

    ' A member expiring `days` from today (negative: already expired).
    Private Shared Sub Member(id As String, name As String, days As Integer, Optional mail As String = "")
        Query("DATA1", "insert into CLIENTES (id, nom_cliente, cor_cliente, vig_cliente, ini_cliente, tipo_cliente) values ('" & id & "', '" &
              name & "', '" & mail & "', '" & Now.Date.AddDays(days).ToString("yyyy-MM-dd") & " 00:00:00', '2020-03-01 00:00:00', 'MENSUAL')")
    End Sub

    ' The check-in screen as the program opens it: the main form, then its Registro button.
    Private Shared Function Registro() As Form_REGISTRO
        Dim p = QuateVik.My.MyProject.Forms.Form_PRINCIPAL
        p.Show()
        p.Button1.PerformClick()
        Wait(300)
        Return QuateVik.My.MyProject.Forms.Form_REGISTRO
    End Function

    Private Shared Sub Done(r As Form_REGISTRO)
        r.Close()
        QuateVik.My.MyProject.Forms.Form_PRINCIPAL.Close()
    End Sub

    ' The member number typed, then Enter pressed in the box.
    Private Shared Sub Enter(r As Form_REGISTRO, number As String)
        r.TextBox1.Text = number
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(r.TextBox1, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ' A number shows the member (name, status in its colour, membership, photo, the Enter prompt); the
    ' walk-in 1000 the visitor text; an unknown number nothing.
    <Fact>
    Public Sub LookUpShowsMemberAndStatus()
        NewWorkFolder()
        Member("1234", "ANA LOPEZ", 10)
        Using b As New Bitmap(30, 30) : b.Save("c:\velnotor\gym\IMG\1234.bmp") : End Using
        OnUi(Sub()
                 Dim r = Registro()
                 r.TextBox1.Text = "1234"
                 Assert.Equal({"ANA LOPEZ", "VIGENTE", "MENSUAL", " Presione <ENTER> para registrar la entrada"}, {r.Label4.Text, r.Label5.Text, r.LabelTIPO.Text, r.Label19.Text})
                 Assert.Equal(Color.Lime, r.Label5.ForeColor)
                 Assert.NotNull(r.PictureBox3.Image)
                 r.TextBox1.Text = "1000"
                 Assert.Equal({"Genera un ticket de pago.", " Presione <ENTER> para registrar la (VISITA)"}, {r.Label5.Text, r.Label19.Text})
                 r.TextBox1.Text = "4321"
                 Assert.Equal({"", " Ingrese su número de Socio"}, {r.Label8.Text, r.Label19.Text})
                 Assert.Null(r.PictureBox3.Image)
                 Assert.False(r.Label2.Visible)
                 Done(r)
             End Sub)
        Assert.Empty(Boxes)
    End Sub

    ' The status rule: expiring today or earlier is VENCIDO (red), in up to 2 days POR VENCER (orange).
    <Fact>
    Public Sub StatusEdges()
        NewWorkFolder()
        Member("2000", "HOY", 0) : Member("2002", "DOS DIAS", 2) : Member("1999", "AYER", -1)
        OnUi(Sub()
                 Dim r = Registro()
                 For Each c In {("2000", "VENCIDO", Color.Red), ("2002", "POR VENCER", Color.Orange), ("1999", "VENCIDO", Color.Red)}
                     r.TextBox1.Text = c.Item1
                     Assert.Equal((c.Item1, c.Item2, c.Item3), (c.Item1, r.Label5.Text, r.Label5.ForeColor))
                 Next
                 Done(r)
             End Sub)
    End Sub

    ' Enter stores the current member's visit once (pressed again, nothing), with the temperature asked
    ' for when TEMPX is on.
    <Fact>
    Public Sub EnterStoresVisit()
        NewWorkFolder()
        S.TEMPX = True
        Member("1234", "ANA LOPEZ", 10)
        Gym.OnTick = Sub()
                         Dim ask = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "VELNOTOR" AndAlso f.GetType() Is GetType(Form))
                         If ask Is Nothing Then Return
                         ask.Controls.OfType(Of TextBox).First().Text = "36.5"
                         ask.DialogResult = DialogResult.OK
                     End Sub
        OnUi(Sub()
                 Dim r = Registro()
                 Enter(r, "1234")
                 Enter(r, "1234")
                 Done(r)
             End Sub)
        Dim v = Query("DBVI", "select CLAVE, NOMBRE, FECHA, VIGENCIA, TEMPERATURA, HORA from VISITAS").Rows
        Assert.Equal(1, v.Count)
        Assert.Equal({"1234", "ANA LOPEZ", Now.Date.ToString("yyyy-MM-dd") & " 00:00:00", Now.Date.AddDays(10).ToString("yyyy-MM-dd") & " 00:00:00", "36.5"},
                     v(0).ItemArray.Take(5).Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy-MM-dd HH:mm:ss"), x.ToString())))
        Assert.Matches("^\d\d:\d\d:\d\d", v(0)("HORA").ToString())
        Assert.Equal(0, Query("DBVI", "select * from VENCIDOS_VISITA").Rows.Count)
        Assert.Empty(Boxes)
    End Sub

    ' With the calendar on, a member who has bought nothing yet checks in: the visit is stored, the calendar shown.
    <Fact>
    Public Sub CalendarForMemberWithoutSales()
        NewWorkFolder()
        S.CALEND = True
        Member("1234", "ANA LOPEZ", 10)
        Dim shown As Boolean
        OnUi(Sub()
                 Dim r = Registro()
                 Enter(r, "1234")
                 shown = r.MonthCalendarNEW.Visible
                 Done(r)
             End Sub)
        Assert.True(shown)
        Assert.Equal(1, Query("DBVI", "select * from VISITAS").Rows.Count)
        Assert.Empty(Boxes)
    End Sub

    ' An expired member's entry goes to VENCIDOS_VISITA and, when enabled, the overdue e-mail is sent.
    <Fact>
    Public Sub ExpiredMemberStoredApartAndMailed()
        NewWorkFolder()
        S.activado_VISITAS_vencidos = True
        S.AUDIO_VENCIDO = "ACTIVADO"
        File.WriteAllText("C:\VELNOTOR\GYM\e1.dll", "RIFF")
        Dim mailbox = "/var/tmp/gymstubs/mail"
        Dim before = Directory.GetFiles(mailbox).Length
        Member("3456", "LUIS PEREZ", -5, "luis.perez@example.com")
        OnUi(Sub()
                 Dim r = Registro()
                 Enter(r, "3456")
                 Done(r)
             End Sub)
        Assert.Equal(0, Query("DBVI", "select * from VISITAS").Rows.Count)
        Assert.Equal("3456", Query("DBVI", "select CLAVE from VENCIDOS_VISITA").Rows(0)(0))
        Dim mail = Directory.GetFiles(mailbox).OrderBy(Function(f) File.GetLastWriteTime(f)).Last()
        Assert.Equal(before + 1, Directory.GetFiles(mailbox).Length)
        Dim text = File.ReadAllText(mail)
        Assert.Contains("luis.perez@example.com", text)
        Assert.Contains("Pago VENCIDO: 3456", text)
        Assert.Empty(Boxes)
    End Sub

    ' The walk-in 1000 is stored as a visit and gets its receipt, printed when the visit ticket mode asks.
    <Fact>
    Public Sub WalkInGetsReceipt()
        NewWorkFolder()
        Query("DBA", "update DATOS set BASES_DE_DATOS='IMPRIMIR ORIGINAL' where ID=11; update DATOS set CAMPO1='50' where ID=2")
        OnUi(Sub()
                 Dim r = Registro()
                 Enter(r, "1000")
                 Done(r)
             End Sub)
        Assert.Equal({"1000", "VISITA"}, Query("DBVI", "select CLAVE, NOMBRE from VISITAS").Rows(0).ItemArray)
        Dim ticket = File.ReadAllLines("C:\VELNOTOR\GYM\TIC\VISITA1C.tic").Select(Function(l) l.Trim())
        Assert.Contains("Ticket: 1", ticket)
        Assert.Contains("Cliente: VISITA", ticket)
        Assert.Contains("Su pago: $50", ticket)
        Assert.Empty(Boxes)
    End Sub

    ' A member without photo (DATOS 14 = SI) is photographed through FOTO01: the mirrored frame is saved
    ' as IMG\<n>.bmp and shown at the next look-up.
    <Fact>
    Public Sub PhotoTakenThroughFoto01()
        NewWorkFolder()
        Query("DBA", "update DATOS set BASES_DE_DATOS='SI' where ID=14")
        Member("5678", "EVA RUIZ", 10)
        Gym.OnTick = Sub()
                         Dim f = Open(Of FOTO01)()
                         If f Is Nothing OrElse f.PictureBox1.Image Is Nothing Then Return
                         Assert.Equal({"Cámara de prueba"}, f.ComboBoxDISP.Items.Cast(Of String))
                         f.Button2.PerformClick()
                         f.Button3.PerformClick()
                     End Sub
        OnUi(Sub()
                 Dim r = Registro()
                 Enter(r, "5678")
                 Assert.NotNull(r.PictureBox3.Image)
                 Gym.OnTick = Nothing
                 r.TextBox1.Text = ""
                 r.TextBox1.Text = "5678"
                 Assert.NotNull(r.PictureBox3.Image)
                 Assert.False(r.Label3.Visible)
                 Done(r)
             End Sub)
        ' The stand-in camera writes the time at the left of its frame: mirrored, it is at the right.
        Using b As New Bitmap("c:\velnotor\gym\IMG\5678.bmp")
            Dim white = Function(x0 As Integer) Enumerable.Range(x0, 100).Any(Function(x) Enumerable.Range(25, 30).Any(Function(y) b.GetPixel(x, y).R > 200 AndAlso b.GetPixel(x, y).B > 200))
            Assert.Equal((640, False, True), (b.Width, white(0), white(520)))
        End Using
        Assert.Empty(Boxes)
    End Sub

    ' The boxing round timer counts down, boxes, pauses, resumes and resets (sounds through the stand-in).
    <Fact>
    Public Sub BoxingRoundTimer()
        NewWorkFolder()
        S.boxeo1 = True
        For Each sound In {"b1", "f1", "s1", "T1"}
            File.WriteAllText("C:\VELNOTOR\GYM\" & sound & ".dll", "RIFF")
        Next
        OnUi(Sub()
                 Dim r = Registro()
                 r.Button2.PerformClick()
                 Assert.True(r.Panel1.Visible)
                 r.Button3.PerformClick()
                 Wait(5500)
                 Assert.Equal({"BOX", "R1", "2"}, {r.TextBoxBOX.Text, r.TextBox4.Text, r.TextBoxT_MIN.Text})
                 r.Button4.PerformClick()
                 Dim paused = r.TextBoxT_SEG1.Text & r.TextBoxT_SEG2.Text
                 Wait(2200)
                 Assert.Equal(("PAUSA", "Reanudar", paused), (r.TextBoxBOX.Text, r.Button4.Text, r.TextBoxT_SEG1.Text & r.TextBoxT_SEG2.Text))
                 r.Button4.PerformClick()
                 Wait(2200)
                 Assert.NotEqual(paused, r.TextBoxT_SEG1.Text & r.TextBoxT_SEG2.Text)
                 r.Button5.PerformClick()
                 Wait(2200)
                 Assert.Equal({"---", "R-", "3", "00"}, {r.TextBoxBOX.Text, r.TextBox4.Text, r.TextBoxT_MIN.Text, r.TextBoxT_SEG1.Text & r.TextBoxT_SEG2.Text})
                 Assert.False(r.Button4.Enabled)
                 Done(r)
             End Sub)
        Assert.Empty(Boxes)
    End Sub

    ' With the Num Lock setting on, the entry box turns the keyboard's Num Lock on (sent once, nothing typed
    ' into the box) and a number typed then stores the visit; with it off nothing is sent.
    <Fact>
    Public Sub NumLockOnFocus()
        NewWorkFolder()
        Member("1234", "ANA LOPEZ", 10)
        Dim keyboard = QuateVik.My.MyProject.Computer.Keyboard
        OnUi(Sub()
                 Assert.False(keyboard.NumLock)
                 Dim r = Registro()
                 Assert.Equal((False, ""), (keyboard.NumLock, r.TextBox1.Text))
                 Done(r)
                 S.nll1 = True
                 r = Registro()
                 Assert.Equal((True, ""), (keyboard.NumLock, r.TextBox1.Text))
                 Enter(r, "1234")
                 Assert.Equal(("ANA LOPEZ", True), (r.Label4.Text, keyboard.NumLock))
                 Done(r)
             End Sub)
        Assert.Equal(1, Query("DBVI", "select * from VISITAS").Rows.Count)
        Assert.Empty(Boxes)
    End Sub

    ' 15 s after an entry the member leaves the screen (Timer1): name, status, photo, number, welcome and
    ' membership, and the box is empty for the next member.
    <Fact>
    Public Sub ScreenClearsAfterTimer1()
        NewWorkFolder()
        Member("1234", "ANA LOPEZ", 10)
        Using b As New Bitmap(30, 30) : b.Save("c:\velnotor\gym\IMG\1234.bmp") : End Using
        OnUi(Sub()
                 Dim r = Registro()
                 Enter(r, "1234")
                 Wait(14000)
                 Assert.Equal(("ANA LOPEZ", True, "1234", True), (r.Label4.Text, r.PictureBox6.Visible, r.Label6.Text, r.Label2.Visible))
                 Wait(1500)
                 Assert.Equal(("", "", False), (r.Label4.Text, r.Label5.Text, r.PictureBox6.Visible))
                 Assert.Equal({"", "", "", " Ingrese su número de Socio"}, {r.TextBox1.Text, r.Label6.Text, r.LabelTIPO.Text, r.Label19.Text})
                 Assert.Equal((False, Nothing), (r.Label2.Visible, r.PictureBox3.Image))
                 Done(r)
             End Sub)
    End Sub
End Class
