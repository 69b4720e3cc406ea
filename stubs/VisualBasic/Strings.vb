' Stand-in for two members of Visual Basic's run-time library, Strings.Chr and Strings.Asc, compiled into
' QuateVik. Windows reads their codes 128-255 in the ANSI code page (1252 for Spanish); Mono uses the
' system's UTF-8 here, so Chr refuses those codes and Asc gives two-byte values, which breaks the gym's
' name as Module1.exporta_cifrado / importa_descifrado store it. A module of the program wins over the
' imported Microsoft.VisualBasic members of the same name.
Friend Module AnsiStrings
    Private ReadOnly ansi As System.Text.Encoding = System.Text.Encoding.GetEncoding(1252)

    Public Function Chr(ByVal CharCode As Integer) As Char
        If CharCode < 0 OrElse CharCode > 255 Then Return Microsoft.VisualBasic.Strings.Chr(CharCode)
        Return ansi.GetChars({CByte(CharCode)})(0)
    End Function

    Public Function Asc(ByVal [String] As String) As Integer
        If [String] = "" Then Return Microsoft.VisualBasic.Strings.Asc([String])
        Return ansi.GetBytes([String].Substring(0, 1))(0)
    End Function
End Module
