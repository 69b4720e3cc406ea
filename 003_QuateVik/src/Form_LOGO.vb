Imports System.IO

''' <summary>
''' Stores a chosen image as one of the logo files Form_PRINCIPAL loads, and reloads them there; and
''' the gym's name (My.Settings.CENTRO_TEXTO, through exporta_cifrado), shown on the main form.
''' </summary>
Public Class Form_LOGO

    Private Sub Form_LOGO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TextBox1.Text = importa_descifrado(My.Settings.CENTRO_TEXTO)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        exporta_cifrado(TextBox1.Text)
        Form_PRINCIPAL.Label12.Text = importa_descifrado(My.Settings.CENTRO_TEXTO)
        MsgBox("Nombre guardado.", MsgBoxStyle.Information, "VELNOTOR")
    End Sub

    Private Sub guardar_logo(ByVal archivo As String)
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            File.Copy(OpenFileDialog1.FileName, archivo, True)
            Form_PRINCIPAL.cargar_logos()
            MsgBox("Logo guardado.", MsgBoxStyle.Information, "VELNOTOR")
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        guardar_logo("C:\VELNOTOR\GYM\DATA\cx99.mdb")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        guardar_logo("C:\VELNOTOR\GYM\DATA\cx98.mdb")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        guardar_logo("C:\VELNOTOR\GYM\DATA\cx90.mdb")
    End Sub
End Class
