''' <summary>
''' FOTO01 hands its picture to PictureBox1 when Label_enviar_a is "form6".
''' </summary>
Public Class Form_EDITAR

End Class
