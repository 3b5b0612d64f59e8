' Stand-in for the XRect of the ABCpdf 7 library (WebSupergoo), which cannot be had here: a
' rectangle in points, with only the members that clsSplit calls.
Namespace WebSupergoo.ABCpdf7
    Public Class XRect
        Public Left As Double
        Public Bottom As Double
        Public Right As Double = 612
        Public Top As Double = 792

        ''' <summary>"left bottom right top" in points.</summary>
        Public Property [String] As String
            Get
                Return System.String.Join(" ", New Double() {Left, Bottom, Right, Top}.Select(Function(v) v.ToString(System.Globalization.CultureInfo.InvariantCulture)))
            End Get
            Set(ByVal value As String)
                Dim parts = value.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(p) Double.Parse(p, System.Globalization.CultureInfo.InvariantCulture)).ToArray()
                Left = parts(0)
                Bottom = parts(1)
                Right = parts(2)
                Top = parts(3)
            End Set
        End Property

        Public ReadOnly Property Width As Double
            Get
                Return Right - Left
            End Get
        End Property

        Public ReadOnly Property Height As Double
            Get
                Return Top - Bottom
            End Get
        End Property
    End Class
End Namespace
