''' <summary>
''' Sends the overdue-payment e-mail to the member Form_CONSULTA put in the boxes, through
''' Form_REGISTRO's own image and mail code (a new instance, so the check-in screen is left as is).
''' </summary>
Public Class ENVIAR_CORREO_VENCIDOS_PERSONALIZADO

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.WaitCursor
        Using registro As New Form_REGISTRO
            registro.PictureBox_ENCABEZADO.Image = Form_PRINCIPAL.PictureBox6.Image
            ' The notice greets the member and gives the expiry, as the check-in look-up leaves them.
            Dim conexion As New OleDb.OleDbConnection
            conexion.ConnectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=C:\VELNOTOR\GYM\DATA\DATA1.mdb"
            Dim tabla As New DataTable
            Dim adaptador As New OleDb.OleDbDataAdapter("select nom_cliente, vig_cliente from CLIENTES where id = ?", conexion)
            adaptador.SelectCommand.Parameters.AddWithValue("?", TextBox_NUM_CLIENTE.Text)
            adaptador.Fill(tabla)
            If tabla.Rows.Count > 0 Then
                registro.nombre_usuario1 = tabla.Rows(0)("nom_cliente").ToString
                registro.fecha_vencimiento1 = tabla.Rows(0)("vig_cliente")
            End If
            registro.crear_imagen_VENCIDO()
            registro.enviar_correo_VENCIDO("Pago VENCIDO: " & TextBox_NUM_CLIENTE.Text, "", TextBox_CORREO.Text, "", "", "", "", "", "", "C:\VELNOTOR\gym\tic\VENCIDO.png")
        End Using
        Me.Cursor = Cursors.Default
        MsgBox("Correo procesado.", MsgBoxStyle.Information, "VELNOTOR")
        Me.Close()
    End Sub
End Class
