' Mouse-down handlers for product buttons 26 to 30 change the piece count of the list row whose
' index matches the button number. A right press removes one piece, never going below zero, and a
' left press adds one, up to 50. After each change the handler sets the row total to unit price
' times pieces and calls suma_todo. It then calls ordena with the row's pieces, ListBox2 text,
' price and total, and copies the shared cadena_final into the matching ListBox1 row, so ordena
' must run before that copy. ListBox_PZ, ListBox2, ListBox3, ListBox_TOTAL, ListBox_EXISTENCIA and
' ListBox1 are parallel lists indexed by the same N, and whether adds are limited by stock is read
' on every press from a flag cell in Form_PRINCIPAL.DataGridView2.
Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs on MouseDown for any mouse button, not only on clicks. A middle press changes no
    ''' count, but with the stock flag off it still reaches filtrado01.
    ''' </summary>
    Private Sub Button26_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button26.MouseDown

        ' N is the row index in every parallel list and equals the button number, so each list
        ' needs at least 31 items or the Item calls throw.
        Dim N As Integer = 26

        ' The flag is read from column "T1", row 14 of the principal grid and converted to Boolean
        ' on each press, so a change to that cell applies on the next press.
        Dim SI_EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Val turns a blank or non-numeric row into 0, so an empty row fails this test and is
            ' never decremented.
            If Val(ListBox_PZ.Items.Item(N)) >= 1 Then
                ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) - 1
                ' Example: with a price of 12.5 in ListBox3 and the count dropping from 3 to 2,
                ' the total becomes 25.
                ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                suma_todo()
                ' ordena leaves its result in cadena_final, which the next line reads, so swapping
                ' these two lines would show stale text in ListBox1.
                ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                ListBox1.Items.Item(N) = cadena_final
            End If
        End If

        ' The decrement above runs before this check, so after a right press the stock comparison
        ' sees the reduced count. A right press never shows the stock message.
        If SI_EXISTENCIA = True Then
            ' Unlike the other checks, this compares the raw items without Val. Example: with
            ' stock 5 and count 4, a left press is allowed and reaches 5, and the next left press
            ' shows the message instead.
            If ListBox_EXISTENCIA.Items.Item(N) > ListBox_PZ.Items.Item(N) Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' A count of 49 passes and becomes 50, but at 50 the press does nothing, so 50
                    ' is the ceiling.
                    If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                        ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                        ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                        suma_todo()
                        ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                        ListBox1.Items.Item(N) = cadena_final
                    End If
                End If
                ' This runs for left and right presses whenever stock exceeds the count, even when
                ' no count changed.
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If

        ' With stock control off, the 50-piece ceiling is the only limit on adds.
        If SI_EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                    ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                    ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                    suma_todo()
                    ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                    ListBox1.Items.Item(N) = cadena_final
                End If
            End If
            ' In this mode filtrado01 runs on every press, including after a right-press
            ' decrement.
            filtrado01()
        End If
        ' Focus goes back to the search box so typing can continue after pressing a product
        ' button.
        TextBox_BUSCAR.Focus()
    End Sub
    ''' <summary>
    ''' This follows the same steps as the button 26 handler, applied to row 27 of each list.
    ''' </summary>
    Private Sub Button27_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button27.MouseDown

        Dim N As Integer = 27

        Dim SI_EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        ' A right press on a row already at 0 leaves the total, suma_todo and ListBox1 untouched.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items.Item(N)) >= 1 Then
                ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) - 1
                ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                suma_todo()
                ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                ListBox1.Items.Item(N) = cadena_final
            End If
        End If

        If SI_EXISTENCIA = True Then
            ' When stock equals the count, a left press shows the message and filtrado01 is
            ' skipped.
            If ListBox_EXISTENCIA.Items.Item(N) > ListBox_PZ.Items.Item(N) Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                        ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                        ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                        suma_todo()
                        ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                        ListBox1.Items.Item(N) = cadena_final
                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If

        If SI_EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The ceiling check comes before the increment, so one press can never push the
                ' count past 50.
                If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                    ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                    ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                    suma_todo()
                    ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                    ListBox1.Items.Item(N) = cadena_final
                End If
            End If
            filtrado01()
        End If
        ' Focus returns to the search box whichever button was pressed.
        TextBox_BUSCAR.Focus()
    End Sub

    ''' <summary>
    ''' This repeats the row logic for index 28, reading and writing only that row in each parallel
    ''' list.
    ''' </summary>
    Private Sub Button28_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button28.MouseDown

        Dim N As Integer = 28

        Dim SI_EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items.Item(N)) >= 1 Then
                ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) - 1
                ' The total is rebuilt from the unit price each time, not adjusted by the previous
                ' total, so it always matches price times pieces.
                ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                ' suma_todo runs before ordena, so any overall total it computes already includes
                ' this row's new value.
                suma_todo()
                ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                ListBox1.Items.Item(N) = cadena_final
            End If
        End If

        If SI_EXISTENCIA = True Then
            If ListBox_EXISTENCIA.Items.Item(N) > ListBox_PZ.Items.Item(N) Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                        ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                        ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                        suma_todo()
                        ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                        ListBox1.Items.Item(N) = cadena_final
                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If

        If SI_EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                    ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                    ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                    suma_todo()
                    ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                    ListBox1.Items.Item(N) = cadena_final
                End If
            End If
            ' This runs even when the press was rejected at the 50-piece ceiling.
            filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    ''' <summary>
    ''' This applies the same steps to row 29.
    ''' </summary>
    Private Sub Button29_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button29.MouseDown

        Dim N As Integer = 29

        Dim SI_EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items.Item(N)) >= 1 Then
                ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) - 1
                ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                suma_todo()
                ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                ListBox1.Items.Item(N) = cadena_final
            End If
        End If

        If SI_EXISTENCIA = True Then
            If ListBox_EXISTENCIA.Items.Item(N) > ListBox_PZ.Items.Item(N) Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                        ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                        ' Example at the ceiling: a price of 8 and a count going from 49 to 50
                        ' gives a total of 400, and further left presses change nothing.
                        ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                        suma_todo()
                        ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                        ListBox1.Items.Item(N) = cadena_final
                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' The message only informs the user; it leaves the count, total and ListBox1 text
                ' as they were.
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If

        If SI_EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                    ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                    ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                    suma_todo()
                    ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                    ListBox1.Items.Item(N) = cadena_final
                End If
            End If
            filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    ''' <summary>
    ''' This applies the same steps to row 30, the highest index these handlers touch.
    ''' </summary>
    Private Sub Button30_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button30.MouseDown

        Dim N As Integer = 30

        Dim SI_EXISTENCIA As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items.Item(N)) >= 1 Then
                ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) - 1
                ' Example: a right press at count 1 gives count 0 and total 0, and the ListBox1
                ' row is still rebuilt through ordena.
                ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                suma_todo()
                ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                ListBox1.Items.Item(N) = cadena_final
            End If
        End If

        If SI_EXISTENCIA = True Then
            If ListBox_EXISTENCIA.Items.Item(N) > ListBox_PZ.Items.Item(N) Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                        ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                        ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                        suma_todo()
                        ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                        ListBox1.Items.Item(N) = cadena_final
                    End If
                End If
                filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' The stock message appears only on a left press; other buttons pass silently when
                ' stock is not above the count.
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "VELNOTOR")
            End If
        End If

        If SI_EXISTENCIA = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items.Item(N)) <= 49 Then
                    ListBox_PZ.Items.Item(N) = Val(ListBox_PZ.Items.Item(N)) + 1
                    ListBox_TOTAL.Items.Item(N) = Val(ListBox3.Items.Item(N)) * (Val(ListBox_PZ.Items.Item(N)))
                    suma_todo()
                    ordena(ListBox_PZ.Items.Item(N), 2, ListBox2.Items.Item(N), 12, ListBox3.Items.Item(N), 4, ListBox_TOTAL.Items.Item(N), 4)
                    ListBox1.Items.Item(N) = cadena_final
                End If
            End If
            filtrado01()
        End If
        ' Every path through the handler, including the stock message, ends by returning focus to
        ' TextBox_BUSCAR.
        TextBox_BUSCAR.Focus()
    End Sub

End Class
