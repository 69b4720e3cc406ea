''' <summary>
''' Checks a user of USUARIOS (Form_PRINCIPAL.DataGridView3: 1 USUARIO_DB, 2 CONTRA_DB, 3 TIPO_DB)
''' and fills the main form's session labels. Label3 holds the caller's code ("1".."6"); every
''' caller logs in the same way and reads the labels after the dialog closes.
''' </summary>
Public Class Form_LOGIN

    Private Sub Form_LOGIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.Items.Clear()
        For i = 0 To Form_PRINCIPAL.DataGridView3.Rows.Count - 1
            If Form_PRINCIPAL.DataGridView3(1, i).Value.ToString <> "" Then ComboBox1.Items.Add(Form_PRINCIPAL.DataGridView3(1, i).Value.ToString)
        Next
        If ComboBox1.Items.Count > 0 Then ComboBox1.SelectedIndex = 0
        TextBox1.Text = ""
        Me.ActiveControl = TextBox1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text <> "" Then
            For i = 0 To Form_PRINCIPAL.DataGridView3.Rows.Count - 1
                If Form_PRINCIPAL.DataGridView3(1, i).Value.ToString = ComboBox1.Text And Form_PRINCIPAL.DataGridView3(2, i).Value.ToString = TextBox1.Text Then
                    Form_PRINCIPAL.Label_NU.Text = ComboBox1.Text
                    Form_PRINCIPAL.Label_TU.Text = Form_PRINCIPAL.DataGridView3(3, i).Value.ToString
                    Me.Close()
                    Exit Sub
                End If
            Next
        End If
        MsgBox("Usuario o contraseña incorrectos.", MsgBoxStyle.Exclamation, "VELNOTOR")
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
