Imports System.IO

''' <summary>
''' Stores a chosen image as one of the logo files Form_PRINCIPAL loads, and reloads them there.
''' </summary>
Public Class Form_LOGO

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
