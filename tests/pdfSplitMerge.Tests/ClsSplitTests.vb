Imports System.IO
Imports Xunit

''' <summary>The branches of clsSplit that the jobs rest on.</summary>
Public Class ClsSplitTests
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own temp folder; the path
    ''' arrays of modMain are shared and never reset here, so each test checks only the entries its
    ''' own call writes.
    ''' </summary>
    Private ReadOnly folder As String = NewFolder()
    Private ReadOnly split As New clsSplit

    <Fact>
    Public Sub SplitByNPagesWithNZeroWritesOneFileWithAllPages()
        Dim source = MakePdf(folder, "source.pdf", 1, 5)

        ' An N of 0 still yields one file holding every page, and its name ends in _1 because
        ' split numbers from 1, while splitAndMerge numbers from 0.
        split.splitByNPages(source, folder, "name", 0)

        Assert.Equal({1, 2, 3, 4, 5}, PagesOf(Path.Combine(folder, "name_1.pdf")))
        Assert.Equal("name_1.pdf", splitNFileNames(0))
        ' The path is joined with a backslash even on Mono, so the expected value is built the
        ' same way and not with Path.Combine.
        Assert.Equal(folder + "\name_1.pdf", splitNFilePath(0))
    End Sub

    <Fact>
    Public Sub DestinationsOnANetworkShareKeepTheirLeadingDoubleBackslash()
        Dim source = MakePdf(folder, "source.pdf", 1, 2)
        ' "\\tmp\xyz", which Mono maps back to the folder "/tmp/xyz"
        Dim share = "\" + folder.Replace("/", "\")

        split.splitByNPages(source, share, "name", 0)
        ' The destination is given a trailing backslash here, and the expected path below still
        ' has a single separator before the file name.
        Captured(folder, Sub() split.splitAndMerge("2", source, share + "\", "group"))

        Assert.Equal(share + "\name_1.pdf", splitNFilePath(0))
        Assert.Equal(share + "\group_0.pdf", splitFilePath(0))
        Assert.Equal({2}, PagesOf(Path.Combine(folder, "group_0.pdf")))
    End Sub

    <Fact>
    Public Sub SplitAndMergeTakesReverseOddAndEvenRanges()
        Dim source = MakePdf(folder, "source.pdf", 1, 10)

        ' Groups are split on ";" and ranges on ","; an end below its start counts down, so 10-8
        ' gives 10, 9, 8; odd or even, with or without a space, keeps only pages of that parity.
        Captured(folder, Sub() split.splitAndMerge("5-7,10-8;1-9odd;2-10 even", source, folder, "name"))

        Assert.Equal({5, 6, 7, 10, 9, 8}, PagesOf(Path.Combine(folder, "name_0.pdf")))
        Assert.Equal({1, 3, 5, 7, 9}, PagesOf(Path.Combine(folder, "name_1.pdf")))
        Assert.Equal({2, 4, 6, 8, 10}, PagesOf(Path.Combine(folder, "name_2.pdf")))
        Assert.Equal({"name_0.pdf", "name_1.pdf", "name_2.pdf"}, splitFileNames.Take(3))
        Assert.Equal(folder + "\name_2.pdf", splitFilePath(2))
        ' Captured makes folder the current directory, where clsSplit writes its temp files, so
        ' none may remain once the call returns.
        Assert.Empty(Directory.GetFiles(folder, "temp*.pdf"))
    End Sub

    <Fact>
    Public Sub SplitAndMergeStopsAtAGroupPastTheLastPage()
        Dim source = MakePdf(folder, "source.pdf", 1, 10)

        ' Group 3 is written, then 12 exceeds the 10 pages, so the message is printed and the
        ' later file is never written.
        Dim output = Captured(folder, Sub() split.splitAndMerge("3;12", source, folder, "name"))

        Assert.Equal("Page range greater than number of pages in the document" + Environment.NewLine, output)
        Assert.Equal({3}, PagesOf(Path.Combine(folder, "name_0.pdf")))
        Assert.False(File.Exists(Path.Combine(folder, "name_1.pdf")))
    End Sub

    <Fact>
    Public Sub SplitAndMergeReportsARangeEndThatIsNoNumberAndGoesOn()
        Dim source = MakePdf(folder, "source.pdf", 1, 10)

        ' The end x is not a number, so the error is printed and group 0 is saved with no pages,
        ' yet group 1 is still handled.
        Dim output = Captured(folder, Sub() split.splitAndMerge("3-x;2", source, folder, "name"))

        Assert.StartsWith("Input Error in page number" + Environment.NewLine, output)
        Assert.Empty(PagesOf(Path.Combine(folder, "name_0.pdf")))
        Assert.Equal({2}, PagesOf(Path.Combine(folder, "name_1.pdf")))
    End Sub

    <Fact>
    Public Sub MergeSkipsUnreadableAndEmptyEntries()
        Dim first = MakePdf(folder, "first.pdf", 1, 2)
        Dim second = MakePdf(folder, "second.pdf", 3, 3)
        Dim unreadable = Path.Combine(folder, "unreadable.pdf")
        File.WriteAllText(unreadable, "not a PDF")

        ' The unreadable file and the empty entry add no pages, and the other sources keep the
        ' order given.
        split.Merge({first, unreadable, "", second}, Path.Combine(folder, "merged.pdf"))

        Assert.Equal({1, 2, 3}, PagesOf(Path.Combine(folder, "merged.pdf")))
    End Sub
End Class
