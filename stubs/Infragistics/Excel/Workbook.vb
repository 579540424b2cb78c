' Stand-in for Infragistics.Excel (Workbook, Worksheet, rows and cells) as 004's client import and
' export use it: a sheet is a grid of cell values; Load and Save hand the .xls file to NPOI (HSSF).
Imports NPOI.SS.UserModel
Imports NPOI.HSSF.UserModel

Namespace Infragistics.Excel

    Public Class Workbook
        Private ReadOnly _worksheets As New WorksheetCollection()

        Public ReadOnly Property Worksheets As WorksheetCollection
            Get
                Return _worksheets
            End Get
        End Property

        ''' <summary>Reads every sheet of an .xls (or .xlsx) file into cell values.</summary>
        Public Shared Function Load(ByVal fileName As String) As Workbook
            Dim wb As New Workbook()
            Using fs As New IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
                Dim book As IWorkbook = WorkbookFactory.Create(fs)
                For s As Integer = 0 To book.NumberOfSheets - 1
                    Dim sheet As ISheet = book.GetSheetAt(s)
                    Dim ws As Worksheet = wb.Worksheets.Add(sheet.SheetName)
                    For r As Integer = sheet.FirstRowNum To sheet.LastRowNum
                        Dim row As IRow = sheet.GetRow(r)
                        If row Is Nothing OrElse row.FirstCellNum < 0 Then Continue For
                        For c As Integer = row.FirstCellNum To row.LastCellNum - 1
                            Dim cell As ICell = row.GetCell(c)
                            If cell IsNot Nothing Then ws.Rows(r).Cells(c).Value = CellValue(cell, cell.CellType)
                        Next
                    Next
                Next
            End Using
            Return wb
        End Function

        Private Shared Function CellValue(ByVal cell As ICell, ByVal kind As CellType) As Object
            Select Case kind
                Case CellType.String
                    Return cell.StringCellValue
                Case CellType.Numeric
                    If DateUtil.IsCellDateFormatted(cell) Then Return cell.DateCellValue
                    Return cell.NumericCellValue
                Case CellType.Boolean
                    Return cell.BooleanCellValue
                Case CellType.Formula
                    Return CellValue(cell, cell.CachedFormulaResultType)
                ' Error cells, blanks and any other kind give Nothing in this stub, whereas
                ' Infragistics.Excel gives an error cell an ErrorValue; a formula cell is read
                ' through its cached result type.
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>Writes the sheets as an .xls file (an .xlsx one when the name ends so).</summary>
        Public Sub Save(ByVal fileName As String)
            Dim book As IWorkbook
            If fileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                book = New NPOI.XSSF.UserModel.XSSFWorkbook()
            Else
                book = New HSSFWorkbook()
            End If
            Dim dateStyle As ICellStyle = book.CreateCellStyle()
            dateStyle.DataFormat = book.CreateDataFormat().GetFormat("m/d/yyyy h:mm")
            For Each ws As Worksheet In _worksheets
                Dim sheet As ISheet = book.CreateSheet(ws.Name)
                For Each r As KeyValuePair(Of Integer, WorksheetRow) In ws.Rows.Items
                    Dim row As IRow = sheet.CreateRow(r.Key)
                    For Each c As KeyValuePair(Of Integer, WorksheetCell) In r.Value.Cells.Items
                        Dim v As Object = c.Value.Value
                        If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                        Dim cell As ICell = row.CreateCell(c.Key)
                        If TypeOf v Is Date Then
                            cell.SetCellValue(CDate(v))
                            cell.CellStyle = dateStyle
                        ElseIf TypeOf v Is Boolean Then
                            cell.SetCellValue(CBool(v))
                        ElseIf TypeOf v Is String OrElse TypeOf v Is Char OrElse TypeOf v Is Guid Then
                            cell.SetCellValue(v.ToString())
                        ElseIf IsNumeric(v) Then
                            cell.SetCellValue(Convert.ToDouble(v))
                        Else
                            cell.SetCellValue(v.ToString())
                        End If
                    Next
                Next
            Next
            Using fs As New IO.FileStream(fileName, IO.FileMode.Create, IO.FileAccess.Write)
                book.Write(fs)
            End Using
        End Sub
    End Class

    Public Class WorksheetCollection
        Implements IEnumerable(Of Worksheet)
        Private ReadOnly _list As New List(Of Worksheet)()

        Public Function Add(ByVal name As String) As Worksheet
            Dim ws As New Worksheet(name)
            _list.Add(ws)
            Return ws
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Worksheet
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of Worksheet) Implements IEnumerable(Of Worksheet).GetEnumerator
            Return _list.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class Worksheet
        Private ReadOnly _name As String
        Private ReadOnly _rows As New WorksheetRowCollection()

        Friend Sub New(ByVal name As String)
            _name = name
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return _name
            End Get
        End Property

        Public ReadOnly Property Rows As WorksheetRowCollection
            Get
                Return _rows
            End Get
        End Property
    End Class

    ''' <summary>Rows by index; a row not yet used is made when asked for.</summary>
    Public Class WorksheetRowCollection
        Friend ReadOnly Items As New SortedDictionary(Of Integer, WorksheetRow)()

        Default Public ReadOnly Property Item(ByVal index As Integer) As WorksheetRow
            Get
                Dim r As WorksheetRow = Nothing
                If Not Items.TryGetValue(index, r) Then
                    r = New WorksheetRow()
                    Items(index) = r
                End If
                Return r
            End Get
        End Property
    End Class

    Public Class WorksheetRow
        Private ReadOnly _cells As New WorksheetCellCollection()

        Public ReadOnly Property Cells As WorksheetCellCollection
            Get
                Return _cells
            End Get
        End Property
    End Class

    Public Class WorksheetCellCollection
        Friend ReadOnly Items As New SortedDictionary(Of Integer, WorksheetCell)()

        Default Public ReadOnly Property Item(ByVal index As Integer) As WorksheetCell
            Get
                Dim c As WorksheetCell = Nothing
                If Not Items.TryGetValue(index, c) Then
                    c = New WorksheetCell()
                    Items(index) = c
                End If
                Return c
            End Get
        End Property
    End Class

    Public Class WorksheetCell
        ''' <summary>Nothing for an empty cell; otherwise a String, Double, Date or Boolean.</summary>
        Public Property Value As Object
    End Class

End Namespace
