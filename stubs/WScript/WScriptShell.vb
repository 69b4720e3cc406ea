' Stand-in for the Windows Script Host COM object "WScript.Shell" (CreateObject("WScript.Shell")),
' which this machine lacks. Only the members the programs call: CreateShortcut(...).TargetPath/Save
' (UpdateSGP Form1) and SendKeys (QuateVik Form_REGISTRO, Num Lock).

Namespace Global.WScript

    <System.Runtime.InteropServices.ComVisible(True), System.Runtime.InteropServices.ProgId("WScript.Shell")>
    Public Class WshShell

        Public Function CreateShortcut(ByVal pathLink As String) As WshShortcut
            Return New WshShortcut(pathLink)
        End Function

        ' The keys go to the focused window of this program, as Windows' SendKeys does.
        Public Sub SendKeys(ByVal keys As String, Optional ByVal wait As Boolean = False)
            If wait Then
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
