' Lets an operator build a sale by clicking product buttons and renders the result as a 30-column
' text ticket in ListBox4. actualiza_precios fills ListBox2 and ListBox3 from the main form's grid
' and labels the product buttons. A mouse-down on a product button changes that slot's quantity in
' ListBox_PZ and its line total in ListBox_TOTAL, then calls suma_todo and ordena to refresh the
' slot's row in ListBox1. filtrado01 then rebuilds the ticket from those rows. Product n lives at
' index n of every one of these lists, and indexes 1 to 500 are written, so each list must already
' hold at least 501 items.
Imports MonthCalendar
Imports System.Data.OleDb
Imports System.Data.Odbc

Imports System.Net.Mail


Imports AForge.Video
Imports AForge.Video.DirectShow
Imports AForge
Imports System
Imports System.Windows.Forms

Imports System.Drawing.Imaging
Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid row cuenta-1 goes to list slot cuenta, so grid row 0 lands in slot 1 and index 0 of
    ''' both lists is left untouched; the grid needs at least 500 rows, and each cell read here must
    ''' hold a value for ToString to work.
    ''' </summary>
    Private Sub actualiza_precios()
        Dim cuenta As Integer
        For cuenta = 1 To 500
            ListBox2.Items(cuenta) = Form_PRINCIPAL.DataGridView2.Item(7, cuenta - 1).Value.ToString
        Next
        ' ListBox3 holds the slot prices that the click handlers multiply by quantity and that the
        ' visibility checks below test.
        For cuenta = 1 To 500
            ListBox3.Items(cuenta) = Form_PRINCIPAL.DataGridView2.Item(9, cuenta - 1).Value.ToString
        Next
        ' Button n takes the text in grid column 8 of row n-1 and is shown only if that text is
        ' non-empty and the price in ListBox3 slot n is above zero; for example, a text of "X"
        ' with price "0" leaves Button1 as it was. This method only ever sets Visible to True, so
        ' it never hides a button that is already showing.
        Button1.Text = Form_PRINCIPAL.DataGridView2.Item(8, 0).Value.ToString
        If Button1.Text <> "" And Val(ListBox3.Items(1)) > 0 Then
            Button1.Visible = True
        End If
        Button2.Text = Form_PRINCIPAL.DataGridView2.Item(8, 1).Value.ToString
        If Button2.Text <> "" And Val(ListBox3.Items(2)) > 0 Then
            Button2.Visible = True
        End If
        Button3.Text = Form_PRINCIPAL.DataGridView2.Item(8, 2).Value.ToString
        If Button3.Text <> "" And Val(ListBox3.Items(3)) > 0 Then
            Button3.Visible = True

        End If
        Button4.Text = Form_PRINCIPAL.DataGridView2.Item(8, 3).Value.ToString
        If Button4.Text <> "" And Val(ListBox3.Items(4)) > 0 Then
            Button4.Visible = True
        End If
        Button5.Text = Form_PRINCIPAL.DataGridView2.Item(8, 4).Value.ToString
        If Button5.Text <> "" And Val(ListBox3.Items(5)) > 0 Then
            Button5.Visible = True
        End If
        Button6.Text = Form_PRINCIPAL.DataGridView2.Item(8, 5).Value.ToString
        If Button6.Text <> "" And Val(ListBox3.Items(6)) > 0 Then
            Button6.Visible = True
        End If
        Button7.Text = Form_PRINCIPAL.DataGridView2.Item(8, 6).Value.ToString
        If Button7.Text <> "" And Val(ListBox3.Items(7)) > 0 Then
            Button7.Visible = True
        End If
        Button8.Text = Form_PRINCIPAL.DataGridView2.Item(8, 7).Value.ToString
        If Button8.Text <> "" And Val(ListBox3.Items(8)) > 0 Then
            Button8.Visible = True
        End If
        Button9.Text = Form_PRINCIPAL.DataGridView2.Item(8, 8).Value.ToString
        If Button9.Text <> "" And Val(ListBox3.Items(9)) > 0 Then
            Button9.Visible = True
        End If
        Button10.Text = Form_PRINCIPAL.DataGridView2.Item(8, 9).Value.ToString
        If Button10.Text <> "" And Val(ListBox3.Items(10)) > 0 Then
            Button10.Visible = True
        End If
        Button11.Text = Form_PRINCIPAL.DataGridView2.Item(8, 10).Value.ToString
        If Button11.Text <> "" And Val(ListBox3.Items(11)) > 0 Then
            Button11.Visible = True
        End If
        Button12.Text = Form_PRINCIPAL.DataGridView2.Item(8, 11).Value.ToString
        If Button12.Text <> "" And Val(ListBox3.Items(12)) > 0 Then
            Button12.Visible = True
        End If
        Button13.Text = Form_PRINCIPAL.DataGridView2.Item(8, 12).Value.ToString
        If Button13.Text <> "" And Val(ListBox3.Items(13)) > 0 Then
            Button13.Visible = True
        End If
        Button14.Text = Form_PRINCIPAL.DataGridView2.Item(8, 13).Value.ToString
        If Button14.Text <> "" And Val(ListBox3.Items(14)) > 0 Then
            Button14.Visible = True
        End If
        Button15.Text = Form_PRINCIPAL.DataGridView2.Item(8, 14).Value.ToString
        If Button15.Text <> "" And Val(ListBox3.Items(15)) > 0 Then
            Button15.Visible = True
        End If
        Button16.Text = Form_PRINCIPAL.DataGridView2.Item(8, 15).Value.ToString
        If Button16.Text <> "" And Val(ListBox3.Items(16)) > 0 Then
            Button16.Visible = True
        End If
        Button17.Text = Form_PRINCIPAL.DataGridView2.Item(8, 16).Value.ToString
        If Button17.Text <> "" And Val(ListBox3.Items(17)) > 0 Then
            Button17.Visible = True
        End If
        Button18.Text = Form_PRINCIPAL.DataGridView2.Item(8, 17).Value.ToString
        If Button18.Text <> "" And Val(ListBox3.Items(18)) > 0 Then
            Button18.Visible = True
        End If
        Button19.Text = Form_PRINCIPAL.DataGridView2.Item(8, 18).Value.ToString
        If Button19.Text <> "" And Val(ListBox3.Items(19)) > 0 Then
            Button19.Visible = True
        End If
        Button20.Text = Form_PRINCIPAL.DataGridView2.Item(8, 19).Value.ToString
        If Button20.Text <> "" And Val(ListBox3.Items(20)) > 0 Then
            Button20.Visible = True
        End If
        Button21.Text = Form_PRINCIPAL.DataGridView2.Item(8, 20).Value.ToString
        If Button21.Text <> "" And Val(ListBox3.Items(21)) > 0 Then
            Button21.Visible = True
        End If
        Button22.Text = Form_PRINCIPAL.DataGridView2.Item(8, 21).Value.ToString
        If Button22.Text <> "" And Val(ListBox3.Items(22)) > 0 Then
            Button22.Visible = True
        End If
        Button23.Text = Form_PRINCIPAL.DataGridView2.Item(8, 22).Value.ToString
        If Button23.Text <> "" And Val(ListBox3.Items(23)) > 0 Then
            Button23.Visible = True
        End If
        Button24.Text = Form_PRINCIPAL.DataGridView2.Item(8, 23).Value.ToString
        If Button24.Text <> "" And Val(ListBox3.Items(24)) > 0 Then
            Button24.Visible = True
        End If
        Button25.Text = Form_PRINCIPAL.DataGridView2.Item(8, 24).Value.ToString
        If Button25.Text <> "" And Val(ListBox3.Items(25)) > 0 Then
            Button25.Visible = True
        End If
        Button26.Text = Form_PRINCIPAL.DataGridView2.Item(8, 25).Value.ToString
        If Button26.Text <> "" And Val(ListBox3.Items(26)) > 0 Then
            Button26.Visible = True
        End If
        Button27.Text = Form_PRINCIPAL.DataGridView2.Item(8, 26).Value.ToString
        If Button27.Text <> "" And Val(ListBox3.Items(27)) > 0 Then
            Button27.Visible = True
        End If
        Button28.Text = Form_PRINCIPAL.DataGridView2.Item(8, 27).Value.ToString
        If Button28.Text <> "" And Val(ListBox3.Items(28)) > 0 Then
            Button28.Visible = True
        End If
        Button29.Text = Form_PRINCIPAL.DataGridView2.Item(8, 28).Value.ToString
        If Button29.Text <> "" And Val(ListBox3.Items(29)) > 0 Then
            Button29.Visible = True
        End If
        Button30.Text = Form_PRINCIPAL.DataGridView2.Item(8, 29).Value.ToString
        If Button30.Text <> "" And Val(ListBox3.Items(30)) > 0 Then
            Button30.Visible = True
        End If

    End Sub
    Private Sub filtrado01()
        Dim sumaCANTIDAD01, Total01, ticketmasuno As Integer
        If num_ticketX = "" Then
            Try

                conexionMM.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBVE.mdb;Jet OLEDB:Database Password='<DB_PASSWORD>'"


            Catch ExceptionA As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "ERROR EN CONEXION")
            End Try
            conexionMM.Open()

            Try
                Dim consultaTicket As String = "SELECT Max(TICKET) As ValorMaximo FROM VENTAS"
                Dim AdapTicket As OleDbCommand = New OleDbCommand(consultaTicket, conexionMM)
                Dim dsTicket As OleDbDataAdapter = New OleDbDataAdapter(AdapTicket)
                ' The "0" prefix keeps the text numeric for the Integer conversion; e.g. a maximum
                ' TICKET of 57 gives "057", which becomes 57, and the next ticket is 58.
                ticketmasuno = "0" & AdapTicket.ExecuteScalar
                num_ticketX = ticketmasuno + 1
                num_ticketDB = ticketmasuno + 1


            Catch ExceptionA As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, )
            End Try

            conexionMM.Close()

        End If

        sumaCANTIDAD01 = 0
        Total01 = 0
        Dim xx As Integer
        ' Totals quantity and money across all 500 slots; Val turns any non-numeric entry into 0,
        ' so such slots add nothing.
        For xx = 1 To 500
            sumaCANTIDAD01 = sumaCANTIDAD01 + Val(ListBox_PZ.Items(xx))
            Total01 = Total01 + Val(ListBox_TOTAL.Items(xx))
        Next

        ' The discount checkbox is offered only for exactly one piece worth at least 50; e.g. one
        ' item at 60 shows it, while two items reset the discount to 0 and hide both controls.
        ' NumericUpDown3 is not made visible here.
        If sumaCANTIDAD01 = 1 And Total01 >= 50 Then
            CheckBox1.Visible = True
        Else
            NumericUpDown3.Value = 0
            CheckBox1.Visible = False
            CheckBox1.Checked = False
            CheckBox1.Visible = False
            NumericUpDown3.Visible = False
        End If

        ' Also clears the discount when the cart is empty or the discount exceeds the total, e.g.
        ' a total of 40 with a discount of 50.
        If sumaCANTIDAD01 = 0 Or NumericUpDown3.Value > Total01 Then
            NumericUpDown3.Value = 0
            CheckBox1.Checked = False
            CheckBox1.Visible = False
            NumericUpDown3.Visible = False
        End If

        ' Each centrar call takes text, an alignment letter and the width 30, and leaves its
        ' result in cadena_final; the next line copies that into ListBox4. Rows 0 to 8 form the
        ' fixed header.
        listado1 = 0
        centrar("  ", "I", 30)
        ListBox4.Items(0) = cadena_final
        centrar("  ", "I", 30)
        ListBox4.Items(1) = cadena_final
        centrar("  ", "I", 30)
        ListBox4.Items(2) = cadena_final
        centrar("----------------------------------------------", "C", 30)
        ListBox4.Items(3) = cadena_final
        centrar(Form_PRINCIPAL.Label12.Text, "C", 30)
        ListBox4.Items(4) = cadena_final
        centrar("----------------------------------------------", "C", 30)
        ListBox4.Items(5) = cadena_final 'raya
        num_ticketX = "Ticket:  " & num_ticketDB & " " 'Ticket
        centrar(num_ticketX, "D", 30)
        ListBox4.Items(6) = cadena_final
        fecha_hoy = Now().Date
        hora_hoy = Now.Hour
        minuto_hoy = Now.Minute
        ' Pads only the minutes, so 9:05 becomes "9:05"; these time fields are written here for
        ' other code, while the printed date line uses Now directly.
        If minuto_hoy <= 9 Then
            hora = hora_hoy & ":0" & minuto_hoy
        Else
            hora = hora_hoy & ":" & minuto_hoy
        End If
        hora11 = TimeOfDay
        centrar(Now, "C", 30)
        ListBox4.Items(7) = cadena_final 'Fecha
        centrar("CA DESCRIPCION   UNIT  SUBT", "I", 30)
        ListBox4.Items(8) = cadena_final 'Encabezados
        listado1 = 8
        ' Item rows start at index 9, one for each slot with a positive quantity, copied from the
        ' row ListBox1 already formatted; three products fill rows 9 to 11.
        For i As Integer = 1 To 500
            If Val(ListBox_PZ.Items(i)) > 0 Then
                listado1 = listado1 + 1
                ListBox4.Items(listado1) = ListBox1.Items(i) 'Datos
            End If
        Next
        ' se agrega el TOTAL
        listado1 = listado1 + 1
        centrar("  ", "I", 30)
        ListBox4.Items(listado1) = cadena_final
        listado1 = listado1 + 1
        ' The stored row is whatever cadena_final holds after total is called with the same
        ' amount.
        centrar("TOTAL: $" & tt_TODOx.Text, "D", 30)
        total(" ", 2, " ", 12, "TOTAL", 4, tt_TODOx.Text, 4)
        ListBox4.Items(listado1) = cadena_final
        ' Amounts above 99 get one less leading space so the digits line up, e.g. 50 gets two
        ' spaces and 150 gets one; without a discount a single blank row is written instead.
        If NumericUpDown3.Value > 0 Then
            listado1 = listado1 + 1
            ListBox4.Items(listado1) = "  "
            listado1 = listado1 + 1
            If NumericUpDown3.Value > 99 Then
                centrar("     Dcto. Aplicado: -$ " & NumericUpDown3.Value & "", "I", 30)
            Else
                centrar("     Dcto. Aplicado: -$  " & NumericUpDown3.Value & "", "I", 30)
            End If
            ListBox4.Items(listado1) = cadena_final
        Else
            listado1 = listado1 + 1
            ListBox4.Items(listado1) = "  "
        End If
        ' Row counts for sizing ListBox4: with n item rows and no discount, the last index written
        ' is 17+n, and with a discount it is 18+n. For three items and no discount, ListBox4 needs
        ' at least 21 items, because assigning past the end throws.
        listado1 = listado1 + 1
        Dim RFC As String
        If TextBox8.Text <> "" Then
            ' Only the first two characters are printed; a one-character name prints whole.
            RFC = Mid(TextBox8.Text, 1, 2)
        Else
            RFC = ""
        End If
        centrar(RFC, "I", 30)
        ListBox4.Items(listado1) = cadena_final

        ' se agrega el Gracias
        listado1 = listado1 + 1
        centrar("----------------------------------------------", "C", 30)
        ListBox4.Items(listado1) = cadena_final
        listado1 = listado1 + 1
        centrar("Gracias por su Preferencia", "C", 30)
        ListBox4.Items(listado1) = cadena_final
        ' Here centrar runs before the index is advanced, unlike the rows above; the result is the
        ' same because cadena_final is only read at the assignment.
        centrar("----------------------------------------------", "C", 30)
        listado1 = listado1 + 1
        ListBox4.Items(listado1) = cadena_final
        centrar("Copia Cliente", "C", 30)
        listado1 = listado1 + 1
        ListBox4.Items(listado1) = cadena_final
        listado1 = listado1 + 1
        ListBox4.Items(listado1) = "  "


    End Sub
    ''' <summary>
    ''' Handles product slot 1. A right click removes one piece if the quantity is at least 1, and a
    ''' left click adds one up to a maximum of 50. For example, a price of 25 and a quantity of 2
    ''' become 3 pieces and a line total of 75.
    ''' </summary>
    Private Sub Button1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseDown

        Dim x1 As Integer
        Dim Dato10 As Boolean

        ' The boolean in grid column "T1", row 14, decides whether a left click is first checked
        ' against the stock in ListBox_EXISTENCIA.
        Dato10 = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        x1 = 1
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The right-click decrement runs before the stock branches, so those branches see the
            ' reduced quantity.
            If Val(ListBox_PZ.Items(x1)) >= 1 Then
                ListBox_PZ.Items(x1) = Val(ListBox_PZ.Items(x1)) - 1
                ListBox_TOTAL.Items(x1) = Val(ListBox3.Items(x1)) * Val(ListBox_PZ.Items(x1))
                suma_todo()
                ordena(ListBox_PZ.Items(x1), 2, ListBox2.Items(x1), 12, ListBox3.Items(x1), 4, ListBox_TOTAL.Items(x1), 4)
                ListBox1.Items(x1) = cadena_final
            End If
        End If

        If Dato10 = True Then
            ' With stock checking on, adding is allowed only while the stock entry compares
            ' greater than the current quantity; otherwise a left click shows a message instead.
            ' The ticket is rebuilt only on the path where stock is greater.
            If ListBox_EXISTENCIA.Items(x1) > ListBox_PZ.Items(x1) Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(x1)) <= 49 Then
                        ListBox_PZ.Items(x1) = Val(ListBox_PZ.Items(x1)) + 1
                        ListBox_TOTAL.Items(x1) = Val(ListBox3.Items(x1)) * Val(ListBox_PZ.Items(x1))
                        suma_todo()
                        ordena(ListBox_PZ.Items(x1), 2, ListBox2.Items(x1), 12, ListBox3.Items(x1), 4, ListBox_TOTAL.Items(x1), 4)
                        ListBox1.Items(x1) = cadena_final
                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If

        ' Without stock checking, the ticket is rebuilt on every click, including the right-click
        ' decrement above.
        If Dato10 = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(x1)) <= 49 Then
                    ListBox_PZ.Items(x1) = Val(ListBox_PZ.Items(x1)) + 1
                    ListBox_TOTAL.Items(x1) = Val(ListBox3.Items(x1)) * Val(ListBox_PZ.Items(x1))
                    suma_todo()
                    ordena(ListBox_PZ.Items(x1), 2, ListBox2.Items(x1), 12, ListBox3.Items(x1), 4, ListBox_TOTAL.Items(x1), 4)
                    ListBox1.Items(x1) = cadena_final
                End If
            End If
            filtrado01()
        End If

        ' Returns focus to the search box so that typing can continue after a click.
        TextBox_BUSCAR.Focus()

    End Sub
    ''' <summary>
    ''' Buttons 46, 48, 49, 44, 47 and 45 set Label3 to "1" through "6" in that order before opening
    ''' the login form modally; each handler waits until the login form closes.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click
        Form_LOGIN.Label3.Text = "1"
        Form_LOGIN.ShowDialog()
        TextBox_BUSCAR.Focus()
    End Sub
    Private Sub Button48_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button48.Click
        Form_LOGIN.Label3.Text = "2"
        Form_LOGIN.ShowDialog()
        TextBox_BUSCAR.Focus()
    End Sub
    Private Sub Button49_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button49.Click
        Form_LOGIN.Label3.Text = "3"
        Form_LOGIN.ShowDialog()
        TextBox_BUSCAR.Focus()
    End Sub
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Form_LOGIN.Label3.Text = "4"
        Form_LOGIN.ShowDialog()
        TextBox_BUSCAR.Focus()
    End Sub
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        Form_LOGIN.Label3.Text = "5"
        Form_LOGIN.ShowDialog()
        TextBox_BUSCAR.Focus()
    End Sub
    ''' <summary>
    ''' Same pattern with code "6"; focus returns to the search box once the login dialog is closed.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        Form_LOGIN.Label3.Text = "6"
        Form_LOGIN.ShowDialog()
        TextBox_BUSCAR.Focus()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

    End Sub
End Class
