''' <summary>
''' Sends the overdue-payment e-mail to the member Form_CONSULTA put in the boxes, through
''' Form_REGISTRO's own image and mail code (a new instance, so the check-in screen is left as is).
''' </summary>
Public Class ENVIAR_CORREO_VENCIDOS_PERSONALIZADO

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Cursor = Cursors.WaitCursor
        Using registro As New Form_REGISTRO
            registro.PictureBox_ENCABEZADO.Image = Form_PRINCIPAL.PictureBox6.Image
            registro.crear_imagen_VENCIDO()
            registro.enviar_correo_VENCIDO("Pago VENCIDO: " & TextBox_NUM_CLIENTE.Text, "", TextBox_CORREO.Text, "", "", "", "", "", "", "C:\VELNOTOR\gym\tic\VENCIDO.png")
        End Using
        Me.Cursor = Cursors.Default
        MsgBox("Correo procesado.", MsgBoxStyle.Information, "VELNOTOR")
        Me.Close()
    End Sub
End Class
