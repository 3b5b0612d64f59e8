' Stand-in for the Doc of the ABCpdf 7 library (WebSupergoo), a commercial Windows-only PDF
' library that cannot be had here. It holds only the members that clsSplit calls; PDFsharp does
' the PDF work. A Doc is a list of pages, each read from a file opened for import, so that pages
' can be appended to other Docs and saved together.
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

Namespace WebSupergoo.ABCpdf7
    Public Class Doc
        Private Shared lastPageId As Integer
        Private ReadOnly pages As New List(Of PdfPage)
        Private ReadOnly pageIds As New List(Of Integer)
        Private ReadOnly mediaBoxRect As New XRect
        Private ReadOnly rectField As New XRect

        ''' <summary>The current page, counted from 1.</summary>
        Public Property PageNumber As Integer = 1

        Public ReadOnly Property PageCount As Integer
            Get
                Return pages.Count
            End Get
        End Property

        ''' <summary>The id of the current page, as Delete takes it.</summary>
        Public ReadOnly Property Page As Integer
            Get
                Return pageIds(PageNumber - 1)
            End Get
        End Property

        ''' <summary>The current page's box; a Doc without pages keeps the one assigned to it.</summary>
        Public ReadOnly Property MediaBox As XRect
            Get
                If pages.Count > 0 Then
                    Dim box = pages(PageNumber - 1).MediaBox
                    mediaBoxRect.Left = box.X1
                    mediaBoxRect.Bottom = box.Y1
                    mediaBoxRect.Right = box.X2
                    mediaBoxRect.Top = box.Y2
                End If
                Return mediaBoxRect
            End Get
        End Property

        Public ReadOnly Property Rect As XRect
            Get
                Return rectField
            End Get
        End Property

        ''' <summary>Replaces the pages with those of a PDF file; throws where the file can't be read.</summary>
        Public Sub Read(ByVal path As String)
            Dim source = PdfReader.Open(path, PdfDocumentOpenMode.Import)
            Clear()
            For Each sourcePage As PdfPage In source.Pages
                AddPage(sourcePage)
            Next
        End Sub

        Public Sub Append(ByVal other As Doc)
            For Each otherPage In other.pages
                AddPage(otherPage)
            Next
        End Sub

        Public Sub Delete(ByVal id As Integer)
            Dim index = pageIds.IndexOf(id)
            pages.RemoveAt(index)
            pageIds.RemoveAt(index)
        End Sub

        Public Sub Clear()
            pages.Clear()
            pageIds.Clear()
            PageNumber = 1
        End Sub

        Public Sub Save(ByVal path As String)
            If pages.Count = 0 Then
                ' PDFsharp refuses to save a document without pages, so a Doc that holds none is
                ' written here: a catalog, a Pages node with no kids, and the cross-reference
                ' table giving each object's byte offset (every line ends with one LF).
                Dim header = "%PDF-1.4"
                Dim catalog = "1 0 obj << /Type /Catalog /Pages 2 0 R >> endobj"
                Dim pageTree = "2 0 obj << /Type /Pages /Kids [] /Count 0 >> endobj"
                Dim catalogAt = header.Length + 1
                Dim pageTreeAt = catalogAt + catalog.Length + 1
                System.IO.File.WriteAllText(path, String.Join(vbLf, {header, catalog, pageTree,
                    "xref", "0 3", "0000000000 65535 f ",
                    catalogAt.ToString("D10") + " 00000 n ", pageTreeAt.ToString("D10") + " 00000 n ",
                    "trailer << /Size 3 /Root 1 0 R >>",
                    "startxref", CStr(pageTreeAt + pageTree.Length + 1), "%%EOF", ""}))
                Return
            End If
            Using output As New PdfDocument
                For Each sourcePage In pages
                    output.AddPage(sourcePage)
                Next
                output.Save(path)
            End Using
        End Sub

        Private Sub AddPage(ByVal sourcePage As PdfPage)
            lastPageId += 1
            pages.Add(sourcePage)
            pageIds.Add(lastPageId)
        End Sub
    End Class
End Namespace
