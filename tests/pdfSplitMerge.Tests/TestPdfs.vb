Imports System.IO
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

''' <summary>
''' PDFs for the tests: page i of a made file is 100 + i points wide, so that the pages of any
''' output can be told apart, counted and put in order. Tests run one at a time, since clsSplit
''' writes its temp files to the current directory and reports on the console.
''' </summary>
<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>
Module TestPdfs
    Function NewFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    Function MakePdf(ByVal folder As String, ByVal name As String, ByVal firstPage As Integer, ByVal lastPage As Integer) As String
        Dim file = Path.Combine(folder, name)
        Using document As New PdfDocument
            For i = firstPage To lastPage
                document.AddPage().MediaBox = New PdfRectangle(New XPoint(0, 0), New XPoint(100 + i, 200))
            Next
            document.Save(file)
        End Using
        Return file
    End Function

    Function PagesOf(ByVal file As String) As Integer()
        Using document = PdfReader.Open(file, PdfDocumentOpenMode.Import)
            Return document.Pages.Cast(Of PdfPage).Select(Function(p) CInt(p.MediaBox.Width) - 100).ToArray()
        End Using
    End Function

    ''' <summary>Runs the program as a user does and returns what it printed.</summary>
    Function RunProgram(ByVal folder As String, ByVal ParamArray args() As String) As String
        Dim program = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pdfSplitMerge.exe")
        Dim start As New ProcessStartInfo("mono", """" + program + """ " + String.Join(" ", args.Select(Function(a) """" + a + """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = folder}
        Using run = Process.Start(start)
            Dim output = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return output
        End Using
    End Function

    ''' <summary>Runs code with the console captured and the current directory set to folder.</summary>
    Function Captured(ByVal folder As String, ByVal code As Action) As String
        Dim console = System.Console.Out
        Dim directory = Environment.CurrentDirectory
        Dim output As New StringWriter
        System.Console.SetOut(output)
        Environment.CurrentDirectory = folder
        Try
            code()
        Finally
            System.Console.SetOut(console)
            Environment.CurrentDirectory = directory
        End Try
        Return output.ToString()
    End Function
End Module
