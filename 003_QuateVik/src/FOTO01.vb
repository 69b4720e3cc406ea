' Shows a mirrored live view from a DirectShow video input device, lets the user freeze a
' snapshot, and hands that snapshot to another form. Load lists the devices, starts the camera and
' wires CAPTURAR. CAPTURAR copies each frame on the capture thread and posts it to MostrarCuadro
' on the UI thread. The snapshot is shared through PictureBox2 and the public foto1, foto2 and
' foto3 fields, which MostrarCuadro checks before disposing an old frame. Button3 reads
' Label_enviar_a to pick the destination, and closing the form stops the camera.
Imports AForge.Video
Imports AForge.Video.DirectShow
Public Class FOTO01
    Dim Dispositivos As FilterInfoCollection
    Dim FuenteDeVideo As VideoCaptureDevice
    Dim CAMARA As VideoCaptureDevice
    Dim BMP As Bitmap
    Public foto1, foto2, foto3 As Drawing.Bitmap
    Private Sub FOTO01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' foto1 is public, so a caller can set it before the form loads and it shows here as the
        ' current snapshot.
        PictureBox2.Image = foto1

        ComboBoxDISP.Items.Clear()
        Dispositivos = New FilterInfoCollection(AForge.Video.DirectShow.FilterCategory.VideoInputDevice) ' EN ELLA VAN TODOS LOS DISPOSITIVOS 
        For Each Dispositivo As FilterInfo In Dispositivos
            ComboBoxDISP.Items.Add(Dispositivo.Name)
        Next
        ComboBoxDISP.Refresh()
        For i = 0 To ComboBoxDISP.Items.Count - 1
            If My.Settings.camera1 = ComboBoxDISP.Items(i) Then
            End If
        Next
        If ComboBoxDISP.Items.Count > 0 Then
            ComboBoxDISP.SelectedIndex = 0
            ComboBoxDISP.Text = My.Settings.camera1
            ComboBoxDISP.Refresh()
            My.Settings.camera1 = ComboBoxDISP.Text
            My.Settings.Save()

            ' Indexing Dispositivos by the combo index works because the items were added in the
            ' same order as the collection.
            CAMARA = New VideoCaptureDevice(Dispositivos.Item(ComboBoxDISP.SelectedIndex).MonikerString)
            AddHandler CAMARA.NewFrame, New NewFrameEventHandler(AddressOf CAPTURAR)
            CAMARA.Start()
        Else
            MsgBox("Cámara desconectada, conecte la cámara e intente de nuevo.")
            ' CAMARA stays Nothing on this path, so the Stop call in FormClosing throws and its
            ' Try absorbs it.
            Me.Close()
        End If
    End Sub
   
   
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        PictureBox2.Image = PictureBox1.Image
        ' All three fields reference the same live-frame Bitmap, which keeps MostrarCuadro from
        ' disposing it when the next frame replaces it.
        foto1 = PictureBox2.Image
        foto2 = PictureBox2.Image
        foto3 = PictureBox2.Image
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        If Label_enviar_a.Text = "form5" Then
            Form_NUEVO.PictureBox1.Image = foto1
        End If
        If Label_enviar_a.Text = "form6" Then
            Form_EDITAR.PictureBox1.Image = foto2
        End If
        ' The "form2" destination receives the snapshot in two picture boxes, PictureBox3 and
        ' PictureBox6.
        If Label_enviar_a.Text = "form2" Then
            Form_REGISTRO.PictureBox3.Image = foto2
        End If
        If Label_enviar_a.Text = "form2" Then
            Form_REGISTRO.PictureBox6.Image = foto2
        End If
        Me.Close()
    End Sub

    Private Sub CAPTURAR(ByVal sender As Object, ByVal eventArgs As AForge.Video.NewFrameEventArgs)

        ' The frame is cloned so this copy can be kept after the handler returns; flipping on X
        ' shows the user a mirror image.
        Dim cuadro As Bitmap = DirectCast(eventArgs.Frame.Clone(), Bitmap)

        cuadro.RotateFlip(RotateFlipType.RotateNoneFlipX)
        ' The clone is posted to the UI thread because the controls must not be touched from the
        ' capture thread.
        Me.BeginInvoke(New Action(Of Bitmap)(AddressOf MostrarCuadro), cuadro)

    End Sub

    Private Sub MostrarCuadro(ByVal cuadro As Bitmap)
        Dim anterior As Bitmap = BMP
        BMP = cuadro
        PictureBox1.Image = BMP
        ' The replaced frame is disposed only if no snapshot still references it; without this,
        ' one bitmap would leak per frame.
        If anterior IsNot Nothing AndAlso anterior IsNot PictureBox2.Image AndAlso anterior IsNot foto1 AndAlso anterior IsNot foto2 AndAlso anterior IsNot foto3 Then
            anterior.Dispose()
        End If
    End Sub

    Private Sub FOTO01_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            CAMARA.Stop()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_MouseEnter(sender As Object, e As EventArgs) Handles Button2.MouseEnter
        ' The hover handlers swap the yellow and white button images.
        Button2.BackgroundImage = My.Resources.selfie_amarillo1
        Button2.Refresh()
    End Sub

    Private Sub Button2_MouseLeave(sender As Object, e As EventArgs) Handles Button2.MouseLeave
        Button2.BackgroundImage = My.Resources.selfie_blanco1
        Button2.Refresh()
    End Sub

    Private Sub Button3_MouseEnter(sender As Object, e As EventArgs) Handles Button3.MouseEnter
        Button3.BackgroundImage = My.Resources.cerrar_amarillo1
        Button3.Refresh()
    End Sub

    Private Sub Button3_MouseLeave(sender As Object, e As EventArgs) Handles Button3.MouseLeave
        Button3.BackgroundImage = My.Resources.cerrar_blanco1
        Button3.Refresh()
    End Sub
End Class
