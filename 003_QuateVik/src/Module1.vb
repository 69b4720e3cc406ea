Imports System.Drawing.Printing
Imports System.IO

Module Module1

    Private printFont As Font
    Public cadena_final As String

    'definir grosor de ticket auxiliar en linea, ancho, etc.-----------------------------------
    Private streamToPrint As StreamReader
    ' Set by the first line that ends in "$"; kept across the pages of one ticket.
    Private FIRMA_DIGITALx As Boolean

    Private Sub pd_PrintPage(ByVal sender As Object, _
           ByVal ev As PrintPageEventArgs)
        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = ev.MarginBounds.Left
        Dim topMargin As Single = ev.MarginBounds.Top
        Dim line As String = Nothing
        Dim ceme_num As Integer

        ev.Graphics.DrawImage(Form_PRINCIPAL.PictureBox4.Image, 0, 10, 190, 50)


        linesPerPage = 50


        While count < linesPerPage
            line = streamToPrint.ReadLine()
            If Microsoft.VisualBasic.Right(line, 1) = "$" Then
                FIRMA_DIGITALx = True
            Else
            End If

            If FIRMA_DIGITALx = True Then

                Dim deco As String 'ultimo digito de ticket
                deco = Microsoft.VisualBasic.Right(nuevo_num_ticket1, 1)
                '---------------------------------------------------------
                Dim datos As String = "345375384213469324327638943147"
                Dim palab, cifrada As String
                palab = ""
                datos = datos.Replace("3", deco)
                cifrada = ""
                palab = line
                cifrada = ""
                For i As Integer = 1 To Len(palab)
                    ceme_num = Asc(GetChar(palab, i)) - Val(GetChar(datos, i))
                    cifrada = cifrada & Chr(ceme_num)
                Next
                'para saber la línea de lo que no se debe encriptar o sea "TOTAL" y el punto; punto al inicio ".  " para determinar lo que no se encripta
                If line <> ". " And line <> ".  " Then
                    line = cifrada
                End If
            End If

            '---------------------------------------------------------------------
            If line Is Nothing Then
                Exit While
            End If
            If line = " " Then
                yPos += 7 'de 7
            Else
                yPos += 14 'GRUESO DE 14 / 7 DELGADO
            End If

            If printFont IsNot Nothing Then printFont.Dispose()
            printFont = New Font("consolas", 8, FontStyle.Regular)
            ev.Graphics.DrawString(line, printFont, Brushes.Black, _
               0, yPos, New StringFormat())
            count += 1
        End While
        ev.HasMorePages = Not streamToPrint.EndOfStream
    End Sub

    Public nuevo_num_ticket1 As Object
    Public texto_cifrado As String = ""

    Public Sub imprimir_TICKET_VENTA(ByVal ticket1 As String, ByVal solo_num_ticket As String)
        nuevo_num_ticket1 = solo_num_ticket
        FIRMA_DIGITALx = False
        Try
            Try
                streamToPrint = New StreamReader("C:\VELNOTOR\GYM\TIC\" & ticket1 & ".tic")

                printFont = New Font("consolas", 8)
                Dim pd As New PrintDocument
                AddHandler pd.PrintPage, AddressOf pd_PrintPage
                pd.Print()
            Finally
                If streamToPrint IsNot Nothing Then streamToPrint.Close()
            End Try
        Catch pex As Exception
            MessageBox.Show(pex.Message)
        End Try
    End Sub
    'imprime el ticket para dar formato a sus filas

    'PARA ORDENAR EL TICKET_VENTA
    Public Sub total(ByVal cadena_pie As String, ByVal cant_pie As Integer, ByVal cadena_des As String, ByVal cant_des As Integer, ByVal cadena_uni As String, ByVal cant_uni As Integer, ByVal cadena_sub As String, ByVal cant_sub As Integer)
        Dim i As Integer
        cadena_final = ""
        cant_pie = 2
        'primer lugar: piezas, dejar libres 2 caracteres
        If Len(cadena_pie) = 2 Then cadena_final = cadena_pie
        If Len(cadena_pie) = 1 Then cadena_final = " " & cadena_pie
        cadena_final = cadena_final & " "
        For i = 1 To Len(cadena_des)
            cadena_final = cadena_final & GetChar(cadena_des, i)
        Next
        'segunda columna:  descripcion, dejar libreS 30 caracteres
        For i = 1 To cant_des - Len(cadena_des)
            cadena_final = cadena_final & " " 'llena de espacios en blanco para que tenga 30 caracteres de largo máximo
        Next


        'SUBTOTAL
        cadena_final = cadena_final & " " 'separador de COL
        Dim cadena_auxiliar As String
        cadena_auxiliar = ""
        'unitario
        For i = 1 To cant_uni - Len(cadena_uni)
            cadena_auxiliar = cadena_auxiliar & " " 'llena de espacios en blanco para que tenga 8 caracteres de largo máximo
        Next
        cadena_final = cadena_final & cadena_auxiliar 'une ambas cadenas
        'un caracter
        For i = 1 To Len(cadena_uni)
            cadena_final = cadena_final & GetChar(cadena_uni, i)
        Next i
        cadena_final = cadena_final & " " & "$" 'separador de columna
        'subtotal
        cadena_auxiliar = ""
        For i = 1 To cant_sub - Len(cadena_sub)
            cadena_auxiliar = cadena_auxiliar & " " 'llena de espacios en blanco para que tenga 5 caracteres máximo
        Next
        cadena_final = cadena_final & cadena_auxiliar
        For i = 1 To Len(cadena_sub)
            cadena_final = cadena_final & GetChar(cadena_sub, i)
        Next i
    End Sub

    'ORDENA
    Public Sub ordena(ByVal cadena_pie As String, ByVal cant_pie As Integer, ByVal cadena_des As String, ByVal cant_des As Integer, ByVal cadena_uni As String, ByVal cant_uni As Integer, ByVal cadena_sub As String, ByVal cant_sub As Integer)
        Dim i As Integer
        cadena_final = ""
        cant_pie = 2
        'primer lugar: piezas, dejar libres 2 caracteres
        If Len(cadena_pie) = 2 Then cadena_final = cadena_pie
        If Len(cadena_pie) = 1 Then cadena_final = " " & cadena_pie
        cadena_final = cadena_final & " "

        'segunda columna:  descripcion, dejar libreS 30 caracteres
        If Len(cadena_des) < cant_des Then
            For i = 1 To Len(cadena_des)
                cadena_final = cadena_final & GetChar(cadena_des, i)
            Next
        Else
            For i = 1 To cant_des
                cadena_final = cadena_final & GetChar(cadena_des, i)
            Next
        End If
        For i = 1 To cant_des - Len(cadena_des)
            cadena_final = cadena_final & " " 'llena de espacios en blanco para que tenga 30 caracteres de largo máximo
        Next
        'tercera columna: unitario, dejar libres 8 caracteres
        cadena_final = cadena_final & " " & "$"

        Dim cadena_auxiliar As String
        cadena_auxiliar = ""
        'unitario
        For i = 1 To cant_uni - Len(cadena_uni)
            cadena_auxiliar = cadena_auxiliar & " " 'llena de espacios en blanco para que tenga 8 caracteres de largo máximo
        Next
        cadena_final = cadena_final & cadena_auxiliar 'une ambas cadenas
        'un caracter
        For i = 1 To Len(cadena_uni)
            cadena_final = cadena_final & GetChar(cadena_uni, i)
        Next i

        cadena_final = cadena_final & " " & "$" 'separador de columna
        'subtotal
        cadena_auxiliar = ""
        For i = 1 To cant_sub - Len(cadena_sub)
            cadena_auxiliar = cadena_auxiliar & " " 'llena de espacios en blanco para que tenga 5 caracteres máximo
        Next
        cadena_final = cadena_final & cadena_auxiliar
        For i = 1 To Len(cadena_sub)
            cadena_final = cadena_final & GetChar(cadena_sub, i)
        Next i

    End Sub

    'PARA CENTRAR EL TICKET_VENTA
    Public Sub centrar(ByVal cadena_original As String, ByVal tipo_formato As Char, ByVal cantidadX As Integer)
        Dim long_toda As Integer = 0
        Dim cantidad_llena As Integer = 0
        Dim i As Integer
        cadena_final = ""
        long_toda = Len(cadena_original)
        cantidad_llena = cantidadX - long_toda
        'centrar
        If tipo_formato = "C" AndAlso cantidad_llena > 0 Then
            cantidad_llena = cantidad_llena / 2
            For i = 1 To cantidad_llena
                cadena_final = cadena_final & " "
            Next i
            cadena_final = cadena_final & cadena_original
        End If
        'derecha
        If tipo_formato = "D" AndAlso cantidad_llena > 0 Then
            cantidad_llena = cantidad_llena
            For i = 1 To cantidad_llena
                cadena_final = cadena_final & " "
            Next i
            cadena_final = cadena_final & cadena_original
        End If
        'izquierda
        If tipo_formato = "I" Then cadena_final = cadena_original
        'si la cadena es = a la cantidad X
        If long_toda = cantidadX Then cadena_final = cadena_original
        'el titulo tiene mas carac. que la cantidad X para imprimir
        If long_toda > cantidadX Then
            cadena_final = ""
            For i = 1 To cantidadX
                cadena_final = cadena_final & GetChar(cadena_original, i)
            Next
        End If
    End Sub

    Public Sub exporta_cifrado(ByVal nombre_original As String)
        texto_cifrado = ""
        Dim i As Integer
        Dim ceme_num As Integer
        Dim nuevo_nombre As String = nombre_original
        'vuelve el caracter su número ASC
        '"  sumarle las posiciones
        'sumar la posicion a cada caracter + 5 y convertirlo a letra de nuevo
        For i = 0 To Len(nuevo_nombre) - 1
            ceme_num = Asc(nuevo_nombre.Substring(i, 1))
            ceme_num = ceme_num + i + 5
            texto_cifrado = texto_cifrado & Chr(ceme_num)
        Next

        'crear un txt nuevoy copiarle la cadena.
        If System.IO.File.Exists("C:\MILETOR-SYSTEMS\GYM\DATA\settings.dat") = True Then
            Kill("C:\MILETOR-SYSTEMS\GYM\DATA\settings.dat")
        End If

        Dim oStreamWriter As System.IO.StreamWriter
        oStreamWriter = My.Computer.FileSystem.OpenTextFileWriter("C:\MILETOR-SYSTEMS\GYM\DATA\settings.dat", True)
        oStreamWriter.WriteLine(texto_cifrado)
        oStreamWriter.WriteLine(Form_PRINCIPAL.DataGridView2.Item(1, 10).Value.ToString)
        oStreamWriter.WriteLine(Form_PRINCIPAL.DataGridView2.Item(6, 1).Value.ToString)
        oStreamWriter.Close()

        My.Settings.CENTRO_TEXTO = texto_cifrado
        My.Settings.Save()
    End Sub

    Public Function importa_descifrado(ByVal texto_a_descifrar As String) As String
        Dim texto_final As String
        Dim i As Integer

        texto_final = ""
        texto_cifrado = ""

        texto_final = texto_a_descifrar

        i = 0
        Dim ceme_num As Integer
        'vuelve el caracter su número ASC
        '"  restarle las posiciones
        'restar la posicion a cada caracter + 5 y convertirlo a letra de nuevo
        For i = 0 To Len(texto_final) - 1
            ceme_num = Asc(texto_final.Substring(i, 1))
            ceme_num = ceme_num - i - 5
            texto_cifrado = texto_cifrado & Chr(ceme_num)
        Next

        importa_descifrado = texto_cifrado
    End Function

End Module
