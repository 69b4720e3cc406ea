' Stand-in for iTextSharp 5 (itextsharp.dll): only the members QuateVik calls (REPORTE_TEMP_IMP.vb).
' Text added to a Document flows into lines (Courier, vbCr breaks a line) on its pages; the PDF
' itself is written by the PdfPig package when the Document closes.
Imports UglyToad.PdfPig.Core
Imports UglyToad.PdfPig.Fonts.Standard14Fonts
Imports UglyToad.PdfPig.Writer

Namespace iTextSharp.text

    Public Interface IElement
    End Interface

    Public Class Element
        Public Const ALIGN_CENTER As Integer = 1
    End Class

    Public Class Rectangle
        Public ReadOnly Width, Height As Single
        Public Sub New(width As Single, height As Single)
            Me.Width = width : Me.Height = height
        End Sub
        Public Function Rotate() As Rectangle
            Return New Rectangle(Height, Width)
        End Function
    End Class

    Public Class PageSize
        Public Shared ReadOnly A4 As New Rectangle(595, 842)
    End Class

    Public Class Font
        Public Enum FontFamily
            UNDEFINED = -1
            COURIER = 0
        End Enum
        Public Const UNDEFINED As Integer = -1
        Public Const NORMAL As Integer = 0
        Public Size As Single
        Friend R, G, B As Byte
        ''' <summary>
        ''' Family and style are ignored, so all text is drawn in regular Courier, whereas
        ''' iTextSharp applies both.
        ''' </summary>
        Public Sub New(family As FontFamily, size As Single, style As Integer)
            Me.Size = If(size > 0, size, 12)
        End Sub
        Public Sub SetColor(red As Integer, green As Integer, blue As Integer)
            R = CByte(red) : G = CByte(green) : B = CByte(blue)
        End Sub
    End Class

    Public Class Phrase
        Implements IElement
        Public Font As Font
        Friend Content As String
        Public Sub New(text As String, font As Font)
            Content = text : Me.Font = font
        End Sub
    End Class

    Public Class Paragraph
        Inherits Phrase
        Public Sub New(text As String, font As Font)
            MyBase.New(text, font)
        End Sub
    End Class

    Public Class Document
        Private ReadOnly Page As Rectangle
        Private ReadOnly Ml, Mr, Mt, Mb As Single
        Friend Output As IO.Stream
        ' Each line: its pieces of text (text, font) and the font size its height follows.
        Private ReadOnly Lines As New List(Of List(Of KeyValuePair(Of String, Font)))
        Private ReadOnly Heights As New List(Of Single)
        Private Line As New List(Of KeyValuePair(Of String, Font))
        Private Col As Single

        Public Sub New(pageSize As Rectangle, marginLeft As Single, marginRight As Single, marginTop As Single, marginBottom As Single)
            Page = pageSize : Ml = marginLeft : Mr = marginRight : Mt = marginTop : Mb = marginBottom
        End Sub

        ''' <summary>
        ''' This stub's Open does nothing, so text can be added before it; iTextSharp's Add throws a
        ''' DocumentException until the document is open.
        ''' </summary>
        Public Sub Open()
        End Sub

        Public Function Add(element As IElement) As Boolean
            Dim p = DirectCast(element, Phrase)
            If TypeOf p Is Paragraph AndAlso Line.Count > 0 Then NewLine(p.Font)
            For Each c As Char In p.Content
                If c = vbCr OrElse c = vbLf Then
                    NewLine(p.Font)
                    Continue For
                End If
                ' The standard Courier font holds ASCII only: accents are dropped, other characters become "?".
                c = c.ToString().Normalize(Global.System.Text.NormalizationForm.FormD)(0)
                If c < " "c OrElse c > "~"c Then c = "?"c
                Dim w = p.Font.Size * 0.6F
                ' A line breaks at the exact character that overflows the width, mid-word if need
                ' be, whereas iTextSharp breaks at a space where it can.
                If Col + w > Page.Width - Ml - Mr Then NewLine(p.Font)
                If Line.Count = 0 OrElse Line(Line.Count - 1).Value IsNot p.Font Then
                    Line.Add(New KeyValuePair(Of String, Font)("", p.Font))
                End If
                Line(Line.Count - 1) = New KeyValuePair(Of String, Font)(Line(Line.Count - 1).Key & c, p.Font)
                Col += w
            Next
            If TypeOf p Is Paragraph Then NewLine(p.Font)
            Return True
        End Function

        Private Sub NewLine(font As Font)
            Lines.Add(Line)
            Heights.Add(If(Line.Count = 0, font.Size, Line.Max(Function(s) s.Value.Size)) * 1.5F)
            Line = New List(Of KeyValuePair(Of String, Font))
            Col = 0
        End Sub

        Public Sub Close()
            If Line.Count > 0 Then NewLine(Line(0).Value)
            Dim builder As New PdfDocumentBuilder()
            Dim courier = builder.AddStandard14Font(Standard14Font.Courier)
            Dim pg As PdfPageBuilder = builder.AddPage(Page.Width, Page.Height)
            Dim y As Single = Page.Height - Mt
            For i = 0 To Lines.Count - 1
                If y - Heights(i) < Mb Then
                    pg = builder.AddPage(Page.Width, Page.Height)
                    y = Page.Height - Mt
                End If
                y -= Heights(i)
                Dim x As Single = Ml
                For Each s In Lines(i)
                    pg.SetTextAndFillColor(s.Value.R, s.Value.G, s.Value.B)
                    pg.AddText(s.Key, s.Value.Size, New PdfPoint(x, y), courier)
                    x += s.Key.Length * s.Value.Size * 0.6F
                Next
            Next
            If Output IsNot Nothing Then
                Dim bytes = builder.Build()
                Output.Write(bytes, 0, bytes.Length)
                Output.Close()
            End If
        End Sub
    End Class

End Namespace

Namespace iTextSharp.text.pdf

    Public Class PdfWriter
        Public Shared Function GetInstance(document As Document, os As IO.Stream) As PdfWriter
            document.Output = os
            Return New PdfWriter()
        End Function
    End Class

    Public Class PdfPCell
        Public Padding, BorderWidth As Single
        Public HorizontalAlignment As Integer
    End Class

    ''' <summary>
    ''' In this stub a table is not an IElement, so it cannot be added to a Document and its
    ''' settings draw nothing; in iTextSharp a PdfPTable is an element that Document.Add lays out as
    ''' a grid.
    ''' </summary>
    Public Class PdfPTable
        Public ReadOnly DefaultCell As New PdfPCell()
        Public WidthPercentage As Single
        Public HeaderRows As Integer
        Private Widths As Single()
        Public Sub New(numColumns As Integer)
            Widths = New Single(numColumns - 1) {}
        End Sub
        Public Sub SetWidths(relativeWidths As Single())
            Widths = relativeWidths
        End Sub
    End Class

End Namespace
