' Six mouse handlers each adjust the quantity of one fixed row, rows 8 through 13, in parallel
' list boxes that share one index: ListBox_PZ holds the count, ListBox3 the price, ListBox_TOTAL
' the line total, ListBox_EXISTENCIA the stock and ListBox1 the formatted line. A right click
' lowers the count and a left click raises it. After either change the handler rewrites the total,
' calls suma_todo, then ordena, and copies the shared cadena_final into ListBox1. A Boolean flag
' from row 14, column T1 of Form_PRINCIPAL.DataGridView2 decides whether a left click is first
' checked against stock.
Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on index 8 of every list box, so each of those lists must hold at least nine items or
    ''' the Items access throws.
    ''' </summary>
    Private Sub Button8_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button8.MouseDown

        Dim C As Integer
        C = 8
        Dim a_label As Boolean
        ' The flag is read again on every press, so a change to that grid cell takes effect on the
        ' next click.
        a_label = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        ' Removal runs first and for either flag value; a count of 0 is left alone, so the count
        ' never goes below zero.
        If e.Button = MouseButtons.Right Then
            If Val(ListBox_PZ.Items(C)) >= 1 Then
                ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) - 1
                ' Val parses the stored price and count, so a non-numeric item counts as 0; with
                ' price 12.5 and a new count of 3 the total becomes 37.5.
                ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                suma_todo()
                ' ordena must run after the total is rewritten because it receives the new count
                ' and total; it leaves its result in cadena_final, which the next line copies, so
                ' nothing may change cadena_final in between.
                Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                ListBox1.Items(C) = cadena_final
            End If
        End If

        If a_label = True Then

            ' The stored items are compared as they are, not through Val, so the outcome depends
            ' on the types the two items hold.
            If ListBox_EXISTENCIA.Items(C) > ListBox_PZ.Items(C) Then
                If e.Button = MouseButtons.Left Then
                    ' The cap lets the count reach at most 50: at 49 one more click gives 50, and
                    ' at 50 the click changes nothing and shows no message.
                    If Val(ListBox_PZ.Items(C)) <= 49 Then
                        ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                        ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                        ListBox1.Items(C) = cadena_final
                    End If
                End If
                ' filtrado01 runs whenever this stock test passes, whichever button was pressed,
                ' including after a right click that already lowered the count.
                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "ORBITA-SOFT")
            End If
        End If

        ' With the flag off, stock is ignored and only the cap of 50 limits a left click.
        If a_label = False Then
            If e.Button = MouseButtons.Left Then
                If Val(ListBox_PZ.Items(C)) <= 49 Then
                    ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                    ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                    ListBox1.Items(C) = cadena_final
                End If
            End If
            ' In this branch filtrado01 runs on every press, even when the count did not change.
            Call filtrado01()
        End If

        ' Focus returns to the search box on every path, including after the message box closes.
        TextBox_BUSCAR.Focus()


    End Sub

    ''' <summary>
    ''' Same flow as the row 8 handler with C fixed at 9; a change meant for every row has to be
    ''' made in each of the six handlers.
    ''' </summary>
    Private Sub Button9_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button9.MouseDown

        Dim C As Integer
        C = 9
        Dim a_label As Boolean
        a_label = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = MouseButtons.Right Then
            ' The test is on the parsed count, so an empty item, which Val reads as 0, is not
            ' decremented.
            If Val(ListBox_PZ.Items(C)) >= 1 Then
                ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) - 1
                ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                suma_todo()
                Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                ListBox1.Items(C) = cadena_final
            End If
        End If

        If a_label = True Then

            ' Stock must be above the count after any removal above, or a left click shows the
            ' message instead.
            If ListBox_EXISTENCIA.Items(C) > ListBox_PZ.Items(C) Then
                If e.Button = MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(C)) <= 49 Then
                        ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                        ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                        ListBox1.Items(C) = cadena_final
                    End If
                End If

                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                ' MsgBox is modal, so the focus call at the end waits until the user closes it.
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "ORBITA-SOFT")
            End If

        End If

        ' The two flag branches are separate If blocks rather than an Else, but the flag is not
        ' reassigned between them, so only one of them runs.
        If a_label = False Then
            If e.Button = MouseButtons.Left Then
                If Val(ListBox_PZ.Items(C)) <= 49 Then
                    ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                    ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                    ListBox1.Items(C) = cadena_final
                End If
            End If

            Call filtrado01()
        End If

        TextBox_BUSCAR.Focus()

    End Sub

    ''' <summary>
    ''' Handles row 10 with the same rules: right click removes one, left click adds one up to 50,
    ''' and stock is checked only when the flag is on.
    ''' </summary>
    Private Sub Button10_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button10.MouseDown

        Dim C As Integer
        C = 10
        Dim a_label As Boolean
        ' A cell value that cannot be converted to Boolean makes this assignment throw before any
        ' list is touched.
        a_label = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = MouseButtons.Right Then
            If Val(ListBox_PZ.Items(C)) >= 1 Then
                ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) - 1
                ' Example for a decrement: price 8 and count 5 become count 4 and total 32.
                ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                suma_todo()
                Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                ListBox1.Items(C) = cadena_final
            End If
        End If

        If a_label = True Then
            If ListBox_EXISTENCIA.Items(C) > ListBox_PZ.Items(C) Then
                If e.Button = MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(C)) <= 49 Then
                        ' Adding one here can make the count equal the stock, so with stock 5 and
                        ' count 4 this click gives 5 and the next left click shows the message.
                        ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                        ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                        ListBox1.Items(C) = cadena_final
                    End If
                End If
                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "ORBITA-SOFT")
            End If
        End If

        If a_label = False Then
            If e.Button = MouseButtons.Left Then
                If Val(ListBox_PZ.Items(C)) <= 49 Then
                    ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                    ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                    ListBox1.Items(C) = cadena_final
                End If
            End If
            Call filtrado01()
        End If

        TextBox_BUSCAR.Focus()


    End Sub

    ''' <summary>
    ''' C selects row 11 in every parallel list box; the rest matches the other handlers.
    ''' </summary>
    Private Sub Button11_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button11.MouseDown

        Dim C As Integer
        C = 11
        Dim a_label As Boolean
        a_label = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = MouseButtons.Right Then
            If Val(ListBox_PZ.Items(C)) >= 1 Then
                ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) - 1
                ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                suma_todo()
                Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                ListBox1.Items(C) = cadena_final
            End If
        End If

        If a_label = True Then

            ' The parentheses only wrap the items and do not change how they are compared.
            If (ListBox_EXISTENCIA.Items(C)) > (ListBox_PZ.Items(C)) Then

                If e.Button = MouseButtons.Left Then
                    If Val(ListBox_PZ.Items(C)) <= 49 Then
                        ' The count and total are rewritten before suma_todo and ordena are
                        ' called, so both run after this row has changed.
                        ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                        ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                        ListBox1.Items(C) = cadena_final
                    End If
                End If
                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "ORBITA-SOFT")
            End If


        End If

        If a_label = False Then
            If e.Button = MouseButtons.Left Then
                If Val(ListBox_PZ.Items(C)) <= 49 Then
                    ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                    ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                    ListBox1.Items(C) = cadena_final
                End If
            End If
            Call filtrado01()
        End If

        TextBox_BUSCAR.Focus()


    End Sub

    ''' <summary>
    ''' Row 12 handler; ListBox_EXISTENCIA is read but never written here, so clicks change only the
    ''' counts, not the stock.
    ''' </summary>
    Private Sub Button12_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button12.MouseDown

        Dim C As Integer
        C = 12
        Dim a_label As Boolean
        a_label = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = MouseButtons.Right Then
            If Val(ListBox_PZ.Items(C)) >= 1 Then
                ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) - 1
                ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                ' suma_todo is called after each change, whichever button made it, so it runs once
                ' per click that moved the count.
                suma_todo()
                Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                ListBox1.Items(C) = cadena_final
            End If
        End If

        If a_label = True Then
            If ListBox_EXISTENCIA.Items(C) > ListBox_PZ.Items(C) Then
                If e.Button = MouseButtons.Left Then

                    ' A left click that passes the stock test but finds the count already at 50
                    ' still reaches filtrado01 below.
                    If Val(ListBox_PZ.Items(C)) <= 49 Then
                        ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                        ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                        ListBox1.Items(C) = cadena_final
                    End If
                End If
                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "ORBITA-SOFT")
            End If
        End If

        If a_label = False Then
            If e.Button = MouseButtons.Left Then
                If Val(ListBox_PZ.Items(C)) <= 49 Then
                    ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                    ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                    ListBox1.Items(C) = cadena_final
                End If
            End If
            Call filtrado01()
        End If

        TextBox_BUSCAR.Focus()

    End Sub

    ''' <summary>
    ''' Row 13 handler, the last of the six; index 13 requires every list box to hold at least
    ''' fourteen items.
    ''' </summary>
    Private Sub Button13_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Button13.MouseDown

        Dim C As Integer
        C = 13
        Dim a_label As Boolean
        a_label = Form_PRINCIPAL.DataGridView2.Item("T1", 14).Value

        If e.Button = MouseButtons.Right Then
            If Val(ListBox_PZ.Items(C)) >= 1 Then
                ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) - 1
                ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                suma_todo()
                Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                ListBox1.Items(C) = cadena_final
            End If
        End If

        If a_label = True Then

            If ListBox_EXISTENCIA.Items(C) > ListBox_PZ.Items(C) Then

                If e.Button = MouseButtons.Left Then
                    ' Example: stock 20, count 7, price 3 gives count 8 and total 24 on a left
                    ' click.
                    If Val(ListBox_PZ.Items(C)) <= 49 Then
                        ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                        ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                        suma_todo()
                        Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                        ListBox1.Items(C) = cadena_final
                    End If
                End If
                Call filtrado01()
            ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
                MsgBox("No hay existencia suficiente del Artículo Seleccionado.", MsgBoxStyle.Information, "ORBITA-SOFT")
            End If

        End If

        ' A middle or other button press changes no count here but still runs filtrado01 and the
        ' focus call.
        If a_label = False Then
            If e.Button = MouseButtons.Left Then
                If Val(ListBox_PZ.Items(C)) <= 49 Then
                    ListBox_PZ.Items(C) = Val(ListBox_PZ.Items(C)) + 1
                    ListBox_TOTAL.Items(C) = Val(ListBox3.Items(C)) * Val(ListBox_PZ.Items(C))
                    suma_todo()
                    Call ordena(ListBox_PZ.Items(C), 2, ListBox2.Items(C), 12, ListBox3.Items(C), 4, ListBox_TOTAL.Items(C), 4)
                    ListBox1.Items(C) = cadena_final
                End If
            End If


            Call filtrado01()
        End If

        ' The focus call is outside both flag blocks, so it runs for any button and flag value.
        TextBox_BUSCAR.Focus()

    End Sub

End Class
