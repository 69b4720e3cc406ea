' Stand-in for AForge.Video (AForge.Video.dll): the new-frame event types FOTO01 uses.
Namespace AForge.Video

    Public Delegate Sub NewFrameEventHandler(sender As Object, eventArgs As NewFrameEventArgs)

    Public Class NewFrameEventArgs
        Inherits EventArgs
        Public ReadOnly Property Frame As Bitmap
        Public Sub New(frame As Bitmap)
            Me.Frame = frame
        End Sub
    End Class

End Namespace
