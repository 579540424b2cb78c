' Stand-in for the report class of DataDynamics ActiveReports (ActiveReport, ActiveReport3): the run
' that raises ReportStart, DataInitialize, FetchData, PageStart and the sections' Format, breaks groups
' on their DataField and fills pages (page header and footer, columns, page breaks) of its Document.
Imports System.ComponentModel
Imports DataDynamics.ActiveReports.Document
Imports ARDoc = DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports
    ' Margins in inches.
    Public Class Margins
        ''' <summary>
        ''' Runs a report by fetching rows from DataSource or from FetchData, starting and ending
        ''' groups when a group header's DataField value changes, and laying sections out as bands
        ''' on the pages of Document. When run as a sub-report, it lays them out into one band
        ''' instead.
        ''' </summary>
        Public Property Top As Single = 1
        Public Property Bottom As Single = 1
        Public Property Left As Single = 1
        Public Property Right As Single = 1
    End Class

    ' Paper size in inches (as for portrait), margins and orientation of the pages a run makes.
    Public Class PageSettings
        Private ReadOnly _margins As New Margins
        Public Property PaperWidth As Single = 8.5F
        Public Property PaperHeight As Single = 11.0F
        Public Property Orientation As PageOrientation = PageOrientation.Default
        Public Property PaperKind As System.Drawing.Printing.PaperKind = Printing.PaperKind.Letter
        Public Property PaperSource As System.Drawing.Printing.PaperSourceKind = Printing.PaperSourceKind.AutomaticFeed
        Public Property PaperSourceName As String
        Public Property DefaultPaperSize As Boolean = True
        Public Property DefaultPaperSource As Boolean = True

        Public ReadOnly Property Margins As Margins
            Get
                Return _margins
            End Get
        End Property
    End Class

    Public Class Field
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class FieldCollection
        Implements IEnumerable
        Private ReadOnly _list As New List(Of Field)

        ' Adding a name twice keeps the one field.
        Public Function Add(ByVal name As String) As Field
            Dim f = Find(name)
            If f Is Nothing Then
                f = New Field With {.Name = name}
                _list.Add(f)
            End If
            Return f
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Field
            Get
                Dim f = Find(name)
                If f Is Nothing Then Throw New ArgumentException("No field named " & name)
                Return f
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Field
            Get
                Return _list(index)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function Contains(ByVal name As String) As Boolean
            Return Find(name) IsNot Nothing
        End Function

        Private Function Find(ByVal name As String) As Field
            Return _list.FirstOrDefault(Function(f) String.Equals(f.Name, name, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class ActiveReport
        Inherits Component
        Implements ISupportInitialize

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean = True
        End Class

        Public Delegate Sub FetchEventHandler(ByVal sender As Object, ByVal eArgs As FetchEventArgs)

        Public Event ReportStart As EventHandler
        Public Event DataInitialize As EventHandler
        Public Event FetchData As FetchEventHandler
        Public Event PageStart As EventHandler
        Public Event PageEnd As EventHandler
        Public Event ReportEnd As EventHandler

        Private ReadOnly _document As New ARDoc.Document("ARNet Document")
        Private ReadOnly _sections As New SectionCollection
        Private ReadOnly _pageSettings As New PageSettings
        Private ReadOnly _fields As New FieldCollection
        Private ReadOnly _styleSheet As New StyleSheet
        Public Property PrintWidth As Single = 6.5F
        Public Property MasterReport As Boolean
        Public Property DataSource As Object
        ''' <summary>
        ''' DataMember is never read here, so rows come straight from DataSource; ActiveReports uses
        ''' DataMember to pick the table or list inside a source such as a DataSet.
        ''' </summary>
        Public Property DataMember As String

        Public ReadOnly Property Document As ARDoc.Document
            Get
                Return _document
            End Get
        End Property

        Public ReadOnly Property Sections As SectionCollection
            Get
                Return _sections
            End Get
        End Property

        Public ReadOnly Property PageSettings As PageSettings
            Get
                Return _pageSettings
            End Get
        End Property

        Public ReadOnly Property Fields As FieldCollection
            Get
                Return _fields
            End Get
        End Property

        Public ReadOnly Property StyleSheet As StyleSheet
            Get
                Return _styleSheet
            End Get
        End Property

        ' The number of the page being made (from 1).
        Public ReadOnly Property PageNumber As Integer
            Get
                Return _pageNumber
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' ---- the run ----
        Private _pageNumber As Integer
        Private _inline As Boolean, _inlineBand As Band
        Private _ctx As LayoutContext
        Private _page As Page, _y As Single, _bodyTop As Single, _bottomLimit As Single
        Private _pageW As Single, _pageH As Single, _landscape As Boolean
        Private _ph As PageHeader, _pf As PageFooter, _rh As ReportHeader, _rf As ReportFooter, _detail As Detail
        Private _gh As List(Of GroupHeader), _gf As List(Of GroupFooter), _inGroup As Boolean()
        Private _col As Integer, _rowTop As Single, _rowH As Single
        Private _rows As IEnumerator

        Public Sub Run()
            Run(False)
        End Sub

        Public Sub Run(ByVal syncDocument As Boolean)
            _inline = False
            _document.Pages.Clear()
            Execute()
        End Sub

        ' Runs as a sub-report: every section but the page header and footer, one under the other in a
        ' single band as wide as the sub-report control.
        Friend Function RunInline(ByVal width As Single) As Band
            _inline = True
            _inlineBand = New Band
            Execute()
            _inlineBand.Height = _y
            Return _inlineBand
        End Function

        Private Sub Execute()
            _pageNumber = 0 : _page = Nothing : _y = 0 : _col = 0
            _ctx = New LayoutContext With {.Report = Me}
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            _ph = Nothing : _pf = Nothing : _rh = Nothing : _rf = Nothing : _detail = Nothing
            _gh = New List(Of GroupHeader) : _gf = New List(Of GroupFooter)
            For Each s In _sections.List
                If TypeOf s Is PageHeader Then _ph = DirectCast(s, PageHeader)
                If TypeOf s Is PageFooter Then _pf = DirectCast(s, PageFooter)
                If TypeOf s Is ReportHeader Then _rh = DirectCast(s, ReportHeader)
                If TypeOf s Is ReportFooter Then _rf = DirectCast(s, ReportFooter)
                If TypeOf s Is Detail Then _detail = DirectCast(s, Detail)
                If TypeOf s Is GroupHeader Then _gh.Add(DirectCast(s, GroupHeader))
                If TypeOf s Is GroupFooter Then _gf.Add(DirectCast(s, GroupFooter))
            Next
            _inGroup = New Boolean(_gh.Count - 1) {}
            Dim ps = _pageSettings
            _pageW = ps.PaperWidth : _pageH = ps.PaperHeight
            _landscape = ps.Orientation = PageOrientation.Landscape
            If _landscape AndAlso _pageW < _pageH Then _pageW = ps.PaperHeight : _pageH = ps.PaperWidth
            _bottomLimit = _pageH - ps.Margins.Bottom - If(_pf Is Nothing OrElse Not _pf.Visible, 0, _pf.Height)
            _rows = OpenRows()

            Dim keys(_gh.Count - 1) As Object
            Dim first = True, eof As Boolean
            Do
                eof = Fetch()
                If first Then
                    If Not _inline Then NewPage()
                    PlaceBand(If(_rh Is Nothing, Nothing, _rh.Layout(_ctx)))
                    For i = 0 To _gh.Count - 1
                        keys(i) = GroupKey(i)
                        GroupStart(i)
                    Next
                Else
                    If eof Then Exit Do
                    Dim level = -1
                    For i = 0 To _gh.Count - 1
                        If Not Object.Equals(GroupKey(i), keys(i)) Then level = i : Exit For
                    Next
                    If level >= 0 Then
                        For j = _gh.Count - 1 To level Step -1 : GroupEnd(j) : Next
                        For j = level To _gh.Count - 1
                            keys(j) = GroupKey(j)
                            GroupStart(j)
                        Next
                    End If
                End If
                PrintDetail()
                first = False
            Loop Until eof
            For j = _gh.Count - 1 To 0 Step -1 : GroupEnd(j) : Next
            PlaceBand(If(_rf Is Nothing, Nothing, _rf.Layout(_ctx)))
            If Not _inline Then EndPage()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        ' EOF starts True on every call: a report that never sets it prints its detail once.
        Private Function Fetch() As Boolean
            Dim e As New FetchEventArgs
            If _rows IsNot Nothing Then
                If Not _rows.MoveNext() Then Return True
                LoadRow(_rows.Current)
                e.EOF = False
                RaiseEvent FetchData(Me, e)
                Return False
            End If
            RaiseEvent FetchData(Me, e)
            Return e.EOF
        End Function

        Private Function OpenRows() As IEnumerator
            Dim src = DataSource
            If TypeOf src Is IListSource Then src = DirectCast(src, IListSource).GetList()
            If TypeOf src Is IEnumerable AndAlso Not TypeOf src Is String Then Return DirectCast(src, IEnumerable).GetEnumerator()
            Return Nothing
        End Function

        Private Sub LoadRow(ByVal row As Object)
            If TypeOf row Is DataRowView Then row = DirectCast(row, DataRowView).Row
            If TypeOf row Is DataRow Then
                Dim r = DirectCast(row, DataRow)
                For Each c As DataColumn In r.Table.Columns : _fields.Add(c.ColumnName).Value = r(c) : Next
            ElseIf TypeOf row Is IDataRecord Then
                Dim r = DirectCast(row, IDataRecord)
                For i = 0 To r.FieldCount - 1 : _fields.Add(r.GetName(i)).Value = r(i) : Next
            End If
        End Sub

        Private Function GroupKey(ByVal i As Integer) As Object
            Dim f = _gh(i).DataField
            If String.IsNullOrEmpty(f) OrElse Not _fields.Contains(f) Then Return Nothing
            Return _fields(f).Value
        End Function

        Private Sub GroupStart(ByVal i As Integer)
            ' FirstDetail and All are treated alike here: only the header plus one detail height
            ' is kept from being split. ActiveReports with All tries to keep the whole group on
            ' one page.
            Dim band = _gh(i).Layout(_ctx)
            ' A group header is not left alone at the bottom of a page.
            If band IsNot Nothing AndAlso Not _inline AndAlso _gh(i).GroupKeepTogether <> GroupKeepTogether.None AndAlso _y > _bodyTop + 0.001F AndAlso
               band.Height + If(_detail Is Nothing, 0, _detail.Height) > _bottomLimit - _y Then NewPage()
            PlaceBand(band)
            _inGroup(i) = True
        End Sub

        Private Sub GroupEnd(ByVal i As Integer)
            _inGroup(i) = False
            Dim fi = _gf.Count - 1 - i
            If fi >= 0 Then PlaceBand(_gf(fi).Layout(_ctx))
        End Sub

        Private Sub PrintDetail()
            If _detail Is Nothing Then Return
            Dim band = _detail.Layout(_ctx)
            If band Is Nothing Then Return
            Dim n = Math.Max(1, _detail.ColumnCount)
            If n = 1 OrElse _inline Then
                PlaceBand(band)
                Return
            End If
            ' Columns are filled across, then down.
            If _col = 0 Then
                If band.Height > _bottomLimit - _y AndAlso _y > _bodyTop + 0.001F Then NewPage()
                _rowTop = _y : _rowH = 0
            End If
            ' ColumnDirection is not read, so a Detail left at DownAcross, its default, still
            ' fills across here; ActiveReports with DownAcross fills each column down the page
            ' first.
            Dim colW = (PrintWidth - (n - 1) * _detail.ColumnSpacing) / n
            Put(band, _rowTop, _col * (colW + _detail.ColumnSpacing))
            _rowH = Math.Max(_rowH, band.Height)
            _y = _rowTop + _rowH
            _col = (_col + 1) Mod n
        End Sub

        Private Sub NewPage()
            If _page IsNot Nothing Then EndPage()
            _pageNumber += 1
            _page = New Page With {.Width = _pageW, .Height = _pageH, .Orientation = If(_landscape, PageOrientation.Landscape, PageOrientation.Portrait)}
            RaiseEvent PageStart(Me, EventArgs.Empty)
            _y = _pageSettings.Margins.Top
            _col = 0
            _bodyTop = _y
            If _ph IsNot Nothing Then
                Dim band = _ph.Layout(_ctx)
                If band IsNot Nothing Then Put(band, _y) : _y += band.Height
            End If
            _bodyTop = _y
            For i = 0 To _gh.Count - 1
                ' Every RepeatStyle but None repeats the header at the top of each new page alike;
                ' OnColumn gets no per-column repeat here as it does in ActiveReports.
                If _inGroup(i) AndAlso _gh(i).RepeatStyle <> RepeatStyle.None Then
                    Dim band = _gh(i).Layout(_ctx)
                    If band IsNot Nothing Then Put(band, _y) : _y += band.Height
                End If
            Next
        End Sub

        Private Sub EndPage()
            If _pf IsNot Nothing Then
                Dim band = _pf.Layout(_ctx)
                If band IsNot Nothing Then Put(band, _pageH - _pageSettings.Margins.Bottom - band.Height)
            End If
            RaiseEvent PageEnd(Me, EventArgs.Empty)
            _document.Pages.Add(_page)
            _page = Nothing
        End Sub

        Private Sub Put(ByVal band As Band, ByVal y As Single, Optional ByVal dx As Single = 0)
            Dim x = If(_inline, 0, _pageSettings.Margins.Left) + dx
            Dim target = If(_inline, _inlineBand.Items, _page.Items)
            If band.Fill.A > 0 Then target.Add(New BoxItem With {.Fill = band.Fill, .X = x, .Y = y, .W = PrintWidth - dx, .H = band.Height})
            For Each it In band.Items : target.Add(it.Moved(x, y)) : Next
        End Sub

        ' Places a band below the last; one that doesn't fit starts a new page, and one taller than a page
        ' is cut between its items.
        Private Sub PlaceBand(ByVal band As Band)
            If band Is Nothing Then Return
            If _col > 0 Then _col = 0
            If _inline Then
                Put(band, _y) : _y += band.Height
                Return
            End If
            Do
                Dim avail = _bottomLimit - _y
                If band.Height <= avail + 0.001F Then
                    Put(band, _y) : _y += band.Height
                    Return
                End If
                Dim empty = _y <= _bodyTop + 0.001F
                Dim bodyH = _bottomLimit - _bodyTop
                If Not empty AndAlso (band.KeepTogether OrElse band.Height <= bodyH) Then
                    NewPage()
                    Continue Do
                End If
                Dim cut = avail, moved As Boolean
                Do
                    moved = False
                    For Each it In band.Items
                        If it.Y < cut - 0.001F AndAlso it.Bottom > cut + 0.001F AndAlso it.H <= bodyH AndAlso it.Y > 0.001F Then cut = it.Y : moved = True
                    Next
                Loop While moved
                If cut <= 0.001F Then
                    If Not empty Then NewPage() : Continue Do
                    ' A page with no room for its body: the band goes on it as it is.
                    If avail <= 0.001F Then Put(band, _y) : _y += band.Height : Return
                    cut = avail
                End If
                Dim head As New Band With {.Height = cut, .Fill = band.Fill}, rest As New Band With {.Height = band.Height - cut, .Fill = band.Fill}
                For Each it In band.Items
                    If it.Y < cut - 0.001F Then head.Items.Add(it) Else rest.Items.Add(it.Moved(0, -cut))
                Next
                Put(head, _y) : _y += cut
                NewPage()
                band = rest
            Loop
        End Sub
    End Class

    ' The same report class under its later name.
    Public Class ActiveReport3
        Inherits ActiveReport
    End Class
End Namespace
