' Stand-in for AForge.Video.DirectShow (AForge.Video.DirectShow.dll): a webcam is a device, so this
' lists one stand-in camera whose frames are drawn here (the time on a plain picture), 10 a second
' from Start until Stop.
Imports System.Threading
Imports AForge.Video

Namespace AForge.Video.DirectShow

    Public Class FilterCategory
        Public Shared ReadOnly VideoInputDevice As New Guid("860BB310-5D01-11D0-BD3B-00A0C911CE86")
    End Class

    Public Class FilterInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MonikerString As String
        Public Sub New(monikerString As String)
            Me.MonikerString = monikerString
            Name = "Cámara de prueba"
        End Sub
    End Class

    Public Class FilterInfoCollection
        Inherits ObjectModel.ReadOnlyCollection(Of FilterInfo)
        Public Sub New(category As Guid)
            MyBase.New(New List(Of FilterInfo))
            If category = FilterCategory.VideoInputDevice Then Items.Add(New FilterInfo("@device:pnp:stand-in-camera"))
        End Sub
    End Class

    Public Class VideoCaptureDevice
        Public Event NewFrame As NewFrameEventHandler
        Private ReadOnly Moniker As String
        Private Clock As Timer
        Private Context As SynchronizationContext
        Private Running As Boolean

        Public Sub New(deviceMoniker As String)
            Moniker = deviceMoniker
        End Sub

        Public Sub Start()
            If Running Then Return
            Running = True
            ' Frames reach the handlers on the thread that started the device when it has a
            ' message loop (a form), else on the timer's thread.
            Context = SynchronizationContext.Current
            Clock = New Timer(Sub(s) If Context Is Nothing Then Deliver(Nothing) Else Context.Post(AddressOf Deliver, Nothing), Nothing, 0, 100)
        End Sub

        Public Sub [Stop]()
            Running = False
            If Clock IsNot Nothing Then Clock.Dispose()
            Clock = Nothing
        End Sub

        Private Sub Deliver(state As Object)
            If Not Running Then Return
            Using frame As New Bitmap(640, 480), g = Graphics.FromImage(frame), f As New Font(FontFamily.GenericSansSerif, 28)
                Dim t = DateTime.Now
                g.Clear(Color.SteelBlue)
                g.FillEllipse(Brushes.Gold, 20 + t.Millisecond * 500 \ 1000, 300, 100, 100)
                g.DrawString(t.ToString("HH:mm:ss.f"), f, Brushes.White, 20, 20)
                g.DrawString(Moniker, f, Brushes.White, 20, 80)
                RaiseEvent NewFrame(Me, New NewFrameEventArgs(frame))
            End Using
        End Sub
    End Class

End Namespace
