' Stand-in for System.Diagnostics.Process.Start(address), the Windows shell opening a web or mail
' address in the browser. Mono 6.8's own Process.Start never reaches xdg-open for an address
' (mono/mono#19836), so this class, compiled into the programs that open addresses, takes the
' place of the framework's (they call no other Process member) and hands the address to xdg-open.
Namespace Global.System.Diagnostics

    Public NotInheritable Class Process
        Public Shared Function Start(ByVal fileName As String) As Process
            ' The Windows shell takes a bare "www." name for a web address.
            If fileName.StartsWith("www.", StringComparison.OrdinalIgnoreCase) Then fileName = "http://" & fileName
            Microsoft.VisualBasic.Interaction.Shell("xdg-open """ & fileName & """", Microsoft.VisualBasic.AppWinStyle.NormalFocus)
            Return Nothing
        End Function
    End Class

End Namespace
