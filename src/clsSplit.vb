''' <summary>
''' Extracts, reorders and combines pages of PDF files with the ABCpdf Doc class, writing each
''' result as a new file. Every page copy goes through splitToSingle, which yields a one-page
''' document. The range helpers (normal, reverse, even, odd and single page) append such pages in
''' order into a fresh document and save it. splitAndMerge parses a page specification, runs one
''' helper per comma-separated piece into numbered temporary files, and merges them with mergeFiles
''' into one output per semicolon-separated group; it then deletes the temporaries and records each
''' output's name and path. splitByNPages instead cuts the source into consecutive chunks of N
''' pages, and Merge joins a given list of files.
''' </summary>
Public Class clsSplit
    ' separators
    Private Const fileSeparator As String = ";"
    ''' <summary>
    ''' Separates the pieces of one output file, as in "1-3,7".
    ''' </summary>
    Private Const pageSeparator As String = ","
    ''' <summary>
    ''' Splits a piece into its first and last page text.
    ''' </summary>
    Private Const pageRangeIndecator As String = "-"
    ''' <summary>
    ''' Suffix looked for in the last-page text to select only odd pages; the match is
    ''' case-sensitive.
    ''' </summary>
    Private Const oddSign As String = "odd"
    Private Const evenSign As String = "even"
    ''' <summary>
    ''' Printed when one piece of a specification fails; processing then moves on to the next piece.
    ''' </summary>
    Private Const pageNumError As String = "Input Error in page number"

    ''' <summary>
    ''' Builds a one-page document holding page pageNumber by appending the whole source and
    ''' deleting every other page. Before the wanted page is reached, each pass deletes position 1;
    ''' after it, pageCounter is 2, so each pass deletes position 2. With 5 pages and pageNumber 3,
    ''' originals 1 and 2 go from position 1, page 3 stays at position 1, and 4 and 5 go from
    ''' position 2. If pageNumber is outside the page range, every pass deletes position 1.
    ''' </summary>
    Private Function splitToSingle(ByVal PDFSourceFile As WebSupergoo.ABCpdf7.Doc, ByVal pageNumber As Integer) As WebSupergoo.ABCpdf7.Doc
        Dim outPdf As New WebSupergoo.ABCpdf7.Doc
        Dim iloopctr1 As Integer
        Dim pageCount As Integer
        Dim pageCounter As Integer

        pageCount = PDFSourceFile.PageCount

        ' The copy must start empty so that the positions used below line up with the source
        ' pages.
        outPdf.Clear()
        outPdf.Append(PDFSourceFile)
        pageCounter = 1
        For iloopctr1 = 1 To pageCount
            outPdf.PageNumber = pageCounter
            If iloopctr1 <> pageNumber Then
                outPdf.Delete(outPdf.Page)
            Else
                pageCounter = 2
            End If
        Next

        Return outPdf
    End Function

    ''' <summary>
    ''' Copies pages firstPage to lastPage in source order. Numbers past the page count are never
    ''' reached by the loop, so "5-99" on a 10-page file gives pages 5 to 10.
    ''' </summary>
    Private Sub normalSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)
        Dim inPdf As New WebSupergoo.ABCpdf7.Doc
        inPdf.Read(PDFSourceFile)

        ' output document
        Dim iloopctr As Integer
        Dim pageCount As Integer


        pageCount = inPdf.PageCount
        Dim outPdf As New WebSupergoo.ABCpdf7.Doc
        ' The output takes the source's media box, and its drawing rectangle is set to that same
        ' area.
        outPdf.MediaBox.String = inPdf.MediaBox.String
        outPdf.Rect.String = inPdf.MediaBox.String

        For iloopctr = 1 To pageCount
            If iloopctr >= firstPage And iloopctr <= lastPage Then
                outPdf.Append(splitToSingle(inPdf, iloopctr))
            End If
        Next

        outPdf.Save(PDFDestinationFile)
        outPdf.Clear()
        inPdf.Clear()
        outPdf = Nothing
        inPdf = Nothing
    End Sub

    ''' <summary>
    ''' Copies pages from firstPage down to lastPage, so "10-2" gives 10, 9, ..., 2. splitAndMerge
    ''' calls it only when lastPage is below firstPage, after checking firstPage against the page
    ''' count.
    ''' </summary>
    Private Sub reverseSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)
        Dim inPdf As New WebSupergoo.ABCpdf7.Doc
        inPdf.Read(PDFSourceFile)

        ' output document
        Dim iloopctr As Integer
        Dim pageCount As Integer


        pageCount = inPdf.PageCount
        Dim outPdf As New WebSupergoo.ABCpdf7.Doc
        outPdf.MediaBox.String = inPdf.MediaBox.String
        outPdf.Rect.String = inPdf.MediaBox.String
        ' On this exit no file is written, so the later merge finds nothing for this piece and
        ' skips it.
        If lastPage > pageCount Then
            Console.WriteLine("Page range greater than number of pages in the document")
            Exit Sub
        End If

        'reads the pages from the given first page back to the given last page
        For iloopctr = firstPage To lastPage Step -1
            outPdf.Append(splitToSingle(inPdf, iloopctr))
        Next
        outPdf.Save(PDFDestinationFile)
        outPdf.Clear()
        inPdf.Clear()
        outPdf = Nothing
        inPdf = Nothing
    End Sub

    ''' <summary>
    ''' Copies only even-numbered pages between firstPage and lastPage, so 1 to 8 gives 2, 4, 6 and
    ''' 8. splitAndMerge passes the bounds as text, and Visual Basic converts them to Integer at the
    ''' call.
    ''' </summary>
    Private Sub evenSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)
        Dim inPdf As New WebSupergoo.ABCpdf7.Doc
        inPdf.Read(PDFSourceFile)

        ' output document
        Dim iloopctr As Integer
        Dim pageCount As Integer


        pageCount = inPdf.PageCount
        Dim outPdf As New WebSupergoo.ABCpdf7.Doc
        outPdf.MediaBox.String = inPdf.MediaBox.String
        outPdf.Rect.String = inPdf.MediaBox.String

        'reads one page from the file that has the even page no
        For iloopctr = 1 To pageCount
            If iloopctr >= firstPage And iloopctr <= lastPage And iloopctr Mod 2 = 0 Then
                outPdf.Append(splitToSingle(inPdf, iloopctr))
            End If
        Next
        outPdf.Save(PDFDestinationFile)
        outPdf.Clear()
        inPdf.Clear()
        outPdf = Nothing
        inPdf = Nothing
    End Sub

    ''' <summary>
    ''' Copies only odd-numbered pages between firstPage and lastPage, so 1 to 8 gives 1, 3, 5 and
    ''' 7.
    ''' </summary>
    Private Sub oddSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal firstPage As Integer, ByVal lastPage As Integer)
        Dim inPdf As New WebSupergoo.ABCpdf7.Doc
        inPdf.Read(PDFSourceFile)

        ' output document
        Dim iloopctr As Integer
        Dim pageCount As Integer


        pageCount = inPdf.PageCount
        Dim outPdf As New WebSupergoo.ABCpdf7.Doc
        outPdf.MediaBox.String = inPdf.MediaBox.String
        outPdf.Rect.String = inPdf.MediaBox.String

        'reads one page from the file that has the odd page no
        For iloopctr = 1 To pageCount
            If iloopctr >= firstPage And iloopctr <= lastPage And iloopctr Mod 2 = 1 Then
                outPdf.Append(splitToSingle(inPdf, iloopctr))
            End If
        Next
        outPdf.Save(PDFDestinationFile)
        outPdf.Clear()
        inPdf.Clear()
        outPdf = Nothing
        inPdf = Nothing
    End Sub

    ''' <summary>
    ''' Writes page PageNo alone to PDFDestinationFile. At most one pass of the loop can match, so
    ''' at most one page is appended.
    ''' </summary>
    Private Sub singlePageSplit(ByVal PDFSourceFile As String, ByVal PDFDestinationFile As String, ByVal PageNo As Integer)
        Dim inPdf As New WebSupergoo.ABCpdf7.Doc
        inPdf.Read(PDFSourceFile)

        ' output document
        Dim iloopctr As Integer
        Dim pageCount As Integer


        pageCount = inPdf.PageCount
        ' A page above the count prints a warning and writes no file.
        If PageNo > pageCount Then
            Console.WriteLine("Warning: Page range greater than number of pages in the document")
            Exit Sub
        End If
        Dim outPdf As New WebSupergoo.ABCpdf7.Doc
        outPdf.MediaBox.String = inPdf.MediaBox.String
        outPdf.Rect.String = inPdf.MediaBox.String
        For iloopctr = 1 To pageCount
            If iloopctr = PageNo Then
                outPdf.Append(splitToSingle(inPdf, iloopctr))
            End If
        Next
        outPdf.Save(PDFDestinationFile)
        outPdf.Clear()
        inPdf.Clear()
        outPdf = Nothing
        inPdf = Nothing
    End Sub

    ''' <summary>
    ''' Writes DestPDFFileName_k.pdf under PDFDestinationPath, with k counting from 1. The name
    ''' alone and the full path of chunk k go to index k-1 of splitNFileNames and splitNFilePath.
    ''' </summary>
    Public Sub splitByNPages(ByVal PDFSourceFile As String, ByVal PDFDestinationPath As String, ByVal DestPDFFileName As String, ByVal PageN As Integer)
        Dim inPdf As New WebSupergoo.ABCpdf7.Doc
        inPdf.Read(PDFSourceFile)
        Dim iloopctr As Integer
        Dim pageCount As Integer
        Dim splitCounter As Integer
        Dim pdfDestPath As String
        Dim pagesInChunk As Integer
        pageCount = inPdf.PageCount
        Dim outDoc As New WebSupergoo.ABCpdf7.Doc
        splitCounter = 0
        ' With 10 pages and N=4 the files are _1 (pages 1-4), _2 (5-8) and _3 (9-10). If N is zero
        ' or less, pagesInChunk never matches, so every page goes into _1.
        For iloopctr = 1 To pageCount
            ' pagesInChunk starts at 0, the default for an Integer local, and is reset after each
            ' saved chunk.
            pagesInChunk = pagesInChunk + 1
            outDoc.Append(splitToSingle(inPdf, iloopctr))
            If pagesInChunk = PageN Then
                splitCounter = splitCounter + 1
                ' Chunk numbers start at 1. A trailing backslash on the path is dropped so that
                ' path and name are joined by one; a leading "\\" of a network share stays.
                pdfDestPath = PDFDestinationPath.TrimEnd("\"c) + "\" + DestPDFFileName + "_" + CStr(splitCounter) + ".pdf"
                'Only File Name
                splitNFileNames(splitCounter - 1) = DestPDFFileName + "_" + CStr(splitCounter) + ".pdf"
                'Only File Path
                splitNFilePath(splitCounter - 1) = pdfDestPath
                outDoc.Save(pdfDestPath)
                ' Empties outDoc so that the next chunk starts with no pages.
                outDoc.Clear()
                pagesInChunk = 0
            End If
        Next
        'save the remaining pages when the page count is not a multiple of N
        If pagesInChunk <> 0 Then
            ' Numbers the leftover chunk one past the last full chunk.
            pdfDestPath = PDFDestinationPath.TrimEnd("\"c) + "\" + DestPDFFileName + "_" + CStr(splitCounter + 1) + ".pdf"
            'Only File Name
            splitNFileNames(splitCounter) = DestPDFFileName + "_" + CStr(splitCounter + 1) + ".pdf"
            'Only File Path
            splitNFilePath(splitCounter) = pdfDestPath

            outDoc.Save(pdfDestPath)
        End If
        ' A final Clear also covers the case where the last chunk was full and the leftover block
        ' was skipped.
        outDoc.Clear()
        inPdf.Clear()
        outDoc = Nothing
        inPdf = Nothing
        Console.WriteLine("File processing completed successfully.")
    End Sub

    ''' <summary>
    ''' Appends each listed file, in array order, into one document saved as PDFDestinationFile.
    ''' Visual Basic treats Nothing as equal to "", so unset slots of the large array from
    ''' splitAndMerge are skipped like empty entries. A file that fails to read or append is passed
    ''' over without a message, for example a temporary file that a helper never wrote.
    ''' </summary>
    Private Sub mergeFiles(ByVal PDFSourceFiles() As String, ByVal PDFDestinationFile As String)
        Dim currPDF As New WebSupergoo.ABCpdf7.Doc
        Dim i As Integer
        Dim tempDoc As New WebSupergoo.ABCpdf7.Doc
        For i = 0 To PDFSourceFiles.GetUpperBound(0)
            If PDFSourceFiles(i) <> "" Then
                Try
                    currPDF.Read(PDFSourceFiles(i))
                    ' The media box follows the file just read, so after the loop it holds that of
                    ' the last readable file.
                    tempDoc.MediaBox.String = currPDF.MediaBox.String
                    tempDoc.Rect.String = currPDF.MediaBox.String
                    tempDoc.Append(currPDF)
                    ' Clearing lets the same Doc read the next file.
                    currPDF.Clear()
                Catch ex As Exception

                End Try
            End If
        Next
        tempDoc.Save(PDFDestinationFile)
        tempDoc.Clear()
        currPDF.Clear()
        tempDoc = Nothing
        currPDF = Nothing
    End Sub

    ''' <summary>
    ''' Reads a specification such as "1-3,10-8;2-10even". Each ";" group becomes
    ''' destPDFFileName_g.pdf, with g counting from 0. Each "," piece in a group is either a single
    ''' page "n", a forward range "a-b", a reverse range with a above b, or a range whose last part
    ''' ends in odd or even.
    ''' </summary>
    Public Sub splitAndMerge(ByVal txtPageFileSeparator As String, ByVal sourcePDFFile As String, ByVal desPDFFilePath As String, ByVal destPDFFileName As String)
        Dim CurrFile As New WebSupergoo.ABCpdf7.Doc
        CurrFile.Read(sourcePDFFile)
        Dim strArPages() As String
        Dim strArPagesRange() As String
        Dim firstPageNo As String
        Dim iloopctr As Integer
        Dim iloopctr2 As Integer
        Dim lastPage As String
        Dim splitFiles() As String
        Dim destPDFFile As String
        Dim i As Integer
        'no of files
        strArPages = txtPageFileSeparator.Split(fileSeparator)
        For iloopctr = 0 To strArPages.GetUpperBound(0)
            'pages of current file
            ReDim splitFiles(45000)
            strArPagesRange = strArPages(iloopctr).Split(pageSeparator)
            For iloopctr2 = 0 To strArPagesRange.GetUpperBound(0)
                'Check whether the page no contains the range or only one page specified as
                'values 3 or 5-7 are acepted such as page 3 to 5 have to combined together
                Dim pages() As String
                ' "3" gives one part, so the piece is a single page. For "1-2-3" only the first
                ' two parts are used.
                pages = strArPagesRange(iloopctr2).Split(pageRangeIndecator)
                If pages.GetUpperBound(0) = 0 Then
                    firstPageNo = pages(0)
                    lastPage = firstPageNo
                Else
                    firstPageNo = pages(0)
                    lastPage = pages(1)
                End If
                pages = Nothing

                'Check the range specified is valid and document has enough no of pages
                If firstPageNo = "" Then
                    CurrFile.Clear()
                    Exit Sub
                ElseIf firstPageNo > CurrFile.PageCount Then
                    Console.WriteLine("Page range greater than number of pages in the document")
                    CurrFile.Clear()
                    Exit Sub
                End If

                ' This is a text comparison: "4" and "4-4" both land here, while "4-04" goes to
                ' the range branch and still yields page 4.
                If firstPageNo = lastPage Then
                    'Temporarily store the page in a separate file to be merged later
                    Try
                        ' The name is relative, so the file goes to the current working directory.
                        ' Every group reuses the same names, which is why they are deleted after
                        ' each merge.
                        splitFiles(iloopctr2) = "temp" + CStr(iloopctr2) + ".pdf"
                        singlePageSplit(sourcePDFFile, splitFiles(iloopctr2), firstPageNo)
                    Catch ex As Exception
                        Console.WriteLine(pageNumError)
                    End Try
                ElseIf IsNumeric(lastPage) Then
                    If CInt(lastPage) < CInt(firstPageNo) Then 'If user enter reverse page order for example 10-2 other wise the process will be reverse
                        Try
                            splitFiles(iloopctr2) = "temp" + CStr(iloopctr2) + ".pdf"
                            reverseSplit(sourcePDFFile, splitFiles(iloopctr2), CInt(firstPageNo), CInt(lastPage))
                        Catch ex As Exception
                            Console.WriteLine(pageNumError)
                        End Try
                    Else
                        Try
                            splitFiles(iloopctr2) = "temp" + CStr(iloopctr2) + ".pdf"
                            normalSplit(sourcePDFFile, splitFiles(iloopctr2), CInt(firstPageNo), CInt(lastPage))
                        Catch ex As Exception
                            Console.WriteLine(pageNumError)
                        End Try
                    End If

                Else  'If specific page order such as odd or even
                    ' Any non-numeric last part without "odd" is handled as even, so "2-10even"
                    ' leaves lastPage "10". If nothing numeric remains, as with "3-", the
                    ' conversion for the call throws inside the Try, and pageNumError is printed.
                    If lastPage.IndexOf(oddSign) = -1 Then 'EVEN
                        lastPage = lastPage.Replace(evenSign, "").Trim()
                        Try
                            splitFiles(iloopctr2) = "temp" + CStr(iloopctr2) + ".pdf"
                            evenSplit(sourcePDFFile, splitFiles(iloopctr2), firstPageNo, lastPage)
                        Catch ex As Exception
                            Console.WriteLine(pageNumError)
                        End Try
                    Else 'ODD
                        lastPage = lastPage.Replace(oddSign, "").Trim()
                        Try
                            splitFiles(iloopctr2) = "temp" + CStr(iloopctr2) + ".pdf"
                            oddSplit(sourcePDFFile, splitFiles(iloopctr2), firstPageNo, lastPage)
                        Catch ex As Exception
                            Console.WriteLine(pageNumError)
                        End Try
                    End If
                End If
            Next
            ' Unlike splitByNPages, the output number here starts at 0.
            destPDFFile = desPDFFilePath.TrimEnd("\"c) + "\" + destPDFFileName + "_" + CStr(iloopctr) + ".pdf"
            mergeFiles(splitFiles, destPDFFile)
            Dim fso As Object
            ' A late-bound COM FileSystemObject is used to delete the temporary files once the
            ' merge has read them.
            fso = CreateObject("Scripting.FileSystemObject")
            'Delete the temporary file
            For i = 0 To splitFiles.GetUpperBound(0)
                If fso.FileExists(splitFiles(i)) Then
                    fso.DeleteFile(splitFiles(i), True)
                End If
            Next
            fso = Nothing
            ' store the  file name and path
            'Only File Name
            splitFileNames(iloopctr) = destPDFFileName + "_" + CStr(iloopctr) + ".pdf"
            'Only File Path
            splitFilePath(iloopctr) = destPDFFile
            ' Releases the array; the ReDim at the start of the next group allocates it again.
            Erase splitFiles

        Next
        ' CurrFile served only for the page-count check; each helper reads the source on its own.
        CurrFile.Clear()
        Console.WriteLine("File processing completed successfully.")
    End Sub

    ''' <summary>
    ''' Joins filenames into destPDFFileName through mergeFiles, which skips empty or unreadable
    ''' entries in the same way, then prints where the result was saved.
    ''' </summary>
    Public Sub Merge(ByVal filenames() As String, ByVal destPDFFileName As String)
        mergeFiles(filenames, destPDFFileName)
        Console.WriteLine("File processing complete successfully" + vbNewLine + "File Saved in :" + destPDFFileName + " ")
    End Sub

End Class
