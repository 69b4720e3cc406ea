' Sets up and guards a direct-sale form whose sale lines live in parallel list boxes indexed by
' slot. Load copies images and the price grid source from Form_PRINCIPAL, shapes the grid, and
' seeds slots with zeros. Activation, and re-enabling after the first activation, refresh the user
' field and prices and decide whether Button31 is usable. suma_todo totals the slots, subtracts
' Label16 and updates the shortfall. Closing asks before discarding a sale unless salida_directa
' is set.
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Form_DIRECTA
    Inherits System.Windows.Forms.Form

    Private Sub Form_DIRECTA_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label16.Text = "0"
        NumericUpDown3.Value = 0
        TextBox8.Text = ""
        ' Cleared on each load so that closing asks for confirmation again until something sets it
        ' to True.
        salida_directa = False
        PictureBox1.Image = Form_PRINCIPAL.PictureBox4.Image
        PictureBox3.Image = Form_PRINCIPAL.PictureBox5.Image
        ' The grid shares Form_PRINCIPAL's data source, so the column names below must exist in
        ' that source or the lookups fail.
        DataGridView_PRECIOS.DataSource = Form_PRINCIPAL.DataGridView2.DataSource

        DataGridView_PRECIOS.Columns("BASES_DE_DATOS").Visible = False
        DataGridView_PRECIOS.Columns("TIPO_DE_CLIENTE").Visible = False
        DataGridView_PRECIOS.Columns("BASES_DE_DATOS").Visible = False
        DataGridView_PRECIOS.Columns("T1").Visible = False
        DataGridView_PRECIOS.Columns("COLUMNA5").Visible = False
        DataGridView_PRECIOS.Columns("CAMPO1").Visible = False
        DataGridView_PRECIOS.Columns("NU_OK").Visible = False
        DataGridView_PRECIOS.Columns("PRECIO").Visible = False
        DataGridView_PRECIOS.Columns("ID").Visible = False
        DataGridView_PRECIOS.Columns("NOM_CORTO").Visible = False
        DataGridView_PRECIOS.Columns("EXISTENCIA").Visible = False

        DataGridView_PRECIOS.Columns("ID").DisplayIndex = 0
        DataGridView_PRECIOS.Columns("COD_CORTO").DisplayIndex = 1
        DataGridView_PRECIOS.Columns("COD_BARRAS").DisplayIndex = 2
        DataGridView_PRECIOS.Columns("NOM_CORTO").DisplayIndex = 3
        DataGridView_PRECIOS.Columns("DESCRIPCION").DisplayIndex = 4
        DataGridView_PRECIOS.Columns("PRECIO_ART").DisplayIndex = 9
        DataGridView_PRECIOS.Columns("EXISTENCIA").DisplayIndex = 12

        DataGridView_PRECIOS.Columns("ID").Width = 40
        DataGridView_PRECIOS.Columns("COD_CORTO").Width = 40
        DataGridView_PRECIOS.Columns("COD_BARRAS").Width = 120
        DataGridView_PRECIOS.Columns("NOM_CORTO").Width = 80
        DataGridView_PRECIOS.Columns("DESCRIPCION").Width = 230
        DataGridView_PRECIOS.Columns("PRECIO_ART").Width = 50
        DataGridView_PRECIOS.Columns("EXISTENCIA").Width = 60
        DataGridView_PRECIOS.Columns("ID").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_PRECIOS.Columns("PRECIO_ART").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_PRECIOS.Columns("EXISTENCIA").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_PRECIOS.Update()
        ListBox_PZ.Items.Clear()
        ListBox_TOTAL.Items.Clear()
        ' This loop creates 501 entries (indices 0 to 500). Later loops only use slots 1 to 500.
        For i = 0 To 500
            ListBox_PZ.Items.Add("0")
            ListBox_TOTAL.Items.Add("0")
        Next
        ' Slot i takes the stock of grid row i-1, so slot 1 matches row 0. This needs at least 500
        ' grid rows and 501 existing ListBox_EXISTENCIA items.
        For i = 1 To 500
            ListBox_EXISTENCIA.Items(i) = DataGridView_PRECIOS.Item("EXISTENCIA", i - 1).Value
        Next

        TextBox_BUSCAR.Focus()
    End Sub
    Private Sub Form_DIRECTA_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' During a Windows shutdown the prompt below is skipped and the close goes ahead.
        If e.CloseReason = CloseReason.WindowsShutDown Then salida_directa = True
        If tt_TODO.Text <> "0" And salida_directa = False Then
            If MsgBox("¿Desea cancelar la venta?", MsgBoxStyle.YesNo, "MILETOR-SYSTEMS") = MsgBoxResult.Yes Then
                e.Cancel = False
                ' Only slots 1 to 500 are zeroed, which matches the range suma_todo adds up.
                For i = 1 To 500
                    ListBox_PZ.Items(i) = 0
                    ListBox_TOTAL.Items(i) = 0
                Next
            Else
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub Form_DIRECTA_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' unavez limits the cursor reset and title change to one activation. It must be False
        ' before EnabledChanged will re-run this handler.
        If unavez = True Then
            Me.Cursor = Cursors.Default
            Form.ActiveForm.Text = "Venta Directa - " & Form_PRINCIPAL.Label12.Text
            unavez = False
        End If
        TextBox8.Text = Form_PRINCIPAL.Label_NU.Text
        actualiza_precios()
        ' Val turns empty or non-numeric text into 0, so an empty total keeps Button31 disabled.
        If Val(tt_TODOx.Text) > 0 And TextBox8.Text <> "" Then
            Button31.Enabled = True
        Else
            Button31.Enabled = False
        End If
        TextBox_BUSCAR.Focus()
    End Sub
    ' Mono does not activate this form again when a dialog over it (Form_LOGIN) closes: it only re-enables it.
    Private Sub Form_DIRECTA_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If Me.Enabled And unavez = False Then Form_DIRECTA_Activated(sender, e)
    End Sub
    Private Sub suma_todo()
        tt_TODOx.Text = 0
        Dim todo As Double
        todo = 0
        For i = 1 To 500
            ' Slot 0 is never added. For example, slots holding "30" and "20" with Label16 at "5"
            ' give 30 + 20 - 5 = 45.
            todo = todo + Val(ListBox_TOTAL.Items(i))
        Next
        Dim acum As Double
        acum = Val(Label16.Text)
        todo = todo - acum
        tt_TODOx.Text = todo.ToString

        If Val(tt_TODOx.Text) > 0 And TextBox8.Text <> "" Then
            Button31.Enabled = True
        Else
            Button31.Enabled = False
        End If
        ' This uses tt_TODO, not tt_TODOx. With TextBox1 at 100 and tt_TODO at 45, Label6 shows
        ' 55. A zero or negative difference shows "0".
        Dim faltante = Val(TextBox1.Text) - Val(tt_TODO.Text)
        If faltante > 0 Then
            Label6.Text = Val(TextBox1.Text) - Val(tt_TODO.Text)
        Else
            Label6.Text = "0"
        End If

    End Sub
End Class
