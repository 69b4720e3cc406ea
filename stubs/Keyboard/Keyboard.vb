' Stand-in for My.Computer.Keyboard.NumLock (Visual Basic's Devices.Keyboard), which Mono's build always
' reads as False (QuateVik Form_REGISTRO, Num Lock). The keyboard here is the X server's: NumLock reads
' its Num Lock light through XKB in libX11.

Namespace My

    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property Keyboard As Keyboard
            Get
                Return New Keyboard
            End Get
        End Property
    End Class

    Friend Class Keyboard
        Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
        Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
        Private Declare Function XkbGetNamedIndicator Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As IntPtr, ByVal index As IntPtr, ByRef state As Integer, ByVal map As IntPtr, ByVal real As IntPtr) As Boolean
        Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

        Public ReadOnly Property NumLock As Boolean
            Get
                Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
                Dim state As Integer
                XkbGetNamedIndicator(display, XInternAtom(display, "Num Lock", False), IntPtr.Zero, state, IntPtr.Zero, IntPtr.Zero)
                XCloseDisplay(display)
                Return state <> 0
            End Get
        End Property
    End Class

End Namespace
