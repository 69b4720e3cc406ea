Imports System.IO
Imports QuateVik
Imports Xunit

Public Class ConsultaTests
    ''' <summary>
    ''' Gives today's local date shifted by the given number of days, with the time part always
    ''' written as zero, in the same text form as the dates stored in the rows; for example, on the
    ''' 10th, D(-3) gives the 7th.
    ''' </summary>
    Private Shared Function D(days As Integer) As String
        Return Now.Date.AddDays(days).ToString("yyyy-MM-dd 00:00:00")
    End Function

    ''' <summary>
    ''' Pairs a form type with an action typed for that form and wraps the action as Action(Of Form)
    ''' with a cast, so steps for different form types fit in one array; Play only invokes it when
    ''' the top form's type is exactly T, so the cast matches.
    ''' </summary>
    Private Shared Function Shown(Of T As Form)(a As Action(Of T)) As KeyValuePair(Of Type, Action(Of Form))
        Return New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) a(DirectCast(f, T)))
    End Function

    ' The stand-in user: shows the main form, then runs each step once the top visible form is of its type
    ' (a dialog a step opens gets its own steps); ends when all ran and no form is shown. After a failed
    ' step it closes the forms left.
    Private Shared Sub Play(ParamArray steps As KeyValuePair(Of Type, Action(Of Form))())
        ' k counts the steps already started and failure keeps the first exception a step threw;
        ' the tick handler and the waiting loop below both read and change them.
        Dim k = 0, failure As Exception = Nothing
        OnUi(Sub()
                 QuateVik.My.MyProject.Forms.Form_PRINCIPAL.Show()
                 ' Each call of this handler starts at most one step, so a step runs only once a
                 ' tick finds its form on top.
                 Gym.OnTick = Sub()
                                  ' Hidden forms are skipped, and the last visible form in
                                  ' OpenForms is taken as the one on top.
                                  Dim top = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible)
                                  ' The match is on the exact type, so a subclass of the step's
                                  ' form does not match, and after a failure no further step
                                  ' starts.
                                  If failure Is Nothing AndAlso k < steps.Length AndAlso top IsNot Nothing AndAlso top.GetType() Is steps(k).Key Then
                                      ' k moves on before the step runs, so if the step does not
                                      ' return until a dialog it opened is closed, later ticks do
                                      ' not run it again and the dialog's own step can match.
                                      k += 1
                                      Try
                                          steps(k - 1).Value.Invoke(top)
                                      Catch ex As Exception
                                          ' Only the first failure is kept, because the condition
                                          ' above lets no step run once failure is set.
                                          failure = ex
                                      End Try
                                  ElseIf failure IsNot Nothing Then
                                      ' After a failure, each tick closes the top visible form, so
                                      ' nested dialogs close one by one until none is visible and
                                      ' the loop can end.
                                      top?.Close()
                                  End If
                              End Sub
                 Dim t = Environment.TickCount
                 ' Waiting goes on while steps remain with no failure, or while any form is still
                 ' visible, and stops after 60000 ms in any case; for example, once the last step
                 ' closes the main form, the loop still waits until that form is no longer
                 ' visible.
                 While ((k < steps.Length AndAlso failure Is Nothing) OrElse Application.OpenForms.Cast(Of Form).Any(Function(f) f.Visible)) AndAlso Environment.TickCount - t < 60000
                     Wait(100)
                 End While
                 ' Clearing the handler keeps a later Play from running ticks against this run's
                 ' steps and counters.
                 Gym.OnTick = Nothing
             End Sub)
        ' Rethrown after the run with the step's exception as the inner one, so the test fails
        ' with that step's message.
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        ' If the time limit ran out before every step matched its form, k is short of the step
        ' count and this fails.
        Assert.Equal(steps.Length, k)
    End Sub

    ' Visits of today and of three days ago (one current and one expired member each) and one of yesterday.
    Private Shared Function Visits() As String
        Dim dir = NewWorkFolder()
        ' BETO RUIZ's expiry is today, which the form lists as still expired, while CARLA DIAZ has
        ' no mail address and is paid for ten more days.
        Query("DATA1", "insert into CLIENTES (id, nom_cliente, cor_cliente, vig_cliente) values ('5','ANA LOPEZ','ana@example.com','" & D(20) & "'), " &
              "('6','BETO RUIZ','beto@example.com','" & D(0) & "'), ('7','CARLA DIAZ','','" & D(10) & "')")
        Query("DBVI", "insert into VISITAS (CLAVE,NOMBRE,FECHA,VIGENCIA,HORA,TEMPERATURA) values ('5','ANA LOPEZ','" & D(0) & "','VIGENTE','08:00:00','36.5'), " &
              "('5','ANA LOPEZ','" & D(-1) & "','VIGENTE','08:10:00','36.6'), ('5','ANA LOPEZ','" & D(-3) & "','VIGENTE','07:00:00','36.7');" &
              "insert into VENCIDOS_VISITA (CLAVE,NOMBRE,FECHA,VIGENCIA,HORA) values ('6','BETO RUIZ','" & D(0) & "','VENCIDO','09:00:00'), " &
              "('7','CARLA DIAZ','" & D(-3) & "','VENCIDO','10:00:00')")
        Return dir
    End Function

    Private Shared Function Rows(g As DataGridView) As String
        ' Each row gives cell 1 and cell 5 joined by a space, and rows are separated by ";", so
        ' today's visit of member 5 reads "5 08:00:00" and an empty grid gives "".
        Return String.Join(";", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & " " & r.Cells(5).Value))
    End Function

    ' The day's lists; the expired member's status and photo; other days only after an ADMINISTRADOR login,
    ' each day holding only its own visits; closing ends the login, and opened again it lists the day again.
    <Fact>
    Public Sub ConsultaListsTheDayAndBackDatesAfterAdminLogin()
        Dim dir = Visits()
        Dim photo As New Bitmap(8, 8)
        ' The bitmap is named after member 6, the one still expired, whose photo PictureBox2 is
        ' expected to show.
        photo.Save(Path.Combine(dir, "c:\velnotor\gym\IMG\6.bmp"), Drawing.Imaging.ImageFormat.Bmp)
        ' Keeps the first Consulta form so its date spinner can be checked after it is closed.
        Dim c As Form_CONSULTA = Nothing
        Play(Shown(Of Form_PRINCIPAL)(Sub(p) p.Button3.PerformClick()),
             Shown(Of Form_CONSULTA)(Sub(f)
                                         c = f
                                         ' Of ANA LOPEZ's three visits only today's 08:00 one is
                                         ' listed, and of the two expired visits only BETO RUIZ's
                                         ' of today.
                                         Assert.Equal({"5 08:00:00", "6 09:00:00"}, {Rows(f.DataGridView1), Rows(f.DataGridView2)})
                                         Assert.Equal({"VIGENTES: 1", "VENCIDOS que se registraron: 1", "SIGUE VENCIDO"}, {f.Label1.Text, f.Label2.Text, f.Label7.Text})
                                         Assert.NotNull(f.PictureBox2.Image)
                                         ' The mail button is on because a member is still
                                         ' expired, and the day spinner stays off until an
                                         ' ADMINISTRADOR login.
                                         Assert.True(f.Button2.Enabled)
                                         Assert.False(f.NumericUpDown1.Enabled)
                                         f.Button1.PerformClick()
                                     End Sub),
             Shown(Of Form_LOGIN)(Sub(l)
                                      ' This is the code that logs in as ADMINISTRADOR with this
                                      ' data; after the login, the Consulta form is on top again.
                                      l.TextBox1.Text = "1120"
                                      l.Button1.PerformClick()
                                  End Sub),
             Shown(Of Form_CONSULTA)(Sub(f)
                                         Assert.True(f.NumericUpDown1.Enabled)
                                         ' The spinner is a day offset from today: -3 moves the
                                         ' date box to three days ago and refills both grids with
                                         ' that day's visits only.
                                         f.NumericUpDown1.Value = -3
                                         Assert.Equal(Now.Date.AddDays(-3).ToString("dd/MM/yyyy"), f.TextBox1.Text)
                                         Assert.Equal({"5 07:00:00", "7 10:00:00"}, {Rows(f.DataGridView1), Rows(f.DataGridView2)})
                                         ' CARLA DIAZ's expiry is ten days ahead, so her expired
                                         ' visit of that day now shows as paid and the mail button
                                         ' is off.
                                         Assert.Equal({"PAGADO: VIGENTE", "False"}, {f.Label7.Text, f.Button2.Enabled.ToString})
                                         f.NumericUpDown1.Value = -1
                                         ' One day back holds only ANA LOPEZ's 08:10 visit and no
                                         ' expired one, so the second grid joins to "".
                                         Assert.Equal({"5 08:10:00", ""}, {Rows(f.DataGridView1), Rows(f.DataGridView2)})
                                         f.Close()
                                     End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p)
                                          ' The cleared user label on the main form shows that
                                          ' closing Consulta ended the login.
                                          Assert.Equal("", p.Label_TU.Text)
                                          Assert.False(c.NumericUpDown1.Enabled)
                                          p.Button3.PerformClick()
                                      End Sub),
             Shown(Of Form_CONSULTA)(Sub(f)
                                         ' Opened again, the form lists today and not the day
                                         ' chosen before.
                                         Assert.Equal({"5 08:00:00", "6 09:00:00"}, {Rows(f.DataGridView1), Rows(f.DataGridView2)})
                                         Assert.Equal("SIGUE VENCIDO", f.Label7.Text)
                                         f.Close()
                                     End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
    End Sub

    ' A mouse button pressed on the control at (x, y), through its MouseDown handlers.
    Private Shared Sub Press(c As Control, x As Integer, y As Integer, Optional b As MouseButtons = MouseButtons.Right)
        ' Calls the protected Control.OnMouseDown through reflection with one click and no wheel
        ' delta, so the control's MouseDown handlers run without real input.
        GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New MouseEventArgs(b, 1, x, y, 0)})
    End Sub

    ' The preview shows the day's sheet without its own print button; printed after it, the sheet goes to
    ' the (PDF) printer.
    <Fact>
    Public Sub ConsultaPreviewsAndPrintsTheDay()
        Visits()
        ' The files already in the printer's output folder are recorded, so that the search that
        ' follows compares against this snapshot.
        Dim folder = "/var/tmp/gymstubs/pdf", before = Directory.GetFiles(folder)
        Play(Shown(Of Form_PRINCIPAL)(Sub(p) p.Button3.PerformClick()),
             Shown(Of Form_CONSULTA)(Sub(f) f.Button3.PerformClick()),
             Shown(Of PrintPreviewDialog)(Sub(v)
                                              ' The first control of the preview dialog is its
                                              ' toolbar, and its first button is the print button,
                                              ' which must be hidden.
                                              Assert.False(CType(v.Controls(0), ToolBar).Buttons(0).Visible)
                                              v.Close()
                                          End Sub),
             Shown(Of Form_CONSULTA)(Sub(f)
                                         ' ButtonIMP prints the day straight to the printer
                                         ' without another preview.
                                         f.ButtonIMP.PerformClick()
                                         f.Close()
                                     End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
        Dim sheet = NewFiles(folder, before, "*VENCIDOS que se registraron: 1")
        Assert.Contains("VIGENTES-Fecha:" & Now.ToString("dd/MM/yyyy"), sheet)
        Assert.Contains("5|08:00:00|ANA LOPEZ" & vbLf & "*VIGENTES: 1", sheet)
        ' Expired rows carry the " .x" ending after the name, and each list ends with its count
        ' line.
        Assert.Contains("6|09:00:00|BETO RUIZ .x" & vbLf & "*VENCIDOS que se registraron: 1", sheet)

        ' A day past one page (four columns of about 50 lines) ends after its second page, previewed and printed.
        Query("DBVI", "with recursive n(i) as (select 1 union all select i + 1 from n where i < 250) insert into VISITAS (CLAVE,NOMBRE,FECHA,VIGENCIA,HORA,TEMPERATURA) " &
              "select '5','ANA LOPEZ','" & D(0) & "','VIGENTE','08:30:00','36.5' from n")
        before = Directory.GetFiles(folder)
        Play(Shown(Of Form_PRINCIPAL)(Sub(p) p.Button3.PerformClick()),
             Shown(Of Form_CONSULTA)(Sub(f) f.Button3.PerformClick()),
             Shown(Of PrintPreviewDialog)(Sub(v) v.Close()),
             Shown(Of Form_CONSULTA)(Sub(f)
                                         f.ButtonIMP.PerformClick()
                                         f.Close()
                                     End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
        sheet = NewFiles(folder, before, "*VENCIDOS que se registraron: 1")
        Assert.Contains("*VIGENTES: 251", sheet)
        ' Two form feeds: 251 lines are more than one page of about 4 × 50 = 200 lines, so the
        ' sheet ends after its second page.
        Assert.Equal(2, sheet.Count(Function(c) c = vbFormFeed))
    End Sub

    ' A right-click on a member's visit (not the walk-in's) opens the calendar with the member's
    ' visits, last payment and expiry marked; its arrow shows the month before.
    <Fact>
    Public Sub ConsultaCalendarMarksVisitsAndChangesMonth()
        Visits()
        ' A walk-in visit under key 1000 at 07:30; the test takes row 0 of the visits grid to be
        ' this walk-in.
        Query("DBVI", "insert into VISITAS (CLAVE,NOMBRE,FECHA,VIGENCIA,HORA,TEMPERATURA) values ('1000','VISITA','" & D(0) & "','VIGENTE','07:30:00','36.0')")
        ' A monthly sale to member 5 ten days ago with ticket 1, which the calendar is expected to
        ' mark with the ticket number.
        Query("DBVE", "insert into VENTAS (NOMBRE,NUM_CLIENTE,FECHA,ARTICULO,PZ,TICKET) values ('ANA LOPEZ','5','" & D(-10) & "','Mes',1,1)")
        Play(Shown(Of Form_PRINCIPAL)(Sub(p) p.Button3.PerformClick()),
             Shown(Of Form_CONSULTA)(Sub(f)
                                         Dim cal = f.MonthCalendarNEW
                                         ' r is the cell in column 2 of row 0; the second press
                                         ' lands two pixels below it, inside row 1, which is ANA
                                         ' LOPEZ's visit.
                                         Dim r = f.DataGridView1.GetCellDisplayRectangle(2, 0, False)
                                         Press(f.DataGridView1, r.X + 2, r.Y + 2)
                                         ' A right-click on the walk-in leaves the grid with no
                                         ' context menu.
                                         Assert.Null(f.DataGridView1.ContextMenuStrip)
                                         Press(f.DataGridView1, r.X + 2, r.Y + r.Height + 2)
                                         Assert.Same(f.Menu_VER_VISITAS, f.DataGridView1.ContextMenuStrip)
                                         f.MostrarVisitasAnterioresToolStripMenuItem.PerformClick()
                                         Assert.True(cal.Visible)
                                         Assert.Equal(Now.Month, cal.ActiveMonth.Month)
                                         ' Entries of year 1 are skipped as unset, and each
                                         ' remaining mark becomes its date in the D() form
                                         ' followed by its text.
                                         Dim marks = cal.Dates.Where(Function(x) x.Date.Year > 1).Select(Function(x) x.Date.ToString("yyyy-MM-dd 00:00:00") & x.Text)
                                         ' Visit days get "✓", the sale day gets its ticket number
                                         ' and the expiry day 20 days ahead gets "$".
                                         Assert.Equal({D(0) & "✓", D(-1) & "✓", D(-3) & "✓", D(-10) & "1", D(20) & "$"}, marks)
                                         ' A left press near the calendar's top-left corner hits
                                         ' the arrow that goes to the month before.
                                         Press(cal, 3, 3, MouseButtons.Left)
                                         ' AddMonths keeps the year change right, so in January
                                         ' the month before is 12.
                                         Assert.Equal(Now.AddMonths(-1).Month, cal.ActiveMonth.Month)
                                         f.Close()
                                     End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
    End Sub

    ' The still-expired member's personalised notice goes out through the mail server.
    <Fact>
    Public Sub ConsultaMailsTheExpiredMember()
        Visits()
        Dim folder = "/var/tmp/gymstubs/mail", before = Directory.GetFiles(folder)
        Play(Shown(Of Form_PRINCIPAL)(Sub(p) p.Button3.PerformClick()),
             Shown(Of Form_CONSULTA)(Sub(f) f.Button2.PerformClick()),
             Shown(Of ENVIAR_CORREO_VENCIDOS_PERSONALIZADO)(Sub(m)
                                                                 ' The mail form opens filled with the address and
                                                                 ' key of BETO RUIZ, the member still expired.
                                                                 Assert.Equal({"beto@example.com", "6"}, {m.TextBox_CORREO.Text, m.TextBox_NUM_CLIENTE.Text})
                                                                 m.Button1.PerformClick()
                                                             End Sub),
             Shown(Of Form_CONSULTA)(Sub(f) f.Close()),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
        ' The confirmation text must be among the message boxes shown during the run.
        Assert.Contains("Correo procesado.", Boxes)
        Assert.Contains("To: beto@example.com" & vbCrLf & "Subject: Pago VENCIDO: 6", NewFiles(folder, before, "Pago VENCIDO: 6"))
    End Sub

    ' The month's visits with temperature (the month before with the arrow) exported to a PDF in
    ' Documents\MILETOR GYM PRO.
    <Fact>
    Public Sub TemperatureReportExportsTheMonthToPdf()
        Visits()
        ' First day of the current month: on the 15th, Now.Day is 15 and AddDays(-14) gives the
        ' 1st.
        Dim first = Now.Date.AddDays(1 - Now.Day)
        ' Two visits of CARLA DIAZ on each side of the month change, the first day of this month
        ' and the last day of the month before, so each report must hold only its own one.
        Query("DBVI", "insert into VISITAS (CLAVE,NOMBRE,FECHA,VIGENCIA,HORA,TEMPERATURA) values ('7','CARLA DIAZ','" & first.ToString("yyyy-MM-dd 00:00:00") & "','VIGENTE','06:00:00','36.1'), " &
              "('7','CARLA DIAZ','" & first.AddDays(-1).ToString("yyyy-MM-dd 00:00:00") & "','VIGENTE','06:30:00','37.2')")
        ' Builds a report row as the PDF text is expected to show it: the key padded, the name cut
        ' to seven letters, the date and the hour; an 08:00 visit is taken as ANA LOPEZ's and any
        ' other as CARLA DIAZ's.
        Dim line = Function(dt As Date, h As String, t As String) "<" & If(h = "08:00:00", "5 |ANA LOP|", "7 |CARLA D|") & dt.ToString("dd/MM/yyyy") & "|" & h & "|" & t & ">"
        Dim pdfs As New List(Of String)
        Play(Shown(Of Form_PRINCIPAL)(Sub(p) p.Button3.PerformClick()),
             Shown(Of Form_CONSULTA)(Sub(f) f.Button5.PerformClick()),
             Shown(Of REPORTE_TEMP_IMP)(Sub(r)
                                            Assert.Equal(first.ToString("dd/MM/yyyy"), r.TextBox1.Text)
                                            ' Button2 exports the shown month, and TextBox3 then
                                            ' holds the path of the PDF written.
                                            r.Button2.PerformClick()
                                            pdfs.Add(r.TextBox3.Text)
                                            ' -1 moves the report to the month before, which is
                                            ' exported in the same way.
                                            r.NumericUpDown1.Value = -1
                                            r.Button2.PerformClick()
                                            pdfs.Add(r.TextBox3.Text)
                                            r.Close()
                                        End Sub),
             Shown(Of Form_CONSULTA)(Sub(f) f.Close()),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
        Dim folder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "MILETOR GYM PRO")
        ' The name runs from the first to the last day of the month; for April,
        ' first.AddMonths(1).AddDays(-1) gives the 30th.
        Assert.Equal(Path.Combine(folder, first.ToString("dd_MM_yyyy") & " al " & first.AddMonths(1).AddDays(-1).ToString("dd_MM_yyyy") & " Reporte Temp .pdf"), pdfs(0))
        Dim month = Pdf(pdfs(0)), before = Pdf(pdfs(1))
        ' Both texts are taken before the files are deleted.
        pdfs.ForEach(Sub(f) File.Delete(f))
        Assert.Contains("Reporte:(" & first.ToString("dd/MM/yyyy") & " al ", month)
        Assert.Contains(line(Now.Date, "08:00:00", "36.5"), month)
        Assert.Contains(line(first, "06:00:00", "36.1"), month)
        ' The 37.2 visit on the last day of the month before must stay out of this month's report.
        Assert.DoesNotContain("37.2", month)
        Assert.Contains(line(first.AddDays(-1), "06:30:00", "37.2"), before)
        ' Today's 36.5 visit must stay out of the report for the month before.
        Assert.DoesNotContain("36.5", before)
    End Sub

    ' A sale row of a member, as the sales screens store it.
    Private Shared Sub Sale(member As String, fecha As String, articulo As String, pz As Integer, total As Integer, ticket As Integer)
        ' The unit price is total / pz, so a week sale of two pieces for 160 stores 80; the name
        ' and account are both "SOCIO" plus the member key.
        Query("DBVE", "insert into VENTAS (NOMBRE,NUM_CLIENTE,CUENTA,FECHA,ARTICULO,PZ,PRECIO_UNIT,DESCUENTO,TOTAL,RESPONSABLE,TICKET,HORA,IDV) values " &
              "('SOCIO " & member & "','" & member & "','SOCIO " & member & "','" & fecha & "','" & articulo & "'," & pz & "," & total / pz & ",0," & total & ",'ADMIN'," & ticket & ",'08:00:00',1)")
    End Sub

    ' Selects the sale with that ticket and article as the user does; tells whether it may be cancelled.
    Private Shared Function Pick(v As VENTAS_x_SOCIO, ticket As Integer, articulo As String) As Boolean
        ' Moves the current cell to the FECHA cell of the first row with that ticket and article;
        ' First throws when no such row is shown, which fails the step.
        v.DataGridViewVENTAS.CurrentCell = v.DataGridViewVENTAS.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells("TICKET").Value = ticket AndAlso r.Cells("ARTICULO").Value = articulo).Cells("FECHA")
        ' The cancel button's state after the selection changes tells whether the chosen sale may
        ' be cancelled.
        Return v.ButtonELIMINAR.Enabled
    End Function

    Private Shared Function Vence(id As String) As String
        ' Reads the member's expiry; Rows(0) throws when no member has that id.
        Return Query("DATA1", "select vig_cliente from CLIENTES where id='" & id & "'").Rows(0)(0).ToString()
    End Function

    ' The member typed on the main form: the membership sales (not products, not other members'); the last
    ' one is cancelled by a negated "… Cancelado" row and the expiry goes back by its months.
    <Fact>
    Public Sub MemberSalesCancelTheLastOne()
        NewWorkFolder()
        Query("DATA1", "insert into CLIENTES (id, nom_cliente, vig_cliente, ini_cliente) values ('5','ANA LOPEZ','" & D(20) & "','" & D(-100) & "')")
        ' Member 5 has a week and a month sale, a product sale (AGUA) and nothing else; member 8's
        ' month sale must not show on member 5's list.
        Sale("5", D(-40), "Semana", 1, 80, 2)
        Sale("5", D(-10), "Mes", 1, 300, 3)
        Sale("5", D(-5), "AGUA", 1, 15, 4)
        Sale("8", D(-2), "Mes", 1, 300, 5)
        Play(Shown(Of Form_PRINCIPAL)(Sub(p)
                                          p.TextBox4.Text = "5"
                                          ' With the member key typed in TextBox4, Button5 opens
                                          ' that member's sales.
                                          p.Button5.PerformClick()
                                      End Sub),
             Shown(Of VENTAS_x_SOCIO)(Sub(v)
                                          Assert.Equal("ANA LOPEZ", v.Label1.Text)
                                          ' Only membership sales of member 5 are listed, newest
                                          ' first: ticket 3 before ticket 2, with no AGUA row and
                                          ' no row of member 8.
                                          Assert.Equal({"3 Mes", "2 Semana"}, v.DataGridViewVENTAS.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("TICKET").Value & " " & r.Cells("ARTICULO").Value))
                                          ' The older ticket cannot be cancelled, only the last
                                          ' one.
                                          Assert.False(Pick(v, 2, "Semana"))
                                          Assert.True(Pick(v, 3, "Mes"))
                                          v.ButtonELIMINAR.PerformClick()
                                      End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p)
                                          ' After the cancellation the main form's key box is
                                          ' cleared.
                                          Assert.Equal("", p.TextBox4.Text)
                                          p.Close()
                                      End Sub))
        Assert.Equal({"Venta Cancelada"}, Boxes)
        ' The month sale cancelled, the expiry 20 days ahead goes back one month.
        Assert.Equal(Now.Date.AddDays(20).AddMonths(-1), CDate(Vence("5")))
        Dim c = Query("DBVE", "select NUM_CLIENTE, date(FECHA), PZ, PRECIO_UNIT, TOTAL, TICKET from VENTAS where ARTICULO='Mes Cancelado'").Rows
        ' The one "Mes Cancelado" row is dated today, keeps the quantity 1 and ticket 3, and
        ' negates the price and total to -300.
        Assert.Equal({"5", Now.ToString("yyyy-MM-dd"), "1", "-300", "-300", "3"}, c.Cast(Of DataRow).Single().ItemArray.Select(Function(x) x.ToString()))
    End Sub

    ' A cancelled sale and any but the member's last ticket stay; a week sale goes back 7 days per
    ' week; an expired member cancels nothing; once the last sale is cancelled, the one before it may be.
    <Fact>
    Public Sub OnlyTheLastUncancelledSaleOfACurrentMemberCanBeCancelled()
        NewWorkFolder()
        ' LUIS PAZ's expiry is today, which counts as expired, so none of his sales may be
        ' cancelled.
        Query("DATA1", "insert into CLIENTES (id, nom_cliente, vig_cliente) values ('5','ANA LOPEZ','" & D(20) & "'), ('9','LUIS PAZ','" & D(0) & "')")
        Sale("5", D(-50), "Mes", 1, 300, 5)
        Sale("5", D(-40), "Mes", 1, 300, 6)
        ' Ticket 6 already has its "Mes Cancelado" row, so neither of its rows may be cancelled,
        ' and ticket 7 is the last sale.
        Sale("5", D(-30), "Mes Cancelado", 1, -300, 6)
        Sale("5", D(-3), "Semana", 2, 160, 7)
        Sale("9", D(-30), "Mes", 1, 300, 8)
        Play(Shown(Of Form_PRINCIPAL)(Sub(p)
                                          p.TextBox4.Text = "9"
                                          p.Button5.PerformClick()
                                      End Sub),
             Shown(Of VENTAS_x_SOCIO)(Sub(v)
                                          Assert.False(Pick(v, 8, "Mes"))
                                          v.Close()
                                      End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p)
                                          p.TextBox4.Text = "5"
                                          p.Button5.PerformClick()
                                      End Sub),
             Shown(Of VENTAS_x_SOCIO)(Sub(v)
                                          Assert.False(Pick(v, 5, "Mes"))
                                          Assert.False(Pick(v, 6, "Mes"))
                                          Assert.False(Pick(v, 6, "Mes Cancelado"))
                                          ' The week sale of two pieces is the last one;
                                          ' cancelling it moves the expiry back 2 × 7 = 14 days,
                                          ' from D(20) to D(6), as checked at the end.
                                          Assert.True(Pick(v, 7, "Semana"))
                                          v.ButtonELIMINAR.PerformClick()
                                      End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p)
                                          p.TextBox4.Text = "5"
                                          p.Button5.PerformClick()
                                      End Sub),
             Shown(Of VENTAS_x_SOCIO)(Sub(v)
                                          ' With ticket 7 cancelled and ticket 6 cancelled before,
                                          ' ticket 5 is now the last sale still standing and may
                                          ' be cancelled.
                                          Assert.True(Pick(v, 5, "Mes"))
                                          v.Close()
                                      End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
        Assert.Equal(Now.Date.AddDays(6), CDate(Vence("5")))
        ' The expired member's expiry stays today, since nothing of his was cancelled.
        Assert.Equal(Now.Date, CDate(Vence("9")))
    End Sub

    ' The members whose pass ends today, the first one's photo shown; one without photo shows none. Opened
    ' again, it lists them again.
    <Fact>
    Public Sub ExpiringTodayWithPhoto()
        Dim dir = NewWorkFolder()
        ' Only members 11 and 12 expire today; 13 expires tomorrow and 14 expired yesterday, so
        ' both are left out.
        Query("DATA1", "insert into CLIENTES (id, nom_cliente, vig_cliente) values ('11','LUIS','" & D(0) & "'), ('12','MARIA','" & D(0) & "'), " &
              "('13','NORA','" & D(1) & "'), ('14','OSCAR','" & D(-1) & "')")
        ' Only member 11 has a photo, named after the member key.
        Call New Bitmap(8, 8).Save(Path.Combine(dir, "c:\velnotor\gym\IMG\11.bmp"), Drawing.Imaging.ImageFormat.Bmp)
        Play(Shown(Of Form_PRINCIPAL)(Sub(p) p.Button6.PerformClick()),
             Shown(Of vencidos_foto)(Sub(v)
                                         Assert.Equal({"11", "12"}, v.DataGridView1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("id").Value))
                                         ' Label2 holds the number of members listed and Label4
                                         ' the key of the one selected, the first at opening.
                                         Assert.Equal({"2", "11"}, {v.Label2.Text, v.Label4.Text})
                                         Assert.NotNull(v.PictureBox2.Image)
                                         ' Selecting a cell of row 1 switches to member 12, who
                                         ' has no photo, so the picture is cleared and Button2
                                         ' shows.
                                         v.DataGridView1.CurrentCell = v.DataGridView1(1, 1)
                                         Assert.Equal("12", v.Label4.Text)
                                         Assert.Null(v.PictureBox2.Image)
                                         Assert.True(v.Button2.Visible)
                                         v.Close()
                                     End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Button6.PerformClick()),
             Shown(Of vencidos_foto)(Sub(v)
                                         ' Opened again, the form again starts at member 11 with
                                         ' the photo.
                                         Assert.Equal({"2", "11"}, {v.Label2.Text, v.Label4.Text})
                                         Assert.NotNull(v.PictureBox2.Image)
                                         v.Close()
                                     End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
    End Sub

    ' The activation code as msg writes SGP.cod (in a label high enough for Mono to draw it), the licensee
    ' (the main form's centre) and the links.
    <Fact>
    Public Sub AboutShowsActivationCodeLicenseeAndLinks()
        NewWorkFolder()
        ' The code file holds a header line and then the code; the files already in the working
        ' folder are recorded so the links written later can be searched against this snapshot.
        Dim code = "A1B2C3D4E5-F6G7H8I9J0-K1L2M3N4O5-P6Q7R8S9T0-U1V2W3X4Y5-Z6", before = Directory.GetFiles(".")
        Using w = My.Computer.FileSystem.OpenTextFileWriter("C:\VELNOTOR\GYM\SGP.cod", False)
            w.WriteLine("Código de Activación:")
            w.WriteLine(code)
        End Using
        Play(Shown(Of Form_PRINCIPAL)(Sub(p) p.Button7.PerformClick()),
             Shown(Of FORM_MILETOR)(Sub(m)
                                        ' Trailing whitespace after the code on the label is
                                        ' ignored.
                                        Assert.Equal(code, m.LabelSN.Text.TrimEnd())
                                        ' The label's font height must be at least 1 and no taller
                                        ' than the label, so the code can be drawn.
                                        Assert.InRange(m.LabelSN.Font.Height, 1, m.LabelSN.Height)
                                        ' The licensee is taken from the main form's Label12 with
                                        ' the "Autorizado a: " prefix.
                                        Assert.Equal("Autorizado a: " & QuateVik.My.MyProject.Forms.Form_PRINCIPAL.Label12.Text, m.LabelAUT.Text)
                                        For Each c As Control In {m.PictureBox3, m.PictureBox2, m.PictureBox1, m.Label24}
                                            ' Calls the protected Control.OnClick through
                                            ' reflection on the three pictures and the label, each
                                            ' of which opens one of the links checked at the end.
                                            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
                                        Next
                                        m.Button1.PerformClick()
                                    End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
        Dim links = NewFiles(".", before, "http://www.contoso.example")
        For Each a In {"https://www.facebook.com/contosopage", "https://wa.me/15550100000", "mailto:contacto@contoso.example", "http://www.contoso.example"}
            ' Each link must appear followed by a line feed in the new files found.
            Assert.Contains(a & vbLf, links)
        Next
    End Sub

    ' The hidden entry (double-click on the version) shows the six instalments, all VENCIDO on this data
    ' (a wrong code changes nothing), with their states and Cerrar inside the dialog, and closing ends the
    ' program. Closing calls Application.Exit inside FormClosing, which Mono 6.8 re-enters without end (the process dies of a stack overflow); disposing
    ' the dialog raises FormClosing once, so the same exit shows here: every form of the program is closed.
    <Fact>
    Public Sub HiddenActivationEntryEndsTheProgramOnVencido()
        NewWorkFolder()
        ' outside starts as "?" so that the check at the end fails if the activation step never
        ' ran.
        Dim main As Form_PRINCIPAL = Nothing, outside = "?"
        Play(Shown(Of Form_PRINCIPAL)(Sub(p)
                                          main = p
                                          p.Button7.PerformClick()
                                      End Sub),
             Shown(Of FORM_MILETOR)(Sub(m) GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(m.Label42, {EventArgs.Empty})),
             Shown(Of Form_ACTIVACION)(Sub(a)
                                           ' A code that does not match: the six states still read
                                           ' VENCIDO and no data is stored.
                                           a.TextBox1.Text = "1234567"
                                           a.Button1.PerformClick()
                                           Assert.Equal(Enumerable.Repeat("VENCIDO", 6), {a.Label_ESTADO1.Text, a.Label_ESTADO2.Text, a.Label_ESTADO3.Text, a.Label_ESTADO4.Text, a.Label_ESTADO5.Text, a.Label_ESTADO6.Text})
                                           ' Collects the names of the six state labels and the
                                           ' Cerrar button whose bounds are not wholly inside the
                                           ' dialog's client area; an empty result means all are
                                           ' inside.
                                           outside = String.Join(" ", From c As Control In {a.Label_ESTADO1, a.Label_ESTADO2, a.Label_ESTADO3, a.Label_ESTADO4, a.Label_ESTADO5, a.Label_ESTADO6, a.Button8}
                                                                      Where Not a.ClientRectangle.Contains(c.Bounds) Select c.Name)
                                           a.Dispose()
                                       End Sub))
        Assert.Equal("", outside)
        ' The main form being disposed shows that the exit closed every form of the program.
        Assert.True(main.IsDisposed)
        ' IDs 50 to 55 are the six rows of the instalments; group_concat gives NULL when no row
        ' has a value, and its ToString gives "", so nothing was stored.
        Assert.Equal("", Query("DBA", "select group_concat(BASES_DE_DATOS, '') from DATOS where ID between 50 and 55").Rows(0)(0).ToString())
    End Sub

    ' Sends characters to a text box as typed keys (WM_CHAR), through its KeyPress handlers.
    Private Shared Sub Type(t As TextBox, text As String)
        For Each ch In text
            ' The window message carries the character code as wParam; reading t.Handle creates
            ' the handle if the text box has none yet.
            Dim m = Message.Create(t.Handle, &H102, New IntPtr(AscW(ch)), IntPtr.Zero)
            ' Calls the protected WndProc through reflection, so the text box's KeyPress handlers
            ' see each character and can drop it.
            GetType(TextBox).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, {m})
        Next
    End Sub

    ' The main form's code is shown and counted down; digits only; the right code is stored, and the window
    ' closes on a right or wrong code and at the end of the count.
    <Fact>
    Public Sub UpdateCodeStoresTheRightCode()
        NewWorkFolder()
        Dim settings = QuateVik.My.MySettings.Default
        ' Cleared so that the value checked at the end can only come from this run.
        settings.uno1 = ""
        Dim windows As New List(Of codigo_act)
        Play(Shown(Of Form_PRINCIPAL)(Sub(p)
                                          ' The code window shows and checks the code these labels
                                          ' hold when it opens.
                                          p.LabelCODIGOZ1.Text = "735102"
                                          p.LabelCODIGOZ2.Text = "9921"
                                          p.Button8.PerformClick()
                                      End Sub),
             Shown(Of codigo_act)(Sub(c)
                                      windows.Add(c)
                                      ' After about two and a half seconds the countdown reads 29
                                      ' or 28, depending on how the ticks fall.
                                      Wait(2500)
                                      Assert.Equal("735102", c.LabelCA.Text)
                                      Assert.Contains(c.LabelTM.Text, {"..29..", "..28.."})
                                      ' The x and the a are dropped as non-digits, so the text box
                                      ' holds 735102.
                                      Type(c.TextBox1, "73x51a02")
                                      Assert.Equal("735102", c.TextBox1.Text)
                                      ' The right code is stored in the settings, the only message
                                      ' box of the run is shown and the window closes.
                                      c.Button1.PerformClick()
                                  End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Button8.PerformClick()),
             Shown(Of codigo_act)(Sub(c)
                                      windows.Add(c)
                                      ' A wrong code closes the window with no message and stores
                                      ' nothing.
                                      Type(c.TextBox1, "735103")
                                      c.Button1.PerformClick()
                                  End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Button8.PerformClick()),
             Shown(Of codigo_act)(Sub(c)
                                      windows.Add(c)
                                      ' Setting the private field tiempo to 2 makes the countdown
                                      ' run out within the following wait, which closes the
                                      ' window.
                                      c.GetType().GetField("tiempo", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(c, 2)
                                      Wait(2500)
                                  End Sub),
             Shown(Of Form_PRINCIPAL)(Sub(p) p.Close()))
        Assert.Equal({"Codigo ingresado, vuelva a iniciar el sistema."}, Boxes)
        Assert.Equal({"735102", "9921"}, {settings.uno1, settings.uno2})
        ' Each of the three code windows, closed by the right code, by the wrong code and by the
        ' end of the count, is disposed.
        Assert.All(windows, Sub(c) Assert.True(c.IsDisposed))
    End Sub
End Class
