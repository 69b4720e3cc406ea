' Handles mouse presses on six product buttons. Each button is tied by a fixed index to the same
' row of several parallel list boxes, which hold quantity, a per-piece value, stock, line total
' and a formatted line. A right press lowers the row's quantity by one, down to zero. A left press
' raises it by one, up to 50. Either change recomputes the row total, calls suma_todo, and
' rebuilds the ListBox1 line through ordena, whose result is read back from the shared
' cadena_final. A flag read on every press from cell T1, row 14 of Form_PRINCIPAL.DataGridView2
' decides whether left presses are also limited by stock.
Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    Private Sub Button2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button2.MouseDown
        ' Index of this button's row in every parallel list box; Button2 always works on row 2.
        Dim VALOR As Integer = 2
        ' Read fresh on each press, so a change to that grid cell takes effect on the next click.
        ' True enables the stock test below; False lets left presses add up to the 50 cap
        ' regardless of stock.
        Dim EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        'validar que no venda mas de 50
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Val turns the stored item into a number; this test keeps the quantity from dropping
            ' below zero, so a right press at 0 changes nothing.
            If Val(ListBox_PZ.Items(VALOR)) >= 1 Then
                ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) - 1
                ' Row total is per-piece value times the new quantity: with ListBox3 at 12.5 and
                ' quantity going from 3 to 2, the total becomes 25.
                ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                ' Called only after this row's total has been written, so whatever it reads from
                ' the row already holds the new value.
                suma_todo()
                ' ordena receives the quantity, the ListBox2 value, the per-piece value and the
                ' total, each followed by a number, and leaves its result in cadena_final; the
                ' next line reads that field, so these two lines must keep this order.
                ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                ListBox1.Items(VALOR) = cadena_final
            End If
        End If


        ' The right-press decrement above has already run, so on a right press the stock test here
        ' sees the lowered quantity.
        If EXISTENCIA = True Then

            ' This compares the raw items without Val, before the mouse button is tested. Only a
            ' left click shows the message below when stock is not greater than the
            ' quantity. Stock must be strictly greater: with stock 5, quantity 4 can rise to 5,
            ' and then the next click is refused.
            If ListBox_EXISTENCIA.Items(VALOR) > ListBox_PZ.Items(VALOR) Then

                ' Only a left press adds; a right press that passes the stock test still reaches
                ' filtrado01 below.
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' Accepting 49 and then adding one caps the quantity at 50: 49 becomes 50, and
                    ' at 50 a left press changes nothing.
                    If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                        ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                        ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                        suma_todo()
                        ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                        ListBox1.Items(VALOR) = cadena_final

                    End If
                End If
                ' Runs for any button once the stock test passes, even when the quantity did not
                ' change.
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' Only a left press that fails the stock test gets here; the quantity stays as it
                ' was and filtrado01 is skipped for this press.
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If


        End If


        ' Without the stock flag, left presses are bounded only by the 50 cap and no message is
        ' ever shown.
        If EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                    ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                    ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                    suma_todo()
                    ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                    ListBox1.Items(VALOR) = cadena_final
                End If
            End If
            ' In this mode filtrado01 runs after every press, right and middle presses included.
            filtrado01()
        End If
        ' Focus goes back to the search box after every press, whichever branch ran.
        TextBox_BUSCAR.Focus()
    End Sub

    Private Sub Button3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button3.MouseDown
        ' Row 3 of each list box; apart from this index the handler follows the same steps as
        ' Button2_MouseDown.
        Dim VALOR As Integer = 3
        Dim EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        'validar que no venda mas de 50
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items(VALOR)) >= 1 Then
                ' Right press at quantity 1 gives 0, and the total line below then becomes 0 as
                ' well.
                ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) - 1
                ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                suma_todo()
                ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                ListBox1.Items(VALOR) = cadena_final
            End If
        End If


        If EXISTENCIA = True Then

            ' With the flag on, a right press that brings quantity below stock passes this test
            ' and triggers filtrado01 below.
            If ListBox_EXISTENCIA.Items(VALOR) > ListBox_PZ.Items(VALOR) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                        ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                        ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                        suma_todo()
                        ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                        ListBox1.Items(VALOR) = cadena_final

                    End If
                End If
                ' Reached for any button that passes the stock test, so the list is refiltered
                ' even when nothing was added.
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If


        End If


        If EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                    ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                    ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                    suma_todo()
                    ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                    ListBox1.Items(VALOR) = cadena_final
                End If
            End If
            ' Runs whether or not the quantity changed, since it sits outside the left-press
            ' check.
            filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    Private Sub Button4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button4.MouseDown
        ' Row 4 of each list box is read and written here.
        Dim VALOR As Integer = 4
        Dim EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        'validar que no venda mas de 50
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items(VALOR)) >= 1 Then
                ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) - 1
                ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                suma_todo()
                ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                ListBox1.Items(VALOR) = cadena_final
            End If
        End If


        If EXISTENCIA = True Then

            ' A middle press with enough stock changes no quantity but still passes this test and
            ' runs filtrado01.
            If ListBox_EXISTENCIA.Items(VALOR) > ListBox_PZ.Items(VALOR) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                        ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                        ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                        suma_todo()
                        ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                        ListBox1.Items(VALOR) = cadena_final

                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' A right press that fails the stock test skips both this message and filtrado01.
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If


        End If


        If EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                    ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                    ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                    suma_todo()
                    ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                    ListBox1.Items(VALOR) = cadena_final
                End If
            End If
            filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    Private Sub Button5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button5.MouseDown
        ' Row 5 of each list box; the flag below is read again rather than shared with the other
        ' handlers.
        Dim VALOR As Integer = 5
        Dim EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        'validar que no venda mas de 50
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items(VALOR)) >= 1 Then
                ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) - 1
                ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                suma_todo()
                ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                ListBox1.Items(VALOR) = cadena_final
            End If
        End If


        If EXISTENCIA = True Then

            ' Stock must be strictly above quantity: with stock 5 and quantity 5, a left press is
            ' refused and the message below appears.
            If ListBox_EXISTENCIA.Items(VALOR) > ListBox_PZ.Items(VALOR) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                        ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                        ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                        suma_todo()
                        ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                        ListBox1.Items(VALOR) = cadena_final

                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' The message does not change the quantity, so the row keeps its current total and
                ' ListBox1 line.
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If


        End If


        If EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                    ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                    ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                    suma_todo()
                    ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                    ListBox1.Items(VALOR) = cadena_final
                End If
            End If
            filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub
    Private Sub Button6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button6.MouseDown
        ' Row 6 of each list box is the one this handler updates.
        Dim VALOR As Integer = 6
        Dim EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        'validar que no venda mas de 50
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items(VALOR)) >= 1 Then
                ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) - 1
                ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                suma_todo()
                ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                ListBox1.Items(VALOR) = cadena_final
            End If
        End If


        If EXISTENCIA = True Then

            ' With stock 3 and quantity 2, a left press passes, the quantity becomes 3 and the
            ' next left press is refused.
            If ListBox_EXISTENCIA.Items(VALOR) > ListBox_PZ.Items(VALOR) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                        ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                        ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                        suma_todo()
                        ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                        ListBox1.Items(VALOR) = cadena_final

                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If


        End If


        ' This block and the stock block above are exclusive, because the flag is read once at the
        ' top of the handler.
        If EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                    ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                    ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                    suma_todo()
                    ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                    ListBox1.Items(VALOR) = cadena_final
                End If
            End If
            filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    Private Sub Button7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button7.MouseDown
        ' Row 7 of each list box; this is the last of the six handlers in this class.
        Dim VALOR As Integer = 7
        Dim EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        'validar que no venda mas de 50
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items(VALOR)) >= 1 Then
                ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) - 1
                ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                suma_todo()
                ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                ListBox1.Items(VALOR) = cadena_final
            End If
        End If


        If EXISTENCIA = True Then

            If ListBox_EXISTENCIA.Items(VALOR) > ListBox_PZ.Items(VALOR) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                        ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                        ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                        suma_todo()
                        ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                        ListBox1.Items(VALOR) = cadena_final

                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If


        End If


        ' Flag off: only the 49 limit guards the increment, so quantity can reach 50 even beyond
        ' the row's stock.
        If EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(VALOR)) <= 49 Then
                    ListBox_PZ.Items(VALOR) = Val(ListBox_PZ.Items(VALOR)) + 1
                    ListBox_TOTAL.Items(VALOR) = Val(ListBox3.Items(VALOR)) * Val(ListBox_PZ.Items(VALOR))
                    suma_todo()
                    ordena(ListBox_PZ.Items(VALOR), 2, ListBox2.Items(VALOR), 12, ListBox3.Items(VALOR), 4, ListBox_TOTAL.Items(VALOR), 4)
                    ListBox1.Items(VALOR) = cadena_final
                End If
            End If
            filtrado01()
        End If

        ' As in the other handlers, focus returns to TextBox_BUSCAR last, after any message box
        ' has been closed.
        TextBox_BUSCAR.Focus()

    End Sub
End Class
