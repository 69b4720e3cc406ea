' Each of six buttons changes the quantity on one row of a set of parallel list boxes. The button
' number is the row index shared by ListBox_PZ, ListBox3, ListBox_TOTAL, ListBox2, ListBox1 and
' ListBox_EXISTENCIA. A right click lowers the quantity and a left click raises it. Every change
' rewrites the row total as ListBox3 times ListBox_PZ, calls suma_todo, passes the row to ordena
' and copies cadena_final into ListBox1. A flag read from Form_PRINCIPAL decides whether a left
' click is first checked against ListBox_EXISTENCIA, and each handler ends by returning focus to
' TextBox_BUSCAR.
Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' MouseDown is handled rather than Click, so e.Button can tell the right button from the left.
    ''' A right click runs the decrement block first and then still falls into the flag blocks
    ''' below, which see the quantity already lowered.
    ''' </summary>
    Private Sub Button20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button20.MouseDown
        ' H is both the button number and the row index. Every list box used here needs at least
        ' 21 items, or the Items indexer throws.
        Dim H As Integer = 20

        ' The flag is read on each press from row 14 of column "T1" in
        ' Form_PRINCIPAL.DataGridView2 and converted implicitly to Boolean, so editing that cell
        ' changes how the next click behaves.
        Dim inventariable As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        ' The >= 1 guard keeps the quantity from going below zero. Val returns 0 for an empty
        ' item, so a right click on an empty row does nothing.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso Val(ListBox_PZ.Items(H)) >= 1 Then
            ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) - 1
            ' Example: ListBox3 holds 12.5 and the quantity drops from 3 to 2, so the total
            ' becomes 25.
            ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
            ' suma_todo is called after the row total is rewritten and before ordena, so it runs
            ' with this row's new value already in ListBox_TOTAL.
            suma_todo()
            ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
            ' ListBox1 takes cadena_final as it stands after the ordena call, so the row text
            ' depends on that call having run first.
            ListBox1.Items(H) = cadena_final

        End If
        If inventariable = True Then
            ' A left click may add a unit only while stock is strictly greater than the quantity.
            ' With 5 in stock and 4 chosen, the click gives 5; the next click fails the test and
            ' shows the message.
            If ListBox_EXISTENCIA.Items(H) > ListBox_PZ.Items(H) Then

                ' The <= 49 check caps each row at 50. At 50 a left click changes nothing, but
                ' filtrado01 below still runs.
                If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                    ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                    ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                    suma_todo()
                    ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                    ListBox1.Items(H) = cadena_final
                End If
                ' In the flagged branch, filtrado01 runs whenever stock exceeds the quantity, for
                ' any mouse button. It does not run when the stock message is shown.
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' Only a left click reports missing stock. A right click that lands here after
                ' lowering the quantity shows nothing and skips filtrado01.
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If
        ' Unflagged items skip the stock check altogether, so only the cap of 50 limits them.
        If inventariable = False Then
            If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                suma_todo()
                ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                ListBox1.Items(H) = cadena_final
            End If
            ' Here filtrado01 runs on every press, including a middle click that leaves the
            ' quantity unchanged.
            filtrado01()
        End If

        ' Focus returns to TextBox_BUSCAR whatever button was pressed and whether or not the
        ' quantity changed.
        TextBox_BUSCAR.Focus()
    End Sub
    ''' <summary>
    ''' Same steps as the row 20 handler, applied to index 21 of each list box.
    ''' </summary>
    Private Sub Button21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button21.MouseDown
        Dim H As Integer = 21

        Dim inventariable As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        ' Lowering is never checked against stock; the stock limit applies only to raising the
        ' quantity.
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso Val(ListBox_PZ.Items(H)) >= 1 Then
            ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) - 1
            ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
            suma_todo()
            ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
            ListBox1.Items(H) = cadena_final
        End If
        If inventariable = True Then
            ' When the quantity equals the stock, this test is false, so a left click is refused.
            ' For example, with stock 3 and quantity 3 the message appears.
            If ListBox_EXISTENCIA.Items(H) > ListBox_PZ.Items(H) Then

                If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                    ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                    ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                    suma_todo()
                    ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                    ListBox1.Items(H) = cadena_final
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If
        If inventariable = False Then
            ' Example: a quantity of 49 becomes 50, and with ListBox3 at 10 the total becomes 500.
            ' Further left clicks leave it there.
            If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                suma_todo()
                ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                ListBox1.Items(H) = cadena_final
            End If
            filtrado01()
        End If

        ' Returning focus lets typing continue in the search box straight after a click.
        TextBox_BUSCAR.Focus()

    End Sub
    ''' <summary>
    ''' Row 22 counterpart. Because the flag is re-read on each press, the same button switches
    ''' between checked and unchecked behavior as soon as the grid cell changes.
    ''' </summary>
    Private Sub Button22_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button22.MouseDown
        Dim H As Integer = 22

        Dim inventariable As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso Val(ListBox_PZ.Items(H)) >= 1 Then
            ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) - 1
            ' Example: a quantity of 1 drops to 0, giving a total of 0. The row keeps its place in
            ' every list rather than being removed.
            ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
            suma_todo()
            ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
            ListBox1.Items(H) = cadena_final
        End If
        If inventariable = True Then
            ' This test uses the current quantity, so after a right click it compares stock with
            ' the lowered value.
            If ListBox_EXISTENCIA.Items(H) > ListBox_PZ.Items(H) Then

                If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                    ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                    ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                    suma_todo()
                    ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                    ListBox1.Items(H) = cadena_final
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If
        If inventariable = False Then
            If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                suma_todo()
                ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                ListBox1.Items(H) = cadena_final
            End If

            filtrado01()
        End If

        TextBox_BUSCAR.Focus()
    End Sub
    ''' <summary>
    ''' Row 23 counterpart, using index 23 throughout.
    ''' </summary>
    Private Sub Button23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button23.MouseDown
        Dim H As Integer = 23

        Dim inventariable As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso Val(ListBox_PZ.Items(H)) >= 1 Then
            ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) - 1
            ' The total is always recomputed from both lists rather than adjusted by one unit
            ' price, so a changed ListBox3 value is picked up here.
            ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
            suma_todo()
            ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
            ListBox1.Items(H) = cadena_final
        End If
        If inventariable = True Then
            If ListBox_EXISTENCIA.Items(H) > ListBox_PZ.Items(H) Then

                If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                    ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                    ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                    suma_todo()
                    ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                    ListBox1.Items(H) = cadena_final
                End If
                ' Reached only when stock exceeds the quantity, whether or not the increment
                ' itself happened.
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If
        If inventariable = False Then
            If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                suma_todo()
                ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                ListBox1.Items(H) = cadena_final
            End If
            filtrado01()
        End If

        TextBox_BUSCAR.Focus()
    End Sub
    ''' <summary>
    ''' Row 24 counterpart, using index 24 throughout.
    ''' </summary>
    Private Sub Button24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button24.MouseDown
        Dim H As Integer = 24

        Dim inventariable As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso Val(ListBox_PZ.Items(H)) >= 1 Then
            ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) - 1
            ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
            suma_todo()
            ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
            ListBox1.Items(H) = cadena_final
        End If
        If inventariable = True Then
            ' With stock 0 this test fails for any quantity of zero or more, so a flagged item
            ' without stock can never be raised.
            If ListBox_EXISTENCIA.Items(H) > ListBox_PZ.Items(H) Then

                If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                    ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                    ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                    suma_todo()
                    ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                    ListBox1.Items(H) = cadena_final
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If
        If inventariable = False Then
            ' With the flag off, no stock check applies, so a left click can raise the quantity
            ' beyond the stock shown.
            If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                suma_todo()
                ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                ListBox1.Items(H) = cadena_final
            End If
            filtrado01()
        End If

        TextBox_BUSCAR.Focus()
    End Sub
    ''' <summary>
    ''' Row 25 counterpart and the highest index here, so each list box needs at least 26 items.
    ''' </summary>
    Private Sub Button25_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button25.MouseDown
        Dim H As Integer = 25

        Dim inventariable As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso Val(ListBox_PZ.Items(H)) >= 1 Then
            ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) - 1
            ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
            suma_todo()
            ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
            ListBox1.Items(H) = cadena_final
        End If
        If inventariable = True Then
            ' A right click that brings the quantity below the stock also triggers filtrado01
            ' through this branch.
            If ListBox_EXISTENCIA.Items(H) > ListBox_PZ.Items(H) Then

                If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                    ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                    ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                    suma_todo()
                    ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                    ListBox1.Items(H) = cadena_final
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If
        If inventariable = False Then
            If e.Button = Windows.Forms.MouseButtons.Left AndAlso Val(ListBox_PZ.Items(H)) <= 49 Then
                ListBox_PZ.Items(H) = Val(ListBox_PZ.Items(H)) + 1
                ListBox_TOTAL.Items(H) = Val(ListBox3.Items(H)) * Val(ListBox_PZ.Items(H))
                suma_todo()
                ordena(ListBox_PZ.Items(H), 2, ListBox2.Items(H), 12, ListBox3.Items(H), 4, ListBox_TOTAL.Items(H), 4)
                ListBox1.Items(H) = cadena_final
            End If
            ' filtrado01 runs once per press in this branch, after any change to the row has been
            ' written.
            filtrado01()
        End If

        ' Focus is set last, after filtrado01, so the search box keeps it whatever the earlier
        ' steps did.
        TextBox_BUSCAR.Focus()
    End Sub
End Class
