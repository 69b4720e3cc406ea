Imports System.Data.OleDb
Imports AForge.Video
Imports AForge.Video.DirectShow
Partial Public Class Form_ADMIN
    Inherits System.Windows.Forms.Form

    'Validar solo numeros en campos de texto
    Private Sub TextBox_MEMC4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_MEMC4.KeyPress
        ' InStr returns 0 only when the key is not in the allowed list. Backspace Chr(8) and Enter
        ' Chr(13) stay in that list so users can still erase and confirm.
        If InStr(1, "1234567890" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = "" 'el caracter tecleado es anulado
        End If
    End Sub
    ''' <summary>
    ''' Same filter as TextBox_MEMC4. The five handlers each repeat the allowed list, so a change to
    ''' it must be made in all of them.
    ''' </summary>
    Private Sub TextBox_MEMC5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_MEMC5.KeyPress
        If InStr(1, "1234567890" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = "" 'el caracter tecleado es anulado
        End If
    End Sub
    Private Sub TextBox_MEMC6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_MEMC6.KeyPress
        If InStr(1, "1234567890" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = "" 'el caracter tecleado es anulado
        End If
    End Sub
    Private Sub TextBox_MEMC7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_MEMC7.KeyPress
        If InStr(1, "1234567890" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = "" 'el caracter tecleado es anulado
        End If
    End Sub
    Private Sub TextBox_MEMC8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox_MEMC8.KeyPress
        If InStr(1, "1234567890" + Chr(8) + Chr(13), e.KeyChar) = 0 Then
            e.KeyChar = "" 'el caracter tecleado es anulado
        End If
    End Sub


End Class
