' Stand-in for Microsoft Excel and its interop types (a host program that cannot be had here).
' It holds the cells of its open workbooks: a .csv file opens as one sheet, any other file is read
' and saved as an XML Spreadsheet 2003 workbook. Only the members NordaDex (and its tests) call are here.
Imports System.Globalization
Imports System.Xml.Linq
Imports System.Text.RegularExpressions

''' <summary>
''' Stands in for the runtime's GetObject(path), which cannot reach Excel under Mono. A module in
''' the global namespace is searched before the imported Microsoft.VisualBasic, so the program's
''' unchanged GetObject(path) calls bind here. The workbook opens in the running Excel stand-in.
''' </summary>
Public Module ExcelGetObject
    Public Function GetObject(ByVal PathName As String) As Object
        If Microsoft.Office.Interop.Excel.Application.Running Is Nothing Then
            Microsoft.Office.Interop.Excel.Application.Running = New Microsoft.Office.Interop.Excel.Application
        End If
        Return Microsoft.Office.Interop.Excel.Application.Running.Workbooks.Open(PathName)
    End Function
End Module

Namespace Microsoft.Office.Interop.Excel

    ''' <summary>CreateObject("Excel.Application") makes one of these (Mono's runtime looks the ProgId up).</summary>
    <System.Runtime.InteropServices.ProgId("Excel.Application")>
    Public Class Application
        ''' <summary>The instance GetObject uses.</summary>
        Friend Shared Running As Application
        ''' <summary>The cells last copied.</summary>
        Friend Clipboard As Dictionary(Of (Integer, Integer), String)
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks(Me)

        Public Sub Quit()
            Workbooks.List.Clear()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly mApplication As Application
        Friend ReadOnly List As New List(Of _Workbook)

        Friend Sub New(ByVal app As Application)
            mApplication = app
        End Sub

        ''' <summary>Reads the file, or gives the workbook already open from that path.</summary>
        Public Function Open(ByVal Filename As String) As _Workbook
            Dim wbk As _Workbook = List.Find(Function(w) w.FullName = IO.Path.GetFullPath(Filename))
            If wbk Is Nothing Then
                wbk = New _Workbook(mApplication, IO.Path.GetFullPath(Filename))
                List.Add(wbk)
            End If
            Return wbk
        End Function
    End Class

    Public Class _Workbook
        Public ReadOnly Property Application As Application
        Public ReadOnly Property FullName As String
        Public ReadOnly Property Worksheets As New Sheets
        Public ReadOnly Property Windows As New Windows
        Public Property ActiveSheet As Worksheet

        Friend Sub New(ByVal app As Application, ByVal file As String)
            Application = app
            FullName = file
            If IO.Path.GetExtension(file).ToLower = ".csv" Then
                Dim sheet As New Worksheet(Me, IO.Path.GetFileNameWithoutExtension(file))
                Dim lines As String() = IO.File.ReadAllLines(file)
                For row As Integer = 1 To lines.Length
                    Dim col As Integer = 0
                    For Each m As Match In Regex.Matches(lines(row - 1), "(?<=^|,)(""(?:[^""]|"""")*""|[^,]*)")
                        col += 1
                        Dim v As String = m.Value
                        If v.StartsWith("""") Then v = v.Substring(1, v.Length - 2).Replace("""""", """")
                        If v <> "" Then sheet.Cells((row, col)) = v
                    Next
                Next
                Worksheets.List.Add(sheet)
            Else
                For Each ws As XElement In XDocument.Load(file).Root.Elements(Ss + "Worksheet")
                    Dim sheet As New Worksheet(Me, ws.Attribute(Ss + "Name").Value)
                    Dim row As Integer = 0
                    For Each r As XElement In ws.Descendants(Ss + "Row")
                        row = If(CType(r.Attribute(Ss + "Index"), Integer?), row + 1)
                        Dim col As Integer = 0
                        For Each c As XElement In r.Elements(Ss + "Cell")
                            col = If(CType(c.Attribute(Ss + "Index"), Integer?), col + 1)
                            sheet.Cells((row, col)) = c.Element(Ss + "Data").Value
                        Next
                    Next
                    Worksheets.List.Add(sheet)
                Next
            End If
            ActiveSheet = Worksheets(1)
        End Sub

        Public ReadOnly Property Sheets As Sheets
            Get
                Return Worksheets
            End Get
        End Property

        Public Sub Close(ByVal SaveChanges As Object)
            Application.Workbooks.List.Remove(Me)
        End Sub

        ''' <summary>Writes every sheet to Filename as an XML Spreadsheet 2003 workbook.</summary>
        Public Sub SaveAs(ByVal Filename As String)
            Dim book As New XElement(Ss + "Workbook", New XAttribute(XNamespace.Xmlns + "ss", Ss.NamespaceName))
            For Each sheet As Worksheet In Worksheets.List
                Dim table As New XElement(Ss + "Table")
                For Each row In sheet.Cells.GroupBy(Function(c) c.Key.Item1).OrderBy(Function(g) g.Key)
                    table.Add(New XElement(Ss + "Row", New XAttribute(Ss + "Index", row.Key),
                        From c In row Order By c.Key.Item2
                        Select New XElement(Ss + "Cell", New XAttribute(Ss + "Index", c.Key.Item2),
                            New XElement(Ss + "Data", New XAttribute(Ss + "Type", If(Double.TryParse(c.Value, NumberStyles.Float, CultureInfo.InvariantCulture, Nothing), "Number", "String")), c.Value))))
                Next
                book.Add(New XElement(Ss + "Worksheet", New XAttribute(Ss + "Name", sheet.Name), table))
            Next
            book.Save(Filename)
        End Sub

        Private Shared ReadOnly Ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
    End Class

    Public Class Sheets
        Friend ReadOnly List As New List(Of Worksheet)

        ''' <summary>A sheet by its 1-based number or by its name.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Worksheet
            Get
                If TypeOf Index Is String Then
                    Return List.First(Function(s) String.Compare(s.Name, Index, True) = 0)
                End If
                Return List(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly mWorkbook As _Workbook
        Public ReadOnly Property Name As String
        Friend ReadOnly Cells As New Dictionary(Of (Integer, Integer), String)
        Friend Selection As Range

        Friend Sub New(ByVal wbk As _Workbook, ByVal sheetName As String)
            mWorkbook = wbk
            Name = sheetName
            Selection = Range("A1")
        End Sub

        Public Function Range(ByVal Cell1 As String) As Range
            Return New Range(Me, Cell1)
        End Function

        Public Sub Activate()
            mWorkbook.ActiveSheet = Me
        End Sub

        ''' <summary>Puts the copied cells at the top left of the selection.</summary>
        Public Sub Paste()
            For Each c In mWorkbook.Application.Clipboard
                Cells((Selection.Top + c.Key.Item1, Selection.Left + c.Key.Item2)) = c.Value
            Next
        End Sub

        Friend ReadOnly Property Application As Application
            Get
                Return mWorkbook.Application
            End Get
        End Property
    End Class

    ''' <summary>A block of cells given in A1 style, e.g. "A1:S250".</summary>
    Public Class Range
        Private ReadOnly mSheet As Worksheet
        Friend ReadOnly Top, Left, Bottom, Right As Integer

        Friend Sub New(ByVal sheet As Worksheet, ByVal address As String)
            mSheet = sheet
            Dim m As Match = Regex.Match(address.ToUpper, "^\$?([A-Z]+)\$?(\d+)(?::\$?([A-Z]+)\$?(\d+))?$")
            Top = CInt(m.Groups(2).Value)
            Left = Column(m.Groups(1).Value)
            Bottom = If(m.Groups(4).Success, CInt(m.Groups(4).Value), Top)
            Right = If(m.Groups(3).Success, Column(m.Groups(3).Value), Left)
        End Sub

        Private Shared Function Column(ByVal letters As String) As Integer
            Dim n As Integer = 0
            For Each ch As Char In letters
                n = n * 26 + AscW(ch) - 64
            Next
            Return n
        End Function

        Private Function Inside() As List(Of (Integer, Integer))
            Return mSheet.Cells.Keys.Where(Function(k) k.Item1 >= Top And k.Item1 <= Bottom And k.Item2 >= Left And k.Item2 <= Right).ToList
        End Function

        Public Sub Clear()
            For Each k In Inside()
                mSheet.Cells.Remove(k)
            Next
        End Sub

        ''' <summary>Keeps the cells, placed relative to the top left of the range.</summary>
        Public Sub Copy()
            mSheet.Application.Clipboard = Inside.ToDictionary(Function(k) (k.Item1 - Top, k.Item2 - Left), Function(k) mSheet.Cells(k))
        End Sub

        Public Sub [Select]()
            mSheet.Selection = Me
        End Sub

        ''' <summary>The text of the top left cell.</summary>
        Public ReadOnly Property Value As Object
            Get
                Dim v As String = Nothing
                mSheet.Cells.TryGetValue((Top, Left), v)
                Return v
            End Get
        End Property
    End Class

    Public Class Windows
        Private ReadOnly mWindow As New Window

        ''' <summary>A workbook has one window.</summary>
        Default Public ReadOnly Property Item(ByVal Index As Object) As Window
            Get
                Return mWindow
            End Get
        End Property
    End Class

    Public Class Window
        Public Property Visible As Boolean
    End Class

End Namespace
