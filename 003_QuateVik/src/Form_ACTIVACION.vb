Imports System.ComponentModel
Imports System.Data.OleDb

''' <summary>
''' Tracks six slots whose status text is either PAGADO or VENCIDO. Slot n maps to row 48+n of
''' Form_PRINCIPAL.DataGridView2 and to DATOS id 49+n, so slot 1 uses row 49 and id 50, and slot 6
''' uses row 54 and id 55. Load reads the status of each slot, the ButtonN handlers record a
''' payment, and FormClosing decides whether the whole application keeps running.
''' </summary>
Public Class Form_ACTIVACION
    ''' <summary>
    ''' Shared by all six ButtonN handlers. Each handler sets ConnectionString and then opens and
    ''' closes the connection itself, so the connection must be closed again before the next handler
    ''' assigns the string.
    ''' </summary>
    Dim conexionX As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' One attempt counter per slot, intentos1 through intentos6. Every click counts, right code or
    ''' wrong, and nothing shown here ever resets them.
    ''' </summary>
    Dim intentos1 As Integer = 0
    Dim intentos2 As Integer = 0
    Dim intentos3 As Integer = 0
    Dim intentos4 As Integer = 0
    Dim intentos5 As Integer = 0
    Dim intentos6 As Integer = 0

    ''' <summary>
    ''' Counts double-clicks on TextBox7. Button7 and FormClosing set it back to zero.
    ''' </summary>
    Dim contarVX As Integer = 0
    ''' <summary>
    ''' Counts clicks on Label8. Button8 and FormClosing set it back to zero.
    ''' </summary>
    Dim OTRO_INTENTO As Integer = 0

    ''' <summary>
    ''' Records slot 1 as paid when TextBox1 holds its code. It updates the database row with id 50
    ''' and then grid row 49, so Form_PRINCIPAL and any later Load see the same status.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The counter goes up before the check, so the third click shows the message and calls
        ' Close even if it carries the right code: clicks 1 and 2 give 1 and 2, click 3 gives 3,
        ' which meets >= 3. Close does not leave this handler, so the comparison below still runs
        ' on that click.
        intentos1 = intentos1 + 1
        If intentos1 >= 3 Then
            MsgBox("Muchos intentos fallidos, se Cerrará el Sistema.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            Me.Close()
        End If
        TextBox1.Focus()
        ' Exact match with a fixed literal: case, spaces and any extra character make it fail.
        If TextBox1.Text = "5623178" Then
            CheckBox1.Checked = False
            Button1.Visible = False
            TextBox1.Visible = False
            ' The label text set here is the value the first UPDATE writes, so the label must be
            ' set before that command runs.
            Label_ESTADO1.Text = "PAGADO"
            ' Only the assignment is guarded. If it fails, a generic message appears and execution
            ' still goes on to Open.
            Try
                conexionX.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
            Catch ex1 As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            ' Open sits outside both Try blocks, so an exception from it is not caught in this
            ' handler.
            conexionX.Open()
            Try
                Dim comando As OleDbCommand
                Dim registro As Integer
                ' OleDb binds ? placeholders by position, not by name, so "@estado" is only a
                ' label. The order of the AddWithValue calls is what decides which value goes
                ' where.
                comando = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 50", conexionX)
                comando.Parameters.AddWithValue("@estado", Label_ESTADO1.Text)
                registro = comando.ExecuteNonQuery()

                Dim comandoX As OleDbCommand
                Dim registroX As Integer
                ' This second UPDATE runs as a separate command on the same row, with no
                ' transaction. If it throws after the first one succeeded, the status stays saved
                ' without the code, and ex2 shows the message.
                comandoX = New OleDbCommand("update DATOS set T1 = ? where id = 50", conexionX)
                ' TextBox_CODE was copied from Form_PRINCIPAL.TextBox_USER1 in Load, and that
                ' value is what gets stored in T1 and in grid column 4.
                comandoX.Parameters.AddWithValue("@codigo", TextBox_CODE.Text)
                registroX = comandoX.ExecuteNonQuery()
            Catch ex2 As Exception
                MsgBox("Error: " & ex2.Message.ToString, MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            ' Closing here lets the next handler assign ConnectionString again.
            conexionX.Close()
            ' Column 1 holds the status that Load reads into the labels, and column 4 holds the
            ' code. The row index must match the id in the SQL above: row 49 goes with id 50.
            Form_PRINCIPAL.DataGridView2.Item(1, 49).Value = "PAGADO"
            Form_PRINCIPAL.DataGridView2.Item(4, 49).Value = TextBox_CODE.Text
            Form_PRINCIPAL.Refresh()
        End If
        ' The entry is cleared after every click, whether it succeeded or not.
        TextBox1.Text = ""
    End Sub

    Private Sub Form_ACTIVACION_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing

    End Sub

    ''' <summary>
    ''' Puts back the borderless, fixed-size layout that Label8 may have opened up. If any slot
    ''' still reads VENCIDO, it ends the whole application. Otherwise it locks and empties TextBox7
    ''' and zeroes both counters, so the unlock steps must start again from the beginning the next
    ''' time.
    ''' </summary>
    Private Sub Form_ACTIVACION_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Me.MaximizeBox = False
        Me.FormBorderStyle = FormBorderStyle.None
        Dim sz As Size
        ' The result is assigned to an Integer field, so VB rounds it. At a scale of 7 x 15,
        ' 735*7/6 = 857.5 becomes 858, and 345*15/13 ≈ 398.08 becomes 398. At 6 x 13 the size is
        ' exactly 735 x 345.
        sz.Width = 735 * CurrentAutoScaleDimensions.Width / 6
        sz.Height = 345 * CurrentAutoScaleDimensions.Height / 13
        Me.Size = sz
        Me.Refresh()
        ' Or evaluates all six comparisons. A single VENCIDO label is enough to exit, and only a
        ' correct code can turn a label into PAGADO.
        If Label_ESTADO1.Text = "VENCIDO" Or Label_ESTADO2.Text = "VENCIDO" Or Label_ESTADO3.Text = "VENCIDO" Or Label_ESTADO4.Text = "VENCIDO" Or Label_ESTADO5.Text = "VENCIDO" Or Label_ESTADO6.Text = "VENCIDO" Then
            Application.Exit()
        End If
        contarVX = 0
        TextBox7.ReadOnly = True
        TextBox7.Text = ""
        OTRO_INTENTO = 0
    End Sub

    ''' <summary>
    ''' Sets up the fixed window, copies each slot's status from the grid, marks a slot VENCIDO when
    ''' its deadline has passed and it is not PAGADO, and hides the entry controls of slots that are
    ''' already paid.
    ''' </summary>
    Private Sub Form_ACTIVACION_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The sizes below are in the designer's scale (AutoScaleDimensions 6 x 13); the controls were
        ' scaled to the current font's, and so is the window.
        Me.WindowState = FormWindowState.Normal
        Me.MaximizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.FormBorderStyle = FormBorderStyle.None
        Dim sz As Size
        sz.Width = 735 * CurrentAutoScaleDimensions.Width / 6
        sz.Height = 345 * CurrentAutoScaleDimensions.Height / 13
        Me.Size = sz

        ' Reads column 1 of rows 49 to 54, the same cells the ButtonN handlers write after a
        ' payment.
        Label_ESTADO1.Text = Form_PRINCIPAL.DataGridView2.Item(1, 49).Value
        Label_ESTADO2.Text = Form_PRINCIPAL.DataGridView2.Item(1, 50).Value
        Label_ESTADO3.Text = Form_PRINCIPAL.DataGridView2.Item(1, 51).Value
        Label_ESTADO4.Text = Form_PRINCIPAL.DataGridView2.Item(1, 52).Value
        Label_ESTADO5.Text = Form_PRINCIPAL.DataGridView2.Item(1, 53).Value
        Label_ESTADO6.Text = Form_PRINCIPAL.DataGridView2.Item(1, 54).Value
        TextBox_CODE.Text = Form_PRINCIPAL.TextBox_USER1.Text
        ' Now is compared with the slot's DateTimePicker value, and the status is checked in the
        ' grid rather than in the label. The VENCIDO result only changes the label and is never
        ' written to the database. Example: if the picker is earlier than now and the cell reads
        ' anything other than PAGADO, the label becomes VENCIDO.
        If Date.Now >= DateTimePicker1.Value And Form_PRINCIPAL.DataGridView2.Item(1, 49).Value <> "PAGADO" Then
            Label_ESTADO1.Text = "VENCIDO"
        End If
        If Date.Now >= DateTimePicker2.Value And Form_PRINCIPAL.DataGridView2.Item(1, 50).Value <> "PAGADO" Then
            Label_ESTADO2.Text = "VENCIDO"
        End If
        If Date.Now >= DateTimePicker3.Value And Form_PRINCIPAL.DataGridView2.Item(1, 51).Value <> "PAGADO" Then
            Label_ESTADO3.Text = "VENCIDO"
        End If
        If Date.Now >= DateTimePicker4.Value And Form_PRINCIPAL.DataGridView2.Item(1, 52).Value <> "PAGADO" Then
            Label_ESTADO4.Text = "VENCIDO"
        End If
        If Date.Now >= DateTimePicker5.Value And Form_PRINCIPAL.DataGridView2.Item(1, 53).Value <> "PAGADO" Then
            Label_ESTADO5.Text = "VENCIDO"
        End If
        If Date.Now >= DateTimePicker6.Value And Form_PRINCIPAL.DataGridView2.Item(1, 54).Value <> "PAGADO" Then
            Label_ESTADO6.Text = "VENCIDO"
        End If

        ' Only PAGADO hides the code box, the button and the checkbox. VENCIDO slots and any other
        ' text keep their entry controls, so a code can still be entered for them.
        If Label_ESTADO1.Text = "PAGADO" Then
            TextBox1.Visible = False
            Button1.Visible = False
            CheckBox1.Visible = False
        End If
        If Label_ESTADO2.Text = "PAGADO" Then
            TextBox2.Visible = False
            Button2.Visible = False
            CheckBox2.Visible = False
        End If
        If Label_ESTADO3.Text = "PAGADO" Then
            TextBox3.Visible = False
            Button3.Visible = False
            CheckBox3.Visible = False
        End If
        If Label_ESTADO4.Text = "PAGADO" Then
            TextBox4.Visible = False
            Button4.Visible = False
            CheckBox4.Visible = False
        End If
        If Label_ESTADO5.Text = "PAGADO" Then
            TextBox5.Visible = False
            Button5.Visible = False
            CheckBox5.Visible = False
        End If
        If Label_ESTADO6.Text = "PAGADO" Then
            TextBox6.Visible = False
            Button6.Visible = False
            CheckBox6.Visible = False
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        intentos2 = intentos2 + 1
        If intentos2 >= 3 Then
            MsgBox("Muchos intentos fallidos, se Cerrará el Sistema.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            Me.Close()
        End If
        TextBox2.Focus()
        If TextBox2.Text = "4833159" Then
            CheckBox2.Checked = False
            Button2.Visible = False
            TextBox2.Visible = False
            Label_ESTADO2.Text = "PAGADO"
            Try
                conexionX.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
            Catch ex1 As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Open()
            Try
                Dim comando As OleDbCommand
                Dim registro As Integer
                comando = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 51", conexionX)
                comando.Parameters.AddWithValue("@estado", Label_ESTADO2.Text)
                registro = comando.ExecuteNonQuery()

                Dim comandoX As OleDbCommand
                Dim registroX As Integer
                comandoX = New OleDbCommand("update DATOS set T1 = ? where id = 51", conexionX)
                comandoX.Parameters.AddWithValue("@codigo", TextBox_CODE.Text)
                registroX = comandoX.ExecuteNonQuery()
            Catch ex2 As Exception
                MsgBox("Error: " & ex2.Message.ToString, MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Close()
            Form_PRINCIPAL.DataGridView2.Item(1, 50).Value = "PAGADO"
            Form_PRINCIPAL.DataGridView2.Item(4, 50).Value = TextBox_CODE.Text
            Form_PRINCIPAL.Refresh()
        End If
        TextBox2.Text = ""
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        intentos3 = intentos3 + 1
        If intentos3 >= 3 Then
            MsgBox("Muchos intentos fallidos, se Cerrará el Sistema.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            Me.Close()
        End If
        TextBox3.Focus()
        If TextBox3.Text = "8543126" Then
            CheckBox3.Checked = False
            Button3.Visible = False
            TextBox3.Visible = False
            Label_ESTADO3.Text = "PAGADO"
            Try
                conexionX.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
            Catch ex1 As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Open()
            Try
                Dim comando As OleDbCommand
                Dim registro As Integer
                comando = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 52", conexionX)
                comando.Parameters.AddWithValue("@estado", Label_ESTADO3.Text)
                registro = comando.ExecuteNonQuery()

                Dim comandoX As OleDbCommand
                Dim registroX As Integer
                comandoX = New OleDbCommand("update DATOS set T1 = ? where id = 52", conexionX)
                comandoX.Parameters.AddWithValue("@codigo", TextBox_CODE.Text)
                registroX = comandoX.ExecuteNonQuery()
            Catch ex2 As Exception
                MsgBox("Error: " & ex2.Message.ToString, MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Close()
            Form_PRINCIPAL.DataGridView2.Item(1, 51).Value = "PAGADO"
            Form_PRINCIPAL.DataGridView2.Item(4, 51).Value = TextBox_CODE.Text
            Form_PRINCIPAL.Refresh()
        End If
        TextBox3.Text = ""
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        intentos4 = intentos4 + 1
        If intentos4 >= 3 Then
            MsgBox("Muchos intentos fallidos, se Cerrará el Sistema.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            Me.Close()
        End If
        TextBox4.Focus()
        If TextBox4.Text = "7315899" Then
            CheckBox4.Checked = False
            Button4.Visible = False
            TextBox4.Visible = False
            Label_ESTADO4.Text = "PAGADO"
            Try
                conexionX.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
            Catch ex1 As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Open()
            Try
                Dim comando As OleDbCommand
                Dim registro As Integer
                comando = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 53", conexionX)
                comando.Parameters.AddWithValue("@estado", Label_ESTADO4.Text)
                registro = comando.ExecuteNonQuery()

                Dim comandoX As OleDbCommand
                Dim registroX As Integer
                comandoX = New OleDbCommand("update DATOS set T1 = ? where id = 53", conexionX)
                comandoX.Parameters.AddWithValue("@codigo", TextBox_CODE.Text)
                registroX = comandoX.ExecuteNonQuery()
            Catch ex2 As Exception
                MsgBox("Error: " & ex2.Message.ToString, MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Close()
            Form_PRINCIPAL.DataGridView2.Item(1, 52).Value = "PAGADO"
            Form_PRINCIPAL.DataGridView2.Item(4, 52).Value = TextBox_CODE.Text
            Form_PRINCIPAL.Refresh()
        End If
        TextBox4.Text = ""
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        intentos5 = intentos5 + 1
        If intentos5 >= 3 Then
            MsgBox("Muchos intentos fallidos, se Cerrará el Sistema.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            Me.Close()
        End If
        TextBox5.Focus()
        If TextBox5.Text = "8877621" Then
            CheckBox5.Checked = False
            Button5.Visible = False
            TextBox5.Visible = False
            Label_ESTADO5.Text = "PAGADO"
            Try
                conexionX.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
            Catch ex1 As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Open()
            Try
                Dim comando As OleDbCommand
                Dim registro As Integer
                comando = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 54", conexionX)
                comando.Parameters.AddWithValue("@estado", Label_ESTADO5.Text)
                registro = comando.ExecuteNonQuery()

                Dim comandoX As OleDbCommand
                Dim registroX As Integer
                comandoX = New OleDbCommand("update DATOS set T1 = ? where id = 54", conexionX)
                comandoX.Parameters.AddWithValue("@codigo", TextBox_CODE.Text)
                registroX = comandoX.ExecuteNonQuery()
            Catch ex2 As Exception
                MsgBox("Error: " & ex2.Message.ToString, MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Close()
            Form_PRINCIPAL.DataGridView2.Item(1, 53).Value = "PAGADO"
            Form_PRINCIPAL.DataGridView2.Item(4, 53).Value = TextBox_CODE.Text
            Form_PRINCIPAL.Refresh()
        End If
        TextBox5.Text = ""
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        intentos6 = intentos6 + 1
        If intentos6 >= 3 Then
            MsgBox("Muchos intentos fallidos, se Cerrará el Sistema.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            Me.Close()
        End If
        TextBox6.Focus()
        If TextBox6.Text = "1325733" Then
            CheckBox6.Checked = False
            Button6.Visible = False
            TextBox6.Visible = False
            Label_ESTADO6.Text = "PAGADO"
            Try
                conexionX.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;" & "Data Source = C:\VELNOTOR\GYM\DATA\DBA.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
            Catch ex1 As Exception
                MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Open()
            Try
                Dim comando As OleDbCommand
                Dim registro As Integer
                comando = New OleDbCommand("update DATOS set BASES_DE_DATOS = ? where id = 55", conexionX)
                comando.Parameters.AddWithValue("@estado", Label_ESTADO6.Text)
                registro = comando.ExecuteNonQuery()

                Dim comandoX As OleDbCommand
                Dim registroX As Integer
                comandoX = New OleDbCommand("update DATOS set T1 = ? where id = 55", conexionX)
                comandoX.Parameters.AddWithValue("@codigo", TextBox_CODE.Text)
                registroX = comandoX.ExecuteNonQuery()
            Catch ex2 As Exception
                MsgBox("Error: " & ex2.Message.ToString, MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
            End Try
            conexionX.Close()
            Form_PRINCIPAL.DataGridView2.Item(1, 54).Value = "PAGADO"
            Form_PRINCIPAL.DataGridView2.Item(4, 54).Value = TextBox_CODE.Text
            Form_PRINCIPAL.Refresh()
        End If
        TextBox6.Text = ""
    End Sub

    ''' <summary>
    ''' Button7 is enabled only when the whole text equals a fixed literal, and the box is then
    ''' cleared. Setting Text here raises TextChanged again with an empty string, and that empty
    ''' string matches neither branch.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles TextBox7.TextChanged
        If TextBox7.Text = "code77xp" Then
            Button7.Enabled = True
            TextBox7.Text = ""
        End If
        ' Caps the input: typing a tenth character of anything that did not match clears the box.
        If Len(TextBox7.Text) >= 10 Then
            TextBox7.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Shows Form_LOGO modally and only then locks everything again, so each use needs Button7 to
    ''' be re-enabled through TextBox7.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Form_LOGO.ShowDialog()
        Button7.Enabled = False
        TextBox7.ReadOnly = True
        contarVX = 0
    End Sub

    ''' <summary>
    ''' The sixth double-click is the first to pass the check, since 6 &gt; 5, and it makes TextBox7
    ''' writable. Later double-clicks only keep raising the count until Button7 or FormClosing
    ''' resets it.
    ''' </summary>
    Private Sub TextBox7_DoubleClick(sender As Object, e As EventArgs) Handles TextBox7.DoubleClick
        contarVX = contarVX + 1
        If contarVX > 5 Then
            TextBox7.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' The eleventh click, where 11 &gt; 10, shows TextBox7 and gives the form a border and a
    ''' maximize box. This is the first step before the double-clicks and the literal can take
    ''' effect.
    ''' </summary>
    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click
        OTRO_INTENTO = OTRO_INTENTO + 1
        If OTRO_INTENTO > 10 Then
            TextBox7.Visible = True
            Me.MaximizeBox = True
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
        End If
    End Sub

    ''' <summary>
    ''' Resets the Label8 count and the layout before closing. FormClosing sets the same size again
    ''' and then applies the VENCIDO exit check.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        OTRO_INTENTO = 0
        Me.WindowState = FormWindowState.Normal
        Me.MaximizeBox = False
        ' StartPosition only takes effect when the form is next shown; it does not move a form
        ' that is already open.
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.FormBorderStyle = FormBorderStyle.None
        Dim sz As Size
        sz.Width = 735 * CurrentAutoScaleDimensions.Width / 6
        sz.Height = 345 * CurrentAutoScaleDimensions.Height / 13
        Me.Size = sz
        Me.Close()
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

    End Sub
End Class
