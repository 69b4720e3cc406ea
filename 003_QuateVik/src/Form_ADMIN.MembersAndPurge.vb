' Admin-form handlers for member upkeep, built on one shared OleDb connection, conexionCONSULTA,
' that each database handler re-points, closes if open, opens, and closes again. Button6 lists
' members whose validity ended 90 or more days ago into DataGridView3 and enables Button7. Button7
' then deletes exactly the ids shown in that grid, so Button6 must run first. Button10 fills
' DataGridView1 with one of six expiry views chosen in ListBox1. Button8 opens the login dialog
' and unlocks TabControl1 only for an ADMINISTRADOR session; the other handlers filter keystrokes
' or feed buscar_ventas.
Imports System.Data.OleDb
Imports System.ComponentModel

Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Labels used below: Label85 and Label86 show Button10's dates, Label95 the month number,
    ''' Label97 and Label98 the current-month window, Label104 the filter description, and Label106
    ''' the purge row count.
    ''' </summary>
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label

    Private Sub TextBox_SEMANA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_SEMANA.KeyPress
        ' InStr returns 0 when the key is not in the allowed set, and a KeyChar of Chr(0) discards
        ' it. For example, "a" gives 0 and is dropped, while "7" gives 7 and is kept. Backspace
        ' and Enter are listed so editing still works.
        If InStr(1, "1234567890" & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub TextBox_VISITA_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_VISITA.KeyPress
        ' Same digits, Backspace and Enter filter as TextBox_SEMANA.
        If InStr(1, "1234567890" & vbBack & vbCr, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' SetDefaultPrinter receives the selected printer name, and TextBox_IMP then shows the
        ' same name.
        SetDefaultPrinter(ComboBox1.Text)
        TextBox_IMP.Text = ComboBox1.Text
    End Sub

    Private Sub ComboBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub ComboBox_T2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_T2.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub ComboBox_T3_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_T3.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub ComboBox_T4_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_T4.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub ComboBox_T5_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_T5.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub ComboBox_T6_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_T6.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub ComboBox_T7_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_T7.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub ComboBox_T8_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_T8.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub ComboBox_T9_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox_T9.KeyPress
        e.KeyChar = CChar("")
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click

        Me.Cursor = Cursors.WaitCursor

        Try
            ' The connection string is assigned before the open check below. If the shared
            ' connection is still open, the setter raises, the Catch reports it, and the previous
            ' string stays in use.
            conexionCONSULTA.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "MILETOR-SYSTEMS // ERROR CRITICO")
        End Try

        If conexionCONSULTA.State = ConnectionState.Open Then
            ' Open raises on a connection that is already open, so any state left by another
            ' handler is closed first.
            conexionCONSULTA.Close()
        End If

        Clipboard.Clear()

        conexionCONSULTA.Open()

        Dim vfecha As DateTime = New Date(2016, 1, 28)
        Dim vfecha_transicional As DateTime = New Date(2016, 1, 28)

        vfecha = Now.Date
        ' The cutoff is today minus 90 days. For example, on day 100 of a year it is day 10, and a
        ' member whose validity ends on day 10 or earlier is listed.
        vfecha = vfecha.AddDays(-90)

        Label75.Text = vfecha.Day
        Label74.Text = vfecha.Month
        Label73.Text = vfecha.Year

        ' Access date literals between # are read month first, so the text that the query below
        ' concatenates must stay in MM/dd/yyyy order.
        Label67.Text = vfecha.ToString("MM/dd/yyyy")


        Try
            Dim consultar2 As New OleDbDataAdapter("SELECT * FROM CLIENTES WHERE vig_cliente <=#" & Label67.Text & "#", conexionCONSULTA)
            Dim tabla2 As New DataTable
            consultar2.Fill(tabla2)
            DataGridView3.DataSource = tabla2
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "MILETOR-SYSTEMS // 1000")
        End Try

        conexionCONSULTA.Close()

        ' These name and index lookups assume the grid is bound to the CLIENTES layout that the
        ' query above returns. Button10 labels index 5 as VIGENCIA, which is the column sorted
        ' next.
        DataGridView3.Columns("tel_cliente").Visible = False
        DataGridView3.Columns("cel_cliente").Visible = False
        DataGridView3.Columns("cor_cliente").Visible = False
        DataGridView3.Columns("estado").Visible = False
        DataGridView3.Columns("ini_cliente").Visible = False
        DataGridView3.Columns("dir_cliente").Visible = False
        DataGridView3.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView3.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView3.Columns(0).Width = 55
        DataGridView3.Columns(1).Width = 299
        DataGridView3.Columns(5).Width = 80
        DataGridView3.Columns(8).Width = 97
        DataGridView3.Columns(9).Width = 97

        ' A descending sort on the validity column puts the most recently expired members at the
        ' top.
        DataGridView3.Sort(DataGridView3.Columns(5), ListSortDirection.Descending)

        Label106.Text = ""
        Label106.Text = DataGridView3.RowCount

        ' Only a count above 1 enables Button7. A count of 0 or 1 unbinds the grid and reports
        ' that nothing older than 90 days was found.
        If DataGridView3.RowCount > 1 Then
            Button7.Enabled = True
        Else
            DataGridView3.DataSource = Nothing
            MsgBox("No se encontró clientes antigüos vencidos. (90 dias)", vbInformation + vbOKOnly, "MILETOR-SYSTEMS")
        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click

        Try
            conexionCONSULTA.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "MILETOR-SYSTEMS // ERROR CRITICO")
        End Try
        Clipboard.Clear()

        ' result is the yes/no answer applied to the current row, result_masivo is the single bulk
        ' answer, and bandera_masivo ensures the bulk question is asked only once.
        Dim result As MsgBoxResult = MsgBoxResult.No
        Dim result_masivo As MsgBoxResult = MsgBoxResult.No
        Dim bandera_masivo As Boolean = False

        If conexionCONSULTA.State = ConnectionState.Open Then
            conexionCONSULTA.Close()
        End If

        If MsgBox("DESEA INICIAR LA ELIMINACIÓN?", vbYesNo, "MILETOR-SYSTEMS") = vbYes Then

            conexionCONSULTA.Open()
            ' This holds the last row index, and the loop below runs inclusively up to it. For
            ' example, a RowCount of 3 visits rows 0, 1 and 2, and the bulk prompt offers to
            ' delete 3 elements.
            Dim filas_seleccionadas_aqui As Integer = DataGridView3.RowCount - 1

            Try
                ' Zero means the grid held at most one row, which Button6 already treats as having
                ' nothing to purge.
                If filas_seleccionadas_aqui > 0 Then
                    For contador0 = 0 To filas_seleccionadas_aqui
                        Dim socio_eliminar As String
                        socio_eliminar = DataGridView3.Item(0, contador0).Value.ToString     'socio

                        If socio_eliminar <> "" Then
                            ' The bulk question is asked at the first row with a non-empty id.
                            If bandera_masivo = False Then
                                result_masivo = MsgBox("Desea eliminar " & filas_seleccionadas_aqui + 1 & " elementos en un solo movimento?" & vbCr & "Al responder NO, se preguntará uno por uno.", vbYesNo, "MILETOR-SYSTEMS")
                                bandera_masivo = True
                                If result_masivo = MsgBoxResult.Yes Then
                                    ' result is never reset in bulk mode, so this Yes carries
                                    ' through every remaining row.
                                    result = MsgBoxResult.Yes
                                End If
                            End If

                            ' Answering No to the bulk question sets up one-by-one mode, where
                            ' result is replaced by a fresh answer for each row.
                            If result_masivo = MsgBoxResult.No Then
                                result = MsgBox("ELIMINAR? Num. Cliente:" & socio_eliminar, vbYesNo, "MILETOR-SYSTEMS")
                            End If

                            If result = MsgBoxResult.Yes Then
                                Me.Cursor = Cursors.WaitCursor
                                ' OleDb binds parameters by position, so the single ? receives the
                                ' value added next, whatever name it is given.
                                Dim dropearProyecto As New OleDbCommand("delete from CLIENTES where id = ?", conexionCONSULTA)
                                dropearProyecto.Parameters.AddWithValue("@id", socio_eliminar)
                                dropearProyecto.ExecuteNonQuery()

                                ' The wait cursor is reset and a confirmation shown only in
                                ' one-by-one mode. In bulk mode the wait cursor stays until the
                                ' end of the handler.
                                If result_masivo = MsgBoxResult.No Then
                                    Me.Cursor = Cursors.Default
                                    MsgBox("Eliminado.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
                                End If

                            End If

                        End If
                    Next

                    ' After the loop the grid is unbound and Button7 disabled, however many rows
                    ' were actually deleted, so Button6 must run again before another purge.
                    Button7.Enabled = False
                    Label106.Text = "0"
                    DataGridView3.DataSource = Nothing

                Else
                    MsgBox("No hay nada por borrar.", MsgBoxStyle.Information, "MILETOR-SYSTEMS")
                    DataGridView3.DataSource = Nothing
                    Button7.Enabled = False
                End If

            Catch ex As Exception
                ' Rows deleted before an exception stay deleted. The grid keeps its rows and
                ' Button7 stays enabled.
                MsgBox(ex.Message, vbCritical, "MILETOR-SYSTEMS // 1000")
            End Try

            conexionCONSULTA.Close()

        Else
            MsgBox("La operación fue cancelada.", vbInformation + vbOKOnly, "MILETOR-SYSTEMS")
        End If

        Me.Cursor = Cursors.Default


    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        ' Label3 on the login form is set to "1" before the form is shown modally. Label_TU is
        ' read only after the dialog closes.
        Form_LOGIN.Label3.Text = "1"
        Form_LOGIN.ShowDialog()
        Label68.Text = Form_PRINCIPAL.Label_TU.Text
    End Sub

    Private Sub Label68_TextChanged(sender As Object, e As EventArgs) Handles Label68.TextChanged

        ' The user type is re-read from Form_PRINCIPAL, not taken from the text that raised the
        ' event.
        Label68.Text = Form_PRINCIPAL.Label_TU.Text
        ' On an ADMINISTRADOR session the tabs unlock, Button8 is disabled, and the four user
        ' labels on Form_PRINCIPAL are cleared. Label68 keeps the value it already copied.
        If Label68.Text = "ADMINISTRADOR" Then
            TabControl1.Enabled = True
            Form_PRINCIPAL.Label_NU.Text = ""
            Form_PRINCIPAL.Label_CU.Text = ""
            Form_PRINCIPAL.Label_TU.Text = ""
            Form_PRINCIPAL.Label_PU.Text = ""
            Button8.Enabled = False
        End If

    End Sub

    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click

        Me.Cursor = Cursors.WaitCursor

        Try
            conexionCONSULTA.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb;Jet OLEDB:Database Password='YOUR_DB_PASSWORD'"
        Catch ex As Exception
            MsgBox("Error.", vbCritical, "MILETOR-SYSTEMS // ERROR CRITICO")
        End Try

        Clipboard.Clear()

        If conexionCONSULTA.State = ConnectionState.Open Then
            conexionCONSULTA.Close()
        End If
        conexionCONSULTA.Open()

        Dim vfecha As DateTime = New Date(2016, 1, 28)
        Dim vfecha_transicional As DateTime = New Date(2016, 1, 28)
        Dim vfecha_limite As DateTime

        vfecha = Now.Date
        vfecha_transicional = Now.Date
        ' This gives the first day of the current month, which Label86 displays.
        vfecha_transicional = New Date(vfecha_transicional.Year, vfecha_transicional.Month, 1)

        Label85.Text = vfecha_limite
        Label86.Text = vfecha_transicional

        Label76.Text = vfecha.ToString("MM/dd/yyyy")
        ' Today plus 4 days is the same upper bound that the "por VENCER" query uses.
        Label77.Text = vfecha.AddDays(4).ToString("MM/dd/yyyy")

        Dim mesActual As Integer = Now.Date.Month
        Dim anyoActual As Integer = Now.Date.Year

        Dim FINAL_DE_MES As String

        ' The month is padded to two digits, so month 3 gives "03/01/yyyy". CDate then parses that
        ' text using the current culture's date order.
        If mesActual < 10 Then
            FINAL_DE_MES = "0" & mesActual & "/01/" & anyoActual
        Else
            FINAL_DE_MES = mesActual & "/01/" & anyoActual
        End If

        Dim objetivo_primer_dia As Date = CDate(FINAL_DE_MES)

        Try
            Dim vigencia_virtual As Object = ""
            ' At most one of these blocks matches. A SelectedIndex outside 0 to 5 leaves the query
            ' text unset, and Fill below fails into the Catch.
            If ListBox1.SelectedIndex = 0 Then
                ' In this format string the characters 01 are copied literally. The window
                ' therefore runs from the first of the month through today, both inclusive.
                Label97.Text = Now.Date.AddDays(0).ToString("MM/01/yyyy")
                Label98.Text = Now.Date.AddDays(0).ToString("MM/dd/yyyy")
                vigencia_virtual = "SELECT * FROM CLIENTES WHERE vig_cliente BETWEEN #" & Now.Date.AddDays(0).ToString("MM/01/yyyy") & "# AND #" & Now.Date.AddDays(0).ToString("MM/dd/yyyy") & "#"
                Label104.Text = "Se muestra: VENCIDOS del mes actual."
            End If
            If ListBox1.SelectedIndex = 1 Then
                vigencia_virtual = "SELECT * FROM CLIENTES WHERE vig_cliente <=#" & Now.Date.ToString("MM/dd/yyyy") & "#"
                Label104.Text = "Se muestra: VENCIDOS Totales."
            End If
            If ListBox1.SelectedIndex = 2 Then
                vigencia_virtual = "SELECT * FROM CLIENTES WHERE vig_cliente =#" & Now.Date.ToString("MM/dd/yyyy") & "#"
                Label104.Text = "Se muestra: VENCIDOS el día de HOY."
            End If
            If ListBox1.SelectedIndex = 3 Then
                ' The window is tomorrow through four days ahead. For example, on the 10th it
                ' covers the 11th to the 14th, leaving out today and everything already expired.
                vigencia_virtual = "SELECT * FROM CLIENTES WHERE vig_cliente BETWEEN #" & Now.Date.AddDays(1).ToString("MM/dd/yyyy") & "# AND #" & Now.Date.AddDays(4).ToString("MM/dd/yyyy") & "#"
                Label104.Text = "Se muestra: Clientes por VENCER."
            End If
            If ListBox1.SelectedIndex = 4 Then
                vigencia_virtual = "SELECT * FROM CLIENTES WHERE vig_cliente >#" & Now.Date.AddDays(0).ToString("MM/dd/yyyy") & "#"
                Label104.Text = "Se muestra: Clientes VIGENTES."
            End If
            If ListBox1.SelectedIndex = 5 Then
                ' Reads the separate ELIMINADOS table, limited to FECHA values later than 150 days
                ' before today.
                vigencia_virtual = "SELECT * FROM ELIMINADOS WHERE FECHA >#" & Now.Date.AddDays(-150).ToString("MM/dd/yyyy") & "#"  'FECHA DE CORTE
                Label104.Text = "Se muestra: Clientes ELIMINADOS DE LA BASE DE DATOS."
            End If

            Dim consultar As New OleDbDataAdapter(vigencia_virtual, conexionCONSULTA)
            Dim tabla As New DataTable
            consultar.Fill(tabla)
            DataGridView1.DataSource = tabla

            Label9.Text = DataGridView1.RowCount
            ' This condition is true only when RowCount is 0; the grid is then unbound and the
            ' selected name in Label83 is cleared.
            If DataGridView1.RowCount - 1 < 0 Then
                DataGridView1.DataSource = Nothing
                Label83.Text = ""
            Else
                ' Indexes 0 to 4 return the CLIENTES layout. Index 5 returns the ELIMINADOS
                ' layout, where id is hidden and columns 1 and 2 get the widths that CLIENTES
                ' columns 0 and 1 get.
                If ListBox1.SelectedIndex < 5 Then
                    DataGridView1.Columns("tel_cliente").Visible = False
                    DataGridView1.Columns("cel_cliente").Visible = False
                    DataGridView1.Columns("cor_cliente").Visible = False
                    DataGridView1.Columns("estado").Visible = False
                    DataGridView1.Columns("ini_cliente").Visible = False
                    DataGridView1.Columns("dir_cliente").Visible = False
                    DataGridView1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    DataGridView1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    DataGridView1.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    DataGridView1.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    DataGridView1.Columns(0).Width = 55
                    DataGridView1.Columns(1).Width = 240
                    DataGridView1.Columns(5).Width = 80
                    DataGridView1.Columns(8).Width = 97
                    DataGridView1.Columns(9).Width = 97
                    ' The view is sorted by member number in ascending order.
                    DataGridView1.Sort(DataGridView1.Columns(0), ListSortDirection.Ascending)
                    DataGridView1.Columns(0).HeaderText = "SOCIO#"
                    DataGridView1.Columns(1).HeaderText = "NOMBRE"
                    DataGridView1.Columns(5).HeaderText = "VIGENCIA"
                    DataGridView1.Columns(8).HeaderText = "MEMBRESIA"
                    DataGridView1.Columns(9).HeaderText = "RESPONSABLE"
                    DataGridView1.AllowUserToResizeColumns = False
                Else
                    DataGridView1.Columns("id").Visible = False
                    DataGridView1.Columns(1).Width = 55
                    DataGridView1.Columns(2).Width = 240
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "MILETOR-SYSTEMS // 1000")
        End Try

        conexionCONSULTA.Close()

        Me.Cursor = Cursors.Default

    End Sub


    ''' <summary>
    ''' Maps the Spanish month name to its number. Text matching no month leaves Label95 unchanged,
    ''' and buscar_ventas still runs.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox12.SelectedIndexChanged

        ' Each comparison is exact and case-sensitive, and all twelve are tested even after one
        ' matches.
        If ComboBox12.Text = "ENERO" Then
            Label95.Text = "1"
        End If
        If ComboBox12.Text = "FEBRERO" Then
            Label95.Text = "2"
        End If
        If ComboBox12.Text = "MARZO" Then
            Label95.Text = "3"
        End If
        If ComboBox12.Text = "ABRIL" Then
            Label95.Text = "4"
        End If
        If ComboBox12.Text = "MAYO" Then
            Label95.Text = "5"
        End If
        If ComboBox12.Text = "JUNIO" Then
            Label95.Text = "6"
        End If
        If ComboBox12.Text = "JULIO" Then
            Label95.Text = "7"
        End If
        If ComboBox12.Text = "AGOSTO" Then
            Label95.Text = "8"
        End If
        If ComboBox12.Text = "SEPTIEMBRE" Then
            Label95.Text = "9"
        End If
        If ComboBox12.Text = "OCTUBRE" Then
            Label95.Text = "10"
        End If
        If ComboBox12.Text = "NOVIEMBRE" Then
            Label95.Text = "11"
        End If
        If ComboBox12.Text = "DICIEMBRE" Then
            Label95.Text = "12"
        End If

        buscar_ventas()

    End Sub

    Private Sub NumericUpDown5_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumericUpDown5.ValueChanged
        ' The spinner value offsets today by that many days, and a negative value gives a past
        ' date. The result is shown day first, unlike the month-first text used in the queries.
        TextBox3.Text = Now.Date.AddDays(NumericUpDown5.Value).ToString("dd/MM/yyyy")
        ' buscar_ventas runs after TextBox3 has been refreshed.
        buscar_ventas()
    End Sub


    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged

        ' Needs at least two rows. Reads column 1, the member name, of the current row into
        ' Label83.
        ' Mono also raises this while the grid is rebound, before a current cell exists.
        If DataGridView1.RowCount - 1 > 0 AndAlso DataGridView1.CurrentCell IsNot Nothing Then
            Dim X = DataGridView1.CurrentCell.RowIndex
            Label83.Text = DataGridView1.Item(1, X).Value.ToString
        End If

    End Sub

End Class
