' Lists the clients whose vig_cliente date is today and shows each one's photo. Load reads the
' matching CLIENTES rows into the grid, shows the count, and puts the first row's id into Label4.
' Changing Label4's text is what loads the photo, so both Load and the grid's selection handler
' drive the picture only through Label4. The activate_1 flag stays False during Load, so selection
' events raised while the grid is being bound do not change Label4.
Imports System.Data.OleDb
Imports System.IO

Public Class vencidos_foto

    ''' <summary>
    ''' Opened and closed only inside Load.
    ''' </summary>
    Dim conexionCONSULTA As New OleDbConnection()
    ''' <summary>
    ''' Set to True on the first Activated event, which comes after Load has finished binding the
    ''' grid.
    ''' </summary>
    Dim activate_1 As Boolean
    Public iii As Integer

    Private Sub vencidos_foto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        activate_1 = False
        DataGridView1.DataSource = Nothing
        Label4.Text = ""
        PictureBox1.Image = Form_PRINCIPAL.PictureBox5.Image

        Dim tableUSUARIOS As DataTable

        'Conectamos con la base de datos
        Try
            conexionCONSULTA.ConnectionString =
                "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" &
                "C:\VELNOTOR\GYM\DATA\DATA1.mdb;" &
                "Jet OLEDB:Database Password='DB_PASSWORD'"

        Catch ex As Exception
            'Si hubiese algún error de conexión lo avisamos
            MsgBox("Error.", MsgBoxStyle.Critical, "VELNOTOR // ERROR CRITICO")
        End Try
        Clipboard.Clear()

        ' This call is outside both Try blocks, so a failure to open leaves Load with an
        ' exception.
        conexionCONSULTA.Open()

        Try
            Dim CONSULTA As String = ""
            ' Access needs a date literal between # signs in month/day/year order, so this matches
            ' only rows whose vig_cliente equals today's date.
            CONSULTA = "SELECT * FROM CLIENTES WHERE vig_cliente =#" &
                Now.Date.ToString("MM/dd/yyyy") & "#"

            Dim adaptadorUSUARIOS As New OleDbDataAdapter(CONSULTA, Me.conexionCONSULTA)

            tableUSUARIOS = New DataTable
            adaptadorUSUARIOS.Fill(tableUSUARIOS)
            DataGridView1.DataSource = tableUSUARIOS
            Label2.Text = DataGridView1.RowCount
            ' Zero rows means the data source is cleared and the column setup is skipped. The
            ' setup looks columns up by name and by index (0, 1, 5, 8, 9), which assumes the
            ' column order that SELECT * returns.
            If DataGridView1.RowCount - 1 < 0 Then
                DataGridView1.DataSource = Nothing
            Else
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
                ' After this sort, row 0 holds the lowest value in the first column, and that
                ' row's id is the one Load shows.
                DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
                DataGridView1.AllowUserToResizeColumns = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR // 1000")
        End Try

        ' The Catch handles any query error, so the connection is still closed.
        conexionCONSULTA.Close()

        ' Label4 is set here because selection events are still ignored at this point. Setting it
        ' raises TextChanged, which loads the photo.
        If DataGridView1.RowCount > 0 Then
            Label4.Text = DataGridView1.Item("id", 0).Value.ToString
        End If
    End Sub
    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If activate_1 = True Then
            If DataGridView1.RowCount >= 0 Then
                If DataGridView1.CurrentCell.RowIndex >= 0 Then
                    Label4.Text = DataGridView1.Item("id", DataGridView1.CurrentCell.RowIndex).Value.ToString

                End If
            End If
        End If
    End Sub

    Private Sub vencidos_foto_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        activate_1 = True
    End Sub
    ''' <summary>
    ''' Both buttons start hidden. Button1 appears whenever there is an id. Button2 appears only
    ''' when that id has no image file.
    ''' </summary>
    Private Sub Label4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.TextChanged
        Button1.Visible = False
        Button2.Visible = False
        If Label4.Text = "" Then
        Else
            Button1.Visible = True

            Dim ss As String
            ss = "c:\velnotor\gym\IMG\" & Label4.Text & ".bmp"
            ' The previous image is disposed before the new one is loaded, so each id change
            ' releases the bitmap it replaces.
            Dim oldImage As System.Drawing.Image = PictureBox2.Image
            PictureBox2.Image = Nothing
            If oldImage IsNot Nothing Then oldImage.Dispose()
            If File.Exists(ss) Then
                Dim Fs As System.IO.FileStream = New System.IO.FileStream("c:\velnotor\gym\IMG\" & Label4.Text & ".bmp", IO.FileMode.Open, System.IO.FileAccess.Read)
                Try
                    PictureBox2.Image = System.Drawing.Bitmap.FromStream(Fs)
                Finally
                    Fs.Close()
                End Try

            Else
                PictureBox2.Image = Nothing
                Button2.Visible = True
            End If
        End If
    End Sub
End Class
