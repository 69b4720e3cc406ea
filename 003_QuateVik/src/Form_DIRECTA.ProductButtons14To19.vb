' Mouse handlers for product buttons 14 through 19 each keep one order line in step across
' parallel list boxes, using the button's own index as the row in every list. A right-click takes
' one unit off ListBox_PZ and a left-click adds one, with the quantity kept between 0 and 50.
' After either change, the row total in ListBox_TOTAL is recomputed as the ListBox3 value times
' the new quantity, suma_todo runs, and the visible row in ListBox1 is rebuilt from cadena_final
' after ordena is called. Whether stock limits left-clicks depends on a boolean read from column
' T1, row 14, of Form_PRINCIPAL.DataGridView2. Each handler ends by returning focus to
' TextBox_BUSCAR, and the six bodies differ only in the index.
Imports AForge.Video
Imports AForge.Video.DirectShow
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Button14 owns row 14 of every list box. A right-click removes a unit and a left-click adds
    ''' one, while any other mouse button changes no quantity.
    ''' </summary>
    Private Sub Button14_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button14.MouseDown
        Dim Y2 As Integer
        ' Y2 is the row index used in every list box below, so changing it moves this button to a
        ' different order line.
        Y2 = 14

        ' Each of the six handlers reads this flag from column T1 at row 14, not at row Y2, so one
        ' cell sets the stock rule for all of them. A cell value that cannot convert to Boolean
        ' makes the handler fail before anything changes.
        Dim permite As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value


        ' The right-click decrement runs before the stock checks below, whatever the flag says, so
        ' those checks see the already reduced quantity.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Quantities stop at zero, so a right-click on a line at 0 does nothing. Val turns a
            ' non-numeric item into 0, which also blocks the decrement.
            If Val(ListBox_PZ.Items(Y2)) >= 1 Then

                ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) - 1
                ' The row total is the ListBox3 value times the quantity. For example, 12.5 and a
                ' new quantity of 2 give 25.
                ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                ' suma_todo runs after the row total is rewritten, so any sum it builds from
                ' ListBox_TOTAL includes this change.
                suma_todo()
                ' ordena receives each field paired with a width: the quantity with 2, the
                ' ListBox2 text with 12, the ListBox3 value with 4 and the row total with 4.
                Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                ' The visible line is taken from cadena_final straight after ordena runs with this
                ' row's values, so this assignment has to stay after that call.
                ListBox1.Items(Y2) = cadena_final
            End If
        End If

        If permite = True Then

            ' With stock control on, a unit is added only while stock is greater than the quantity
            ' already on the line. If it is not, a left-click shows the message below and the line
            ' is left as it is.
            If ListBox_EXISTENCIA.Items(Y2) > ListBox_PZ.Items(Y2) Then

                ' Inside the stock branch only a left-click adds a unit. A right-click, already
                ' handled above, falls through to filtrado01.
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' The cap is 50. A line at 49 becomes 50, and a line at 50 stays unchanged
                    ' with no message.
                    If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                        ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                        ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                        ListBox1.Items(Y2) = cadena_final
                    End If

                End If

                ' filtrado01 runs for any mouse button once stock is above the quantity, even when
                ' nothing was added.
                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' The message is shown only for a left-click. A right-click that ends up here
                ' after its decrement is silent and skips filtrado01.
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If

        End If

        ' Without stock control the same 50-unit cap applies but stock is never compared, so a
        ' line can go beyond the figure in ListBox_EXISTENCIA.
        If permite = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                    ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                    ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                    ListBox1.Items(Y2) = cadena_final
                End If

            End If

            ' Here filtrado01 runs for every mouse button, including a middle click that changed
            ' nothing.
            Call filtrado01()
        End If
        ' Focus returns to the search box after every click, whichever branch ran.
        TextBox_BUSCAR.Focus()
    End Sub

    ''' <summary>
    ''' Applies the same steps as Button14_MouseDown to row 15 of every list box.
    ''' </summary>
    Private Sub Button15_MouseDown(sender As Object, e As MouseEventArgs) Handles Button15.MouseDown
        Dim Y2 As Integer
        Y2 = 15

        ' This also reads row 14 of column T1, so Button15 follows the same stock setting as
        ' Button14.
        Dim permite As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value


        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right-click on a line at 1 leaves a quantity of 0 and a row total of 0.
            If Val(ListBox_PZ.Items(Y2)) >= 1 Then

                ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) - 1
                ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                suma_todo()
                Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                ListBox1.Items(Y2) = cadena_final
            End If
        End If

        If permite = True Then

            ' With stock 5 and quantity 4, one more left-click is allowed. At quantity 5, the next
            ' left-click shows the message instead.
            If ListBox_EXISTENCIA.Items(Y2) > ListBox_PZ.Items(Y2) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                        ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                        ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                        ListBox1.Items(Y2) = cadena_final
                    End If

                End If

                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If

        End If

        If permite = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                    ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                    ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                    ListBox1.Items(Y2) = cadena_final
                End If

            End If

            Call filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    ''' <summary>
    ''' Row 16 counterpart of the Button14 handler. The six bodies are identical apart from the
    ''' index, so a change to one has to be copied to the rest.
    ''' </summary>
    Private Sub Button16_MouseDown(sender As Object, e As MouseEventArgs) Handles Button16.MouseDown
        Dim Y2 As Integer
        Y2 = 16

        ' Reads the same row-14 flag cell as the other handlers.
        Dim permite As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value


        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items(Y2)) >= 1 Then

                ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) - 1
                ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                suma_todo()
                Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                ListBox1.Items(Y2) = cadena_final
            End If
        End If

        If permite = True Then

            If ListBox_EXISTENCIA.Items(Y2) > ListBox_PZ.Items(Y2) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' For example, quantity 49 with a ListBox3 value of 10 becomes 50 with a row
                    ' total of 500 after a left-click.
                    If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                        ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                        ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                        ListBox1.Items(Y2) = cadena_final
                    End If

                End If

                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If

        End If

        If permite = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                    ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                    ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                    ListBox1.Items(Y2) = cadena_final
                End If

            End If

            Call filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    ''' <summary>
    ''' Handles row 17 with the Button14 logic.
    ''' </summary>
    Private Sub Button17_MouseDown(sender As Object, e As MouseEventArgs) Handles Button17.MouseDown
        Dim Y2 As Integer
        Y2 = 17

        Dim permite As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value


        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items(Y2)) >= 1 Then

                ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) - 1
                ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                suma_todo()
                Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                ListBox1.Items(Y2) = cadena_final
            End If
        End If

        If permite = True Then

            ' With stock control on, the highest quantity left-clicks can reach is the lower of
            ' the stock figure and 50.
            If ListBox_EXISTENCIA.Items(Y2) > ListBox_PZ.Items(Y2) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                        ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                        ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                        ListBox1.Items(Y2) = cadena_final
                    End If

                End If

                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If

        End If

        ' When the flag is False, stock is ignored and only the 50-unit cap limits left-clicks on
        ' this row.
        If permite = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                    ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                    ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                    ListBox1.Items(Y2) = cadena_final
                End If

            End If

            Call filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    ''' <summary>
    ''' Handles row 18 with the Button14 logic.
    ''' </summary>
    Private Sub Button18_MouseDown(sender As Object, e As MouseEventArgs) Handles Button18.MouseDown
        Dim Y2 As Integer
        Y2 = 18

        Dim permite As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value


        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' Decrementing is allowed even when stock control is on, since the stock check only
            ' guards additions.
            If Val(ListBox_PZ.Items(Y2)) >= 1 Then

                ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) - 1
                ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                suma_todo()
                Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                ListBox1.Items(Y2) = cadena_final
            End If
        End If

        If permite = True Then

            If ListBox_EXISTENCIA.Items(Y2) > ListBox_PZ.Items(Y2) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    ' The quantity is still capped at 50 even when stock is larger.
                    If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                        ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                        ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                        ListBox1.Items(Y2) = cadena_final
                    End If

                End If

                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If

        End If

        If permite = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                    ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                    ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                    ListBox1.Items(Y2) = cadena_final
                End If

            End If

            Call filtrado01()
        End If
        TextBox_BUSCAR.Focus()
    End Sub

    ''' <summary>
    ''' Last of the six handlers, for row 19. Every list box it indexes needs at least 20 items, or
    ''' Items(19) is out of range.
    ''' </summary>
    Private Sub Button19_MouseDown(sender As Object, e As MouseEventArgs) Handles Button19.MouseDown
        Dim Y2 As Integer
        Y2 = 19

        Dim permite As Boolean = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value


        If e.Button = Windows.Forms.MouseButtons.Right Then
            If Val(ListBox_PZ.Items(Y2)) >= 1 Then

                ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) - 1
                ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                suma_todo()
                Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                ListBox1.Items(Y2) = cadena_final
            End If
        End If

        If permite = True Then

            ' The comparison runs after any right-click decrement above, so a right-click can
            ' leave the quantity below stock and then reach filtrado01.
            If ListBox_EXISTENCIA.Items(Y2) > ListBox_PZ.Items(Y2) Then

                If e.Button = Windows.Forms.MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                        ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                        ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                        ListBox1.Items(Y2) = cadena_final
                    End If

                End If

                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
            End If

        End If

        If permite = False Then
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Same cap as the other branches: a line at 49 becomes 50, and a line at 50 stays
                ' unchanged.
                If Val(ListBox_PZ.Items(Y2)) <= 49 Then

                    ListBox_PZ.Items(Y2) = Val(ListBox_PZ.Items(Y2)) + 1
                    ListBox_TOTAL.Items(Y2) = Val(ListBox3.Items(Y2)) * Val(ListBox_PZ.Items(Y2))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(Y2), 2, ListBox2.Items(Y2), 12, ListBox3.Items(Y2), 4, ListBox_TOTAL.Items(Y2), 4)
                    ListBox1.Items(Y2) = cadena_final
                End If

            End If

            ' This filtrado01 call is reached for any mouse button when the stock flag is False.
            Call filtrado01()
        End If
        ' As in the other handlers, focus returns to TextBox_BUSCAR whichever branch ran.
        TextBox_BUSCAR.Focus()
    End Sub

End Class
