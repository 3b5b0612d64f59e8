Imports System.IO
Imports Xunit

''' <summary>Each command of the program, run as a user runs it.</summary>
Public Class JobTests
    Private ReadOnly folder As String = NewFolder()

    <Fact>
    Public Sub SplitWritesFilesOfNPagesAndPrintsTheirPaths()
        Dim source = MakePdf(folder, "source.pdf", 1, 10)

        ' The program runs under mono in folder; with an N of 4, the 10 pages give files of 4, 4
        ' and 2 pages.
        Dim output = RunProgram(folder, "split", source, folder, "name", "4")

        Assert.Equal({1, 2, 3, 4}, PagesOf(Path.Combine(folder, "name_1.pdf")))
        Assert.Equal({5, 6, 7, 8}, PagesOf(Path.Combine(folder, "name_2.pdf")))
        Assert.Equal({9, 10}, PagesOf(Path.Combine(folder, "name_3.pdf")))
        ' The expected lines end in vbLf, so this holds only where the console's newline is LF.
        Assert.Contains(folder + "\name_1.pdf" + vbLf + folder + "\name_2.pdf" + vbLf + folder + "\name_3.pdf" + vbLf, output)
    End Sub

    <Fact>
    Public Sub SplitMergeWritesOneFilePerGroup()
        Dim source = MakePdf(folder, "source.pdf", 1, 10)

        ' The spec 3;1-2 makes two groups, so there are two files, numbered from 0.
        Dim output = RunProgram(folder, "splitmerge", source, folder, "name", "3;1-2")

        Assert.Equal({3}, PagesOf(Path.Combine(folder, "name_0.pdf")))
        Assert.Equal({1, 2}, PagesOf(Path.Combine(folder, "name_1.pdf")))
        Assert.Contains(folder + "\name_0.pdf" + vbLf + folder + "\name_1.pdf" + vbLf, output)
    End Sub

    <Fact>
    Public Sub MergeJoinsTheFilesInTheOrderGiven()
        Dim first = MakePdf(folder, "first.pdf", 1, 2)
        Dim second = MakePdf(folder, "second.pdf", 7, 9)

        ' The second file is passed before the first, so the merged pages show that argument order
        ' wins over name order.
        RunProgram(folder, "merge", Path.Combine(folder, "merged.pdf"), second, first)

        Assert.Equal({7, 8, 9, 1, 2}, PagesOf(Path.Combine(folder, "merged.pdf")))
    End Sub

    <Fact>
    Public Sub MissingArgumentPrintsUsage()
        ' Only four arguments follow the program name, so the length check of 5 fails and the
        ' usage line is printed.
        Dim output = RunProgram(folder, "split", "source.pdf", folder, "name")

        Assert.StartsWith("Usage: pdfSplitMerge.exe split", output)
    End Sub
End Class
