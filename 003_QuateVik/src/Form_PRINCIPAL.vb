Imports System.Data.OleDb
Imports System.IO

Public Class Form_PRINCIPAL

    Dim conexionX As New OleDbConnection()
    Dim conexion As New OleDbConnection()

    ''' <summary>
    ''' Loads DATOS into DataGridView2 and USUARIOS into DataGridView3 (read by every screen by
    ''' column and row), the centre name and the logos.
    ''' </summary>
    Private Sub Form_PRINCIPAL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cargar_datos()
        Label12.Text = importa_descifrado(My.Settings.CENTRO_TEXTO)
        cargar_logos()
    End Sub

    ' Also before each sale: the sale screen takes prices and stock from DataGridView2.
    Private Sub cargar_datos()
        Dim ds As DataTable
        Dim SQL As String
        Try
            conexionX.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DBA.mdb"
            conexionX.Open()
            SQL = "select * from DATOS"
            Dim da As New OleDb.OleDbDataAdapter(SQL, conexionX)
            ds = New DataTable
            da.Fill(ds)
            DataGridView2.DataSource = ds
            SQL = "select * from USUARIOS"
            Dim db As New OleDb.OleDbDataAdapter(SQL, conexionX)
            ds = New DataTable
            db.Fill(ds)
            DataGridView3.DataSource = ds
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR")
        End Try
        conexionX.Close()
    End Sub

    ''' <summary>
    ''' cx98 is the ticket logo (Module1 prints it), cx99 the screen logo, cx90 the e-mail header.
    ''' </summary>
    Public Sub cargar_logos()
        PictureBox4.Image = cargar_imagen("C:\VELNOTOR\GYM\DATA\cx98.mdb")
        PictureBox5.Image = cargar_imagen("C:\VELNOTOR\GYM\DATA\cx99.mdb")
        PictureBox6.Image = cargar_imagen("C:\VELNOTOR\GYM\DATA\cx90.mdb")
    End Sub

    ' Read through a copy in memory, so Form_LOGO can overwrite the file while it is shown.
    Private Function cargar_imagen(ByVal archivo As String) As Image
        If File.Exists(archivo) = False Then Return Nothing
        Return Image.FromStream(New MemoryStream(File.ReadAllBytes(archivo)))
    End Function

    ''' <summary>
    ''' Shows the member whose number is typed: name, status, number, since and expiry, which
    ''' VENTAS_x_SOCIO reads. Clearing the box clears the member.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        Label8.Text = ""
        Label4.Text = ""
        Label7.Text = ""
        LabelALTA.Text = ""
        Label10.Text = ""
        Button5.Enabled = False
        If TextBox4.Text = "" Then Exit Sub

        Dim tabla As New DataTable
        Try
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb"
            conexion.Open()
            Dim adaptador As New OleDbDataAdapter("select id, nom_cliente, vig_cliente, ini_cliente from CLIENTES where id = ?", conexion)
            adaptador.SelectCommand.Parameters.AddWithValue("?", TextBox4.Text)
            adaptador.Fill(tabla)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "VELNOTOR")
        End Try
        conexion.Close()
        If tabla.Rows.Count = 0 Then Exit Sub

        Label8.Text = tabla.Rows(0)("nom_cliente").ToString
        Label7.Text = tabla.Rows(0)("id").ToString
        If Not IsDBNull(tabla.Rows(0)("ini_cliente")) Then LabelALTA.Text = CDate(tabla.Rows(0)("ini_cliente")).ToString("dd/MM/yyyy")
        If Not IsDBNull(tabla.Rows(0)("vig_cliente")) Then
            Label10.Text = CDate(tabla.Rows(0)("vig_cliente")).ToString("dd/MM/yyyy")
            ' As Form_REGISTRO decides it: expiring today or earlier is VENCIDO.
            If CDate(tabla.Rows(0)("vig_cliente")).Date > Now.Date Then
                Label4.Text = "VIGENTE"
            Else
                Label4.Text = "VENCIDO"
            End If
        End If
        Button5.Enabled = True
    End Sub

    ' The check-in screen stays open beside the main form (Form_REGISTRO hides itself on closing).
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form_REGISTRO.Show()
    End Sub

    ' Each dialog below is disposed once closed, so that the next opening gets a new one, as the first
    ' (Mono reuses a closed dialog with new handles: its grids raise their handlers before Load).
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        cargar_datos()
        Form_DIRECTA.ShowDialog()
        Form_DIRECTA.Dispose()
    End Sub

    ' Form_CONSULTA's designer leaves the form disabled; its opener enables it.
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form_CONSULTA.Enabled = True
        Form_CONSULTA.ShowDialog()
        Form_CONSULTA.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Form_ADMIN.ShowDialog()
        Form_ADMIN.Dispose()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        VENTAS_x_SOCIO.ShowDialog()
        VENTAS_x_SOCIO.Dispose()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        vencidos_foto.ShowDialog()
        vencidos_foto.Dispose()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        FORM_MILETOR.ShowDialog()
        FORM_MILETOR.Dispose()
    End Sub

    ' codigo_act counts its 30 seconds from a field set once per instance, so it gets a new one
    ' each time (Show: closing disposes it).
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        codigo_act.Show()
    End Sub
End Class
