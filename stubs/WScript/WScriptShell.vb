' Stand-in for the Windows Script Host COM object "WScript.Shell" (CreateObject("WScript.Shell")),
' which this machine lacks. Only the members the programs call: CreateShortcut(...).TargetPath/Save
' (UpdateSGP Form1) and SendKeys (QuateVik Form_REGISTRO, Num Lock: pressed on the X server through
' the XTest extension, libXtst).

Namespace Global.WScript

    <System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.ProgId("WScript.Shell")>
    Public Class WshShell

        Public Function CreateShortcut(ByVal pathLink As String) As WshShortcut
            Return New WshShortcut(pathLink)
        End Function

        Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
        Private Declare Function XKeysymToKeycode Lib "libX11.so.6" (ByVal display As IntPtr, ByVal keysym As IntPtr) As Byte
        Private Declare Function XTestFakeKeyEvent Lib "libXtst.so.6" (ByVal display As IntPtr, ByVal keycode As Integer, ByVal press As Boolean, ByVal delay As IntPtr) As Integer
        Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

        ' The keys go to the focused window of this program, as Windows' SendKeys does. Num Lock is the
        ' keyboard's own key: it is pressed and released on the X server, which toggles its Num Lock
        ' (closing the display waits until the server has done so).
        Public Sub SendKeys(ByVal keys As String, Optional ByVal wait As Boolean = False)
            If keys = "{NUMLOCK}" Then
                Dim display As IntPtr = XOpenDisplay(IntPtr.Zero)
                Dim numLockKey As Integer = XKeysymToKeycode(display, New IntPtr(&HFF7F)) ' XK_Num_Lock
                XTestFakeKeyEvent(display, numLockKey, True, IntPtr.Zero)
                XTestFakeKeyEvent(display, numLockKey, False, IntPtr.Zero)
                XCloseDisplay(display)
            ElseIf wait Then
                System.Windows.Forms.SendKeys.SendWait(keys)
            Else
                System.Windows.Forms.SendKeys.Send(keys)
            End If
        End Sub
    End Class

    Public Class WshShortcut
        Public ReadOnly FullName As String
        Public TargetPath As String = ""

        Friend Sub New(ByVal pathLink As String)
            FullName = pathLink
        End Sub

        ' Writes the shortcut as a desktop entry file at FullName.
        Public Sub Save()
            IO.File.WriteAllText(FullName, "[Desktop Entry]" & vbLf & "Type=Application" & vbLf &
                "Name=" & IO.Path.GetFileNameWithoutExtension(FullName.Replace("\", "/")) & vbLf &
                "Exec=""" & TargetPath & """" & vbLf)
        End Sub
    End Class

End Namespace
