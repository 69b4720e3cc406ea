''' <summary>
''' FOTO01 hands its picture to PictureBox1 when Label_enviar_a is "form5".
''' </summary>
Public Class Form_NUEVO

End Class
