''' <summary>
''' Reads the command line and hands the work to clsSplit: split cuts a PDF into files of N pages,
''' splitmerge writes one file per page group, and merge joins the sources, in order, into the
''' destination. After split or splitmerge, the non-empty entries of the matching path array are
''' printed, one per line.
''' </summary>
Module modMain
    ' Names and paths of the files written, filled by clsSplit: splitByNPages by chunk index,
    ' splitAndMerge by group index.
    Public splitNFileNames(45000) As String
    Public splitNFilePath(45000) As String
    Public splitFileNames(45000) As String
    Public splitFilePath(45000) As String

    Sub Main(ByVal args() As String)
        Dim split As New clsSplit
        If args.Length = 5 AndAlso args(0) = "split" Then
            split.splitByNPages(args(1), args(2), args(3), CInt(args(4)))
            printPaths(splitNFilePath)
        ElseIf args.Length = 5 AndAlso args(0) = "splitmerge" Then
            ' splitAndMerge takes the page spec, which is fifth on the command line, as its first
            ' argument.
            split.splitAndMerge(args(4), args(1), args(2), args(3))
            printPaths(splitFilePath)
        ElseIf args.Length >= 3 AndAlso args(0) = "merge" Then
            split.Merge(args.Skip(2).ToArray(), args(1))
        Else
            Console.WriteLine("Usage: pdfSplitMerge.exe split <source.pdf> <destination folder> <file name> <N> | splitmerge <source.pdf> <destination folder> <file name> <pages> | merge <destination.pdf> <source1.pdf> <source2.pdf> ...")
        End If
    End Sub

    Private Sub printPaths(ByVal paths() As String)
        For Each path In paths
            If path <> "" Then Console.WriteLine(path)
        Next
    End Sub
End Module
