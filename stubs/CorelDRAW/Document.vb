' Stand-in for CorelDRAW's document model: pages of shapes with fills, outlines and bitmaps.

Public Class Document
    Private Shared openPath As String
    Private Shared opened As Document

    Public ReadOnly Property Pages As New Pages
    Public Property ActivePage As Page

    ''' <summary>
    ''' CorelDRAW runs once, so every instance shares the open document, with what the checks
    ''' changed in it. The file is read again only when the variable names another one.
    ''' </summary>
    Friend Shared Function Open(path As String) As Document
        If path <> openPath Then
            openPath = path
            opened = If(System.IO.File.Exists(path), New Document(System.IO.File.ReadAllLines(path)), Nothing)
        End If
        Return opened
    End Function

    ''' <summary>
    ''' One shape a line: page type filltype fillcolor outlinetype outlinecolor bitmapmode
    ''' overprintfill overprintoutline. Lines starting with # are skipped.
    ''' </summary>
    Private Sub New(lines As String())
        For Each line In lines
            If line.Trim() = "" OrElse line.StartsWith("#") Then Continue For
            Dim n = line.Split(New Char() {" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries).Select(AddressOf Integer.Parse).ToArray()
            While Pages.List.Count < n(0)
                Pages.List.Add(New Page(Me))
            End While
            Pages(n(0)).Shapes.Add(New Shape With {
                .Type = n(1),
                .Fill = New Fill With {.Type = n(2), .UniformColor = New Color With {.Type = n(3)}},
                .Outline = New Outline With {.Type = n(4), .Color = New Color With {.Type = n(5)}},
                .Bitmap = New Bitmap With {.Mode = n(6)},
                .OverprintFill = n(7) = 1,
                .OverprintOutline = n(8) = 1})
        Next
        If Pages.List.Count > 0 Then ActivePage = Pages(1)
    End Sub
End Class

''' <summary>The pages of a document, numbered from 1.</summary>
Public Class Pages
    Implements IEnumerable

    Friend ReadOnly List As New List(Of Page)

    Default Public ReadOnly Property Item(Index As Integer) As Page
        Get
            Return List(Index - 1)
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return List.GetEnumerator()
    End Function
End Class

Public Class Page
    Private ReadOnly Document As Document

    Public ReadOnly Property Shapes As New List(Of Shape)

    Friend Sub New(Document As Document)
        Me.Document = Document
    End Sub

    Public Sub Activate()
        Document.ActivePage = Me
    End Sub

    Public Function FindShapes(Type As Integer) As List(Of Shape)
        Return Shapes.FindAll(Function(s) s.Type = Type)
    End Function
End Class

''' <summary>Shape type 5 is a bitmap, 6 art text and 3 a curve.</summary>
Public Class Shape
    Public Property Selected As Boolean
    Public Property Type As Integer
    Public Property Bitmap As Bitmap
    Public Property Fill As Fill
    Public Property Outline As Outline
    Public Property OverprintFill As Boolean
    Public Property OverprintOutline As Boolean

    Public Sub ConvertToCurves()
        Type = 3
    End Sub
End Class

''' <summary>Mode 5 is CMYK.</summary>
Public Class Bitmap
    Public Property Mode As Integer

    Public Sub ConvertTo(Mode As Integer)
        Me.Mode = Mode
    End Sub
End Class

''' <summary>Fill type 1 is a uniform fill.</summary>
Public Class Fill
    Public Property Type As Integer
    Public Property UniformColor As Color
End Class

''' <summary>Outline type 1 is an outline.</summary>
Public Class Outline
    Public Property Type As Integer
    Public Property Color As Color
End Class

''' <summary>Colour type 2 is CMYK.</summary>
Public Class Color
    Public Property Type As Integer

    Public Sub ConvertToCMYK()
        Type = 2
    End Sub
End Class
