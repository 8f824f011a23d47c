' Stand-in for ComponentOne's C1.Win.C1TrueDBGrid (C1TrueDBGrid with its columns, split, print and layout support), on a Windows Forms DataGridView.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Globalization
Imports System.Xml
Imports DocumentFormat.OpenXml.Packaging
Imports XL = DocumentFormat.OpenXml.Spreadsheet

Namespace C1.Win.C1TrueDBGrid

    ''' <summary>
    ''' Imitates the grid's types on a Windows Forms DataGridView, whereas the real C1TrueDBGrid is
    ''' a control of its own, so DataGridView members inherited here do not exist there. Each
    ''' C1DataColumn wraps one DataGridView column, bound through its DataField or, when that is
    ''' empty, through a generated key. The grid binds either a DataSet table or a DataTable that it
    ''' fills itself through AddRows. Cell access goes through Item(row, col), which reads the bound
    ''' DataRow field and otherwise falls back to the cell value; ShownText, printing and the .xlsx
    ''' export all read through it. Layouts are saved as this stub's own XML of column attributes.
    ''' </summary>
    Public Enum VisualStyle
        Custom
        System
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2010Blue
        Office2010Silver
        Office2010Black
    End Enum

    Public Enum DataViewEnum
        Normal
        GroupBy
    End Enum

    Public Enum ColumnMergeEnum
        None
        Free
        Restricted
    End Enum

    Public Enum MarqueeEnum
        DottedCellBorder
        SolidCellBorder
        HighlightCell
        HighlightRow
        NoMarquee
    End Enum

    Public Class RowColChangeEventArgs
        Inherits EventArgs
        Public Sub New(lastRow As Integer, lastCol As Integer)
            Me.LastRow = lastRow
            Me.LastCol = lastCol
        End Sub
        ''' <summary>Row and column the cursor has just left (-1 when there was none).</summary>
        Public ReadOnly Property LastRow As Integer
        Public ReadOnly Property LastCol As Integer
    End Class

    Public Class FormatTextEventArgs
        Inherits EventArgs
        Public Sub New(colIndex As Integer, row As Integer, value As String)
            Me.ColIndex = colIndex
            Me.Row = row
            Me.Value = value
        End Sub
        Public ReadOnly Property ColIndex As Integer
        Public ReadOnly Property Row As Integer
        ''' <summary>The cell's text; what the handler leaves here is what the grid shows.</summary>
        Public Property Value As String
    End Class

    ''' <summary>Font and back colour of a column's cells (or of a caption); column styles reach the DataGridView column.</summary>
    Public Class GridStyle
        Private ReadOnly _target As DataGridViewCellStyle
        Private _font As Font
        Private _backColor As Color = Color.Empty

        Friend Sub New(target As DataGridViewCellStyle)
            _target = target
        End Sub

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value
                If _target IsNot Nothing Then _target.Font = value
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value
                If _target IsNot Nothing Then _target.BackColor = value
            End Set
        End Property
    End Class

    ''' <summary>A grid column: caption, the data field it shows, footer text and number format.</summary>
    Public Class C1DataColumn
        Private Shared _serial As Integer
        Friend Grid As C1TrueDBGrid
        Friend GridColumn As New DataGridViewTextBoxColumn()
        Friend ReadOnly Key As String
        Friend Display As C1DisplayColumn
        Private _dataField As String = ""

        Public Sub New()
            Me.New("", GetType(String))
        End Sub

        Public Sub New(caption As String, dataType As Type)
            _serial += 1
            Key = "Column" & _serial
            Me.DataType = dataType
            GridColumn.HeaderText = If(caption, "")
            GridColumn.DataPropertyName = Key
            Display = New C1DisplayColumn(Me)
        End Sub

        Public Property DataType As Type

        Public Property Caption As String
            Get
                Return GridColumn.HeaderText
            End Get
            Set(value As String)
                GridColumn.HeaderText = If(value, "")
            End Set
        End Property

        ''' <summary>The table field shown; in a grid holding its own rows the column keeps a field of its own.</summary>
        Public Property DataField As String
            Get
                Return _dataField
            End Get
            Set(value As String)
                _dataField = If(value, "")
                GridColumn.DataPropertyName = FieldName
            End Set
        End Property

        Friend ReadOnly Property FieldName As String
            Get
                Return If(_dataField <> "", _dataField, Key)
            End Get
        End Property

        ''' <summary>
        ''' FooterText is only stored in this stub and no footer row is ever drawn, even with
        ''' ColumnFooters set, unlike the real grid, which shows the footer text below each column
        ''' when ColumnFooters is True.
        ''' </summary>
        Public Property FooterText As String = ""
        ''' <summary>"FormatText Event" hands the shown text to the grid's FormatText event.</summary>
        Public Property NumberFormat As String = ""
        ''' <summary>
        ''' The filter settings here are stored but never used, since this stub draws no filter bar;
        ''' the real grid shows them in its filter row when FilterBar is True.
        ''' </summary>
        Public Property FilterWatermark As String = ""
        Public Property FilterMultiSelect As Boolean
        Public Property FilterDropdown As Boolean

        ''' <summary>Value in the current row.</summary>
        Public Property Value As Object
            Get
                Return Grid(Grid.Row, GridColumn.Index)
            End Get
            Set(v As Object)
                Grid(Grid.Row, GridColumn.Index) = v
            End Set
        End Property

        ''' <summary>Shown text in the current row.</summary>
        Public ReadOnly Property Text As String
            Get
                Return Grid.ShownText(Grid.Row, GridColumn.Index)
            End Get
        End Property

        Public Function CellValue(row As Integer) As Object
            Return Grid(row, GridColumn.Index)
        End Function
    End Class

    Public Class C1DataColumnCollection
        Private ReadOnly _grid As C1TrueDBGrid
        Friend ReadOnly List As New List(Of C1DataColumn)

        Friend Sub New(grid As C1TrueDBGrid)
            _grid = grid
        End Sub

        Public Function Add(column As C1DataColumn) As Integer
            _grid.AttachColumn(column)
            Return List.Count - 1
        End Function

        Default Public ReadOnly Property Item(index As Integer) As C1DataColumn
            Get
                Return List(index)
            End Get
        End Property

        Default Public ReadOnly Property Item(name As String) As C1DataColumn
            Get
                For Each c As C1DataColumn In List
                    If String.Equals(c.Caption, name, StringComparison.OrdinalIgnoreCase) OrElse
                       String.Equals(c.DataField, name, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Throw New ArgumentException("No column " & name)
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
    End Class

    ''' <summary>How a column is shown in the split: width, visibility, lock, merge and cell style.</summary>
    Public Class C1DisplayColumn
        Friend Sub New(column As C1DataColumn)
            DataColumn = column
            Style = New GridStyle(column.GridColumn.DefaultCellStyle)
        End Sub

        Public ReadOnly Property DataColumn As C1DataColumn
        Public ReadOnly Property Style As GridStyle
        ''' <summary>
        ''' Merge is only stored: this stub never joins neighbouring cells with equal values, as the
        ''' real grid does for Free or Restricted merging.
        ''' </summary>
        Public Property Merge As ColumnMergeEnum = ColumnMergeEnum.None

        Public Property Width As Integer
            Get
                Return DataColumn.GridColumn.Width
            End Get
            Set(value As Integer)
                DataColumn.GridColumn.Width = Math.Max(value, DataColumn.GridColumn.MinimumWidth)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return DataColumn.GridColumn.Visible
            End Get
            Set(value As Boolean)
                DataColumn.GridColumn.Visible = value
            End Set
        End Property

        Public Property Locked As Boolean
            Get
                Return DataColumn.GridColumn.ReadOnly
            End Get
            Set(value As Boolean)
                DataColumn.GridColumn.ReadOnly = value
            End Set
        End Property
    End Class

    Public Class C1DisplayColumnCollection
        Private ReadOnly _grid As C1TrueDBGrid
        Friend Sub New(grid As C1TrueDBGrid)
            _grid = grid
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As C1DisplayColumn
            Get
                Return _grid.Columns(index).Display
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _grid.Columns.Count
            End Get
        End Property
    End Class

    Public Class Split
        Private ReadOnly _grid As C1TrueDBGrid

        Friend Sub New(grid As C1TrueDBGrid)
            _grid = grid
            DisplayColumns = New C1DisplayColumnCollection(grid)
        End Sub

        Public ReadOnly Property DisplayColumns As C1DisplayColumnCollection
        ''' <summary>
        ''' Caption, CaptionHeight and CaptionStyle are stored but nothing is drawn for them, unlike
        ''' the real grid, which shows a caption bar above the split when a caption is set.
        ''' </summary>
        Public Property Caption As String = ""
        Public Property CaptionHeight As Integer
        Public ReadOnly Property CaptionStyle As New GridStyle(Nothing)

        Public Property ColumnCaptionHeight As Integer
            Get
                Return _grid.ColumnHeadersHeight
            End Get
            Set(value As Integer)
                _grid.ColumnHeadersHeight = value
            End Set
        End Property
    End Class

    Public Class SplitCollection
        Private ReadOnly _split As Split
        Friend Sub New(s As Split)
            _split = s
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Split
            Get
                ' This stub always holds exactly one split, and any index other than 0 throws,
                ' whereas the real grid can be divided into several splits.
                If index <> 0 Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return _split
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return 1
            End Get
        End Property
    End Class

    Public Class PreviewInfo
        Public Property Location As Point
        Public Property Size As Size
        ''' <summary>
        ''' Location, Size and ZoomFactor are never read by PrintPreview in this stub, which opens
        ''' its own window at a fixed size; the real grid places and zooms its preview window from
        ''' these.
        ''' </summary>
        Public Property ZoomFactor As Double = 75.0R
    End Class

    ''' <summary>Printing: PrintPreview shows the PageHeader, then the column captions and the shown rows.</summary>
    Public Class PrintInfo
        Public Enum MeasurementDeviceEnum
            Screen
            Printer
        End Enum

        Private ReadOnly _grid As C1TrueDBGrid

        Friend Sub New(grid As C1TrueDBGrid)
            _grid = grid
        End Sub

        ''' <summary>
        ''' MeasurementDevice, MeasurementPrinterName and ShowProgressForm are stored but ignored by
        ''' PrintPreview here, unlike the real grid, which measures with the chosen device and can
        ''' show a progress form while printing.
        ''' </summary>
        Public Property MeasurementDevice As MeasurementDeviceEnum = MeasurementDeviceEnum.Screen
        Public Property MeasurementPrinterName As String
        Public Property RepeatGridHeader As Boolean
        Public Property PageHeader As String = ""
        Public ReadOnly Property PageHeaderStyle As New GridStyle(Nothing)
        Public Property ShowProgressForm As Boolean

        ''' <summary>
        ''' Shows the preview modally, as a form named "PrintPreview" (listed in Application.OpenForms): a
        ''' PrintPreviewDialog when a printer is installed, else the same pages drawn into images.
        ''' </summary>
        Public Sub PrintPreview()
            Dim doc As New PrintDocument()
            doc.DocumentName = PageHeader
            Dim nextRow As Integer = 0
            Dim page As Integer = 0
            AddHandler doc.BeginPrint, Sub(s, e)
                                           nextRow = 0
                                           page = 0
                                       End Sub
            AddHandler doc.PrintPage, Sub(s, e)
                                          page += 1
                                          nextRow = DrawPage(e.Graphics, e.MarginBounds, nextRow, page = 1)
                                          e.HasMorePages = nextRow < _grid.RowCount
                                      End Sub
            If doc.PrinterSettings.IsValid Then
                Using dlg As New PrintPreviewDialog()
                    dlg.Name = "PrintPreview"
                    dlg.Document = doc
                    dlg.ShowDialog()
                End Using
                Return
            End If
            ' No printer: the print preview machinery refuses to run, so the same pages (A4, 1/100 inch as
            ' pixels, 1 inch margins) are drawn into images.
            Dim pages As New List(Of Bitmap)
            Dim row As Integer = 0
            Do
                Dim b As New Bitmap(827, 1169)
                Using g As Graphics = Graphics.FromImage(b)
                    g.Clear(Color.White)
                    row = DrawPage(g, New Rectangle(100, 100, 627, 969), row, pages.Count = 0)
                End Using
                pages.Add(b)
            Loop While row < _grid.RowCount
            Using dlg As New Form()
                dlg.Name = "PrintPreview"
                dlg.Text = "Print preview"
                dlg.Size = New Size(900, 700)
                dlg.StartPosition = FormStartPosition.CenterScreen
                Dim panel As New FlowLayoutPanel() With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.AppWorkspace}
                For Each b As Bitmap In pages
                    panel.Controls.Add(New PictureBox() With {.Image = b, .Size = b.Size, .Margin = New Padding(10)})
                Next
                dlg.Controls.Add(panel)
                dlg.ShowDialog()
            End Using
            For Each b As Bitmap In pages
                b.Dispose()
            Next
        End Sub

        ''' <summary>Draws one page from row <paramref name="first"/>; returns the first row not drawn.</summary>
        Private Function DrawPage(g As Graphics, area As Rectangle, first As Integer, firstPage As Boolean) As Integer
            Dim y As Single = area.Top
            Dim cellFont As Font = _grid.Font
            If PageHeader <> "" Then
                Dim hf As Font = If(PageHeaderStyle.Font, cellFont)
                g.DrawString(PageHeader, hf, Brushes.Black, New RectangleF(area.Left, y, area.Width, hf.GetHeight(g) * 3), New StringFormat() With {.Alignment = StringAlignment.Center})
                y += g.MeasureString(PageHeader, hf, area.Width).Height + 6
            End If
            Dim cols As List(Of C1DataColumn) = _grid.ShownColumns()
            Dim lineH As Single = cellFont.GetHeight(g) + 4
            Dim bold As New Font(cellFont, FontStyle.Bold)
            If firstPage OrElse RepeatGridHeader Then
                y = DrawLine(g, cols, area, y, lineH, bold, Function(c) c.Caption)
                g.DrawLine(Pens.Black, area.Left, y, area.Right, y)
            End If
            Dim r As Integer = first
            While r < _grid.RowCount AndAlso y + lineH <= area.Bottom
                If _grid.Rows(r).Visible Then
                    Dim row As Integer = r
                    y = DrawLine(g, cols, area, y, lineH, cellFont, Function(c) _grid.ShownText(row, c.GridColumn.Index))
                End If
                r += 1
            End While
            bold.Dispose()
            Return r
        End Function

        Private Shared Function DrawLine(g As Graphics, cols As List(Of C1DataColumn), area As Rectangle, y As Single, lineH As Single, f As Font, text As Func(Of C1DataColumn, String)) As Single
            Dim x As Single = area.Left
            For Each c As C1DataColumn In cols
                Dim w As Single = c.GridColumn.Width
                If x >= area.Right Then Exit For
                g.DrawString(text(c), f, Brushes.Black, New RectangleF(x, y, Math.Min(w, area.Right - x), lineH))
                x += w
            Next
            Return y + lineH
        End Function
    End Class

    ''' <summary>
    ''' The grid: bound to a DataSet table by SetDataBinding(ds, member, holdFields), or holding its own rows
    ''' after SetDataBinding() and AddRows(n). Cells are Item(row, col); Row/Col/Bookmark move the current cell
    ''' and raise RowColChange.
    ''' </summary>
    Public Class C1TrueDBGrid
        Inherits DataGridView

        Public Event RowColChange As EventHandler(Of RowColChangeEventArgs)
        Public Event FormatText As EventHandler(Of FormatTextEventArgs)

        Private Const FormatTextMode As String = "FormatText Event"
        Private ReadOnly _columns As C1DataColumnCollection
        Private ReadOnly _splits As SplitCollection
        Private _source As Object
        Private _member As String = ""
        Private _ownRows As DataTable
        Private _allowSort As Boolean = True
        Private _allowUpdate As Boolean = True
        Private _lastRow As Integer = -1
        Private _lastCol As Integer = -1
        Private _rowHeight As Integer
        Private _enterFrom As Point
        Private _enterPending As Boolean

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            _columns = New C1DataColumnCollection(Me)
            _splits = New SplitCollection(New Split(Me))
            PrintInfo = New PrintInfo(Me)
        End Sub

#Region "Designer settings held as plain values"
        ''' <summary>
        ''' These settings are only held as values and change nothing that this stub draws or does:
        ''' no grid caption, filter bar, group-by area, marquee or visual style appears, and Images
        ''' and SpringMode are unused. The real grid acts on each of these.
        ''' </summary>
        Public Property AllowFilter As Boolean = True
        Public Property AllowHorizontalSplit As Boolean
        Public Property AllowVerticalSplit As Boolean
        Public Property Caption As String = ""
        Public Property CaptionHeight As Integer = 17
        Public Property ColumnFooters As Boolean
        Public Property DataView As DataViewEnum = DataViewEnum.Normal
        Public Property FilterBar As Boolean
        Public Property GroupByCaption As String = ""
        Public ReadOnly Property Images As New List(Of Image)
        Public Property MarqueeStyle As MarqueeEnum = MarqueeEnum.DottedCellBorder
        Public ReadOnly Property PreviewInfo As New PreviewInfo()
        Public ReadOnly Property PrintInfo As PrintInfo
        Public Property SpringMode As Boolean
        Public Property UseCompatibleTextRendering As Boolean
        Public Property VisualStyle As VisualStyle = VisualStyle.Custom
#End Region

        Public Shadows ReadOnly Property Columns As C1DataColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property Splits As SplitCollection
            Get
                Return _splits
            End Get
        End Property

        Public Property AllowSort As Boolean
            Get
                Return _allowSort
            End Get
            Set(value As Boolean)
                _allowSort = value
                For Each c As C1DataColumn In _columns.List
                    c.GridColumn.SortMode = If(value, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
                Next
            End Set
        End Property

        Public Property AllowColMove As Boolean
            Get
                Return AllowUserToOrderColumns
            End Get
            Set(value As Boolean)
                AllowUserToOrderColumns = value
            End Set
        End Property

        Public Property AllowUpdate As Boolean
            Get
                Return _allowUpdate
            End Get
            Set(value As Boolean)
                _allowUpdate = value
                [ReadOnly] = Not value
            End Set
        End Property

        Public Property RowHeight As Integer
            Get
                Return If(_rowHeight > 0, _rowHeight, RowTemplate.Height)
            End Get
            Set(value As Integer)
                _rowHeight = value
                RowTemplate.Height = value
                For Each r As DataGridViewRow In Rows
                    r.Height = value
                Next
            End Set
        End Property

#Region "Cells and the current cell"
        ''' <summary>The value in row <paramref name="row"/> of column <paramref name="col"/>.</summary>
        Default Public Shadows Property Item(row As Integer, col As Integer) As Object
            Get
                Dim dr As DataRow = BoundRow(row)
                Dim f As String = _columns(col).FieldName
                If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(f) Then Return dr(f)
                Dim v As Object = MyBase.Rows(row).Cells(col).Value
                Return If(v, DBNull.Value)
            End Get
            Set(value As Object)
                Dim dr As DataRow = BoundRow(row)
                Dim f As String = _columns(col).FieldName
                If value Is Nothing Then value = DBNull.Value
                If dr IsNot Nothing AndAlso dr.Table.Columns.Contains(f) Then
                    dr(f) = value
                Else
                    MyBase.Rows(row).Cells(col).Value = value
                End If
            End Set
        End Property

        Private Function BoundRow(row As Integer) As DataRow
            Dim rv As DataRowView = TryCast(MyBase.Rows(row).DataBoundItem, DataRowView)
            Return If(rv Is Nothing, Nothing, rv.Row)
        End Function

        ''' <summary>Current row (-1 when there is none).</summary>
        Public Property Row As Integer
            Get
                Return CurrentCellAddress.Y
            End Get
            Set(value As Integer)
                MoveTo(value, Math.Max(Col, 0))
            End Set
        End Property

        ''' <summary>Current column (-1 when there is none).</summary>
        Public Property Col As Integer
            Get
                Return CurrentCellAddress.X
            End Get
            Set(value As Integer)
                MoveTo(Math.Max(Row, 0), value)
            End Set
        End Property

        Public Property Bookmark As Integer
            Get
                Return Row
            End Get
            Set(value As Integer)
                Row = value
            End Set
        End Property

        Public Sub MoveFirst()
            Row = 0
        End Sub

        Private Sub MoveTo(r As Integer, c As Integer)
            If r < 0 OrElse r >= RowCount OrElse c < 0 OrElse c >= MyBase.Columns.Count Then Return
            If Not MyBase.Columns(c).Visible OrElse Not MyBase.Rows(r).Visible Then Return
            CurrentCell = MyBase.Rows(r).Cells(c)
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            Dim p As Point = CurrentCellAddress
            If p.X < 0 OrElse p.Y < 0 OrElse (p.X = _lastCol AndAlso p.Y = _lastRow) Then Return
            Dim args As New RowColChangeEventArgs(_lastRow, _lastCol)
            _lastRow = p.Y
            _lastCol = p.X
            RaiseEvent RowColChange(Me, args)
        End Sub

        ''' <summary>
        ''' Enter commits the cell, raises KeyDown, then moves to the next cell (the next row's first cell after
        ''' the last column) unless a KeyDown handler has moved the cursor or handled the key.
        ''' </summary>
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyData = Keys.Enter Then
                EndEdit()
                _enterFrom = CurrentCellAddress
                _enterPending = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If e.KeyData <> Keys.Enter Then Return MyBase.ProcessDataGridViewKey(e)
            If Not _enterPending Then
                OnKeyDown(e)
                Return True
            End If
            _enterPending = False
            If Not e.Handled AndAlso CurrentCellAddress = _enterFrom AndAlso _enterFrom.X >= 0 Then
                If _enterFrom.X < MyBase.Columns.Count - 1 Then
                    MoveTo(_enterFrom.Y, _enterFrom.X + 1)
                Else
                    MoveTo(_enterFrom.Y + 1, 0)
                End If
            End If
            Return True
        End Function

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                OnKeyDown(New KeyEventArgs(keyData))
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        ''' <summary>The text a cell shows: columns whose NumberFormat is "FormatText Event" take it from FormatText.</summary>
        Friend Function ShownText(row As Integer, col As Integer) As String
            Dim v As Object = Me(row, col)
            Dim s As String = If(v Is Nothing OrElse IsDBNull(v), "", Convert.ToString(v))
            If _columns(col).NumberFormat <> FormatTextMode Then Return s
            Dim a As New FormatTextEventArgs(col, row, s)
            RaiseEvent FormatText(Me, a)
            Return a.Value
        End Function

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso e.ColumnIndex < _columns.Count AndAlso
               _columns(e.ColumnIndex).NumberFormat = FormatTextMode Then
                e.Value = ShownText(e.RowIndex, e.ColumnIndex)
                e.FormattingApplied = True
            End If
            MyBase.OnCellFormatting(e)
        End Sub

        ''' <summary>A cell's text is drawn clipped to the cell, also where the row is lower than its font.</summary>
        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            MyBase.OnCellPainting(e)
            If e.Handled OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse e.FormattedValue Is Nothing Then Return
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)
            Dim selected As Boolean = (e.State And DataGridViewElementStates.Selected) <> 0
            TextRenderer.DrawText(e.Graphics, e.FormattedValue.ToString(), e.CellStyle.Font, e.CellBounds,
                                  If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            e.Handled = True
        End Sub

        ''' <summary>
        ''' Shown (its tab page selected, say), the grid lays its scroll bars out again along its edges: the
        ''' DataGridView places them only while it is shown, and keeps the place they had when they were turned on.
        ''' </summary>
        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            If Visible Then PerformLayout()
        End Sub

        ''' <summary>Text that does not fit the column's type is refused quietly (the cell keeps its value).</summary>
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            MyBase.OnDataError(False, e)
        End Sub
#End Region

#Region "Columns and binding"
        Friend Sub AttachColumn(c As C1DataColumn)
            c.Grid = Me
            c.GridColumn.SortMode = If(_allowSort, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable)
            _columns.List.Add(c)
            If _ownRows IsNot Nothing AndAlso Not _ownRows.Columns.Contains(c.FieldName) Then
                _ownRows.Columns.Add(c.FieldName, If(c.DataType, GetType(Object)))
            End If
            MyBase.Columns.Add(c.GridColumn)
        End Sub

        Private Sub ClearColumns()
            _columns.List.Clear()
            MyBase.Columns.Clear()
        End Sub

        ''' <summary>No source: the grid holds its own rows (added by AddRows), typed as its columns are.</summary>
        Public Sub SetDataBinding()
            _source = Nothing
            _member = ""
            _ownRows = New DataTable("Rows")
            For Each c As C1DataColumn In _columns.List
                If Not _ownRows.Columns.Contains(c.FieldName) Then _ownRows.Columns.Add(c.FieldName, If(c.DataType, GetType(Object)))
            Next
            Bind(_ownRows)
        End Sub

        ''' <summary>Binds the DataMember table of a DataSet (or a DataTable); holdFields keeps the present columns.</summary>
        Public Sub SetDataBinding(dataSource As Object, dataMember As String, Optional holdFields As Boolean = False)
            _source = dataSource
            _member = If(dataMember, "")
            _ownRows = Nothing
            Dim t As DataTable = SourceTable()
            If t Is Nothing Then Return
            If Not holdFields OrElse _columns.Count = 0 Then
                ClearColumns()
                For Each dc As DataColumn In t.Columns
                    Dim c As New C1DataColumn(dc.ColumnName, dc.DataType)
                    c.DataField = dc.ColumnName
                    AttachColumn(c)
                Next
            End If
            Bind(t)
        End Sub

        ''' <summary>Shows the source again (with the columns' present DataFields when holdFields is True).</summary>
        Public Sub Rebind(Optional holdFields As Boolean = False)
            If _ownRows IsNot Nothing Then
                Bind(_ownRows)
            ElseIf _source IsNot Nothing Then
                SetDataBinding(_source, _member, holdFields)
            End If
        End Sub

        Private Function SourceTable() As DataTable
            Dim ds As DataSet = TryCast(_source, DataSet)
            If ds Is Nothing Then Return TryCast(_source, DataTable)
            If _member <> "" Then Return If(ds.Tables.Contains(_member), ds.Tables(_member), Nothing)
            Return If(ds.Tables.Count > 0, ds.Tables(0), Nothing)
        End Function

        Private Sub Bind(t As DataTable)
            _lastRow = -1
            _lastCol = -1
            MyBase.DataSource = Nothing
            AutoGenerateColumns = False
            For Each c As C1DataColumn In _columns.List
                c.GridColumn.DataPropertyName = c.FieldName
            Next
            MyBase.DataSource = t
            If _rowHeight > 0 Then RowHeight = _rowHeight
        End Sub

        ''' <summary>Adds <paramref name="count"/> empty rows to the rows the grid holds itself.</summary>
        Public Sub AddRows(count As Integer)
            If _ownRows Is Nothing Then SetDataBinding()
            For i As Integer = 1 To count
                _ownRows.Rows.Add(_ownRows.NewRow())
            Next
            If _rowHeight > 0 Then RowHeight = _rowHeight
        End Sub

        Friend Function ShownColumns() As List(Of C1DataColumn)
            Dim l As New List(Of C1DataColumn)
            For Each c As C1DataColumn In _columns.List
                If c.GridColumn.Visible Then l.Add(c)
            Next
            l.Sort(Function(a, b) a.GridColumn.DisplayIndex.CompareTo(b.GridColumn.DisplayIndex))
            Return l
        End Function
#End Region

#Region "Layout (PropBag, SaveLayout, LoadLayout)"
        ''' <summary>
        ''' The stand-in's own layout form: &lt;Layout&gt;&lt;Column Caption=".." DataField=".." Width=".."
        ''' Visible=".." NumberFormat=".." /&gt;...&lt;/Layout&gt;, columns in display order. "" means no columns.
        ''' </summary>
        Public Property PropBag As String
            Get
                Return LayoutXml()
            End Get
            Set(value As String)
                ApplyLayout(value)
            End Set
        End Property

        Public Sub SaveLayout(fileName As String)
            IO.File.WriteAllText(fileName, LayoutXml())
        End Sub

        Public Sub LoadLayout(fileName As String)
            ApplyLayout(IO.File.ReadAllText(fileName))
            If _ownRows IsNot Nothing Then
                Bind(_ownRows)
            ElseIf _source IsNot Nothing Then
                Dim t As DataTable = SourceTable()
                If t IsNot Nothing Then Bind(t)
            End If
        End Sub

        Private Function LayoutXml() As String
            Dim doc As New XmlDocument()
            Dim root As XmlElement = doc.CreateElement("Layout")
            doc.AppendChild(root)
            Dim ordered As New List(Of C1DataColumn)(_columns.List)
            ordered.Sort(Function(a, b) a.GridColumn.DisplayIndex.CompareTo(b.GridColumn.DisplayIndex))
            For Each c As C1DataColumn In ordered
                Dim el As XmlElement = doc.CreateElement("Column")
                el.SetAttribute("Caption", c.Caption)
                If c.DataField <> "" Then el.SetAttribute("DataField", c.DataField)
                el.SetAttribute("Width", c.GridColumn.Width.ToString(CultureInfo.InvariantCulture))
                el.SetAttribute("Visible", c.GridColumn.Visible.ToString())
                If c.NumberFormat <> "" Then el.SetAttribute("NumberFormat", c.NumberFormat)
                root.AppendChild(el)
            Next
            Return root.OuterXml
        End Function

        Private Sub ApplyLayout(xml As String)
            ClearColumns()
            If String.IsNullOrEmpty(xml) Then Return
            Dim doc As New XmlDocument()
            doc.LoadXml(xml)
            For Each el As XmlElement In doc.DocumentElement.SelectNodes("Column")
                Dim c As New C1DataColumn(el.GetAttribute("Caption"), GetType(Object))
                c.DataField = el.GetAttribute("DataField")
                c.NumberFormat = el.GetAttribute("NumberFormat")
                AttachColumn(c)
                If el.HasAttribute("Width") Then c.Display.Width = Integer.Parse(el.GetAttribute("Width"), CultureInfo.InvariantCulture)
                If el.HasAttribute("Visible") Then c.Display.Visible = Boolean.Parse(el.GetAttribute("Visible"))
            Next
        End Sub
#End Region

        ''' <summary>Writes the shown rows to an .xlsx workbook: a row of captions, then one row per grid row.</summary>
        Public Sub SaveExcel(fileName As String)
            Dim cols As List(Of C1DataColumn) = ShownColumns()
            Using doc As SpreadsheetDocument = SpreadsheetDocument.Create(fileName, DocumentFormat.OpenXml.SpreadsheetDocumentType.Workbook)
                Dim wb As WorkbookPart = doc.AddWorkbookPart()
                wb.Workbook = New XL.Workbook()
                Dim ws As WorksheetPart = wb.AddNewPart(Of WorksheetPart)()
                Dim data As New XL.SheetData()
                ws.Worksheet = New XL.Worksheet(data)
                Dim sheets As XL.Sheets = wb.Workbook.AppendChild(New XL.Sheets())
                sheets.Append(New XL.Sheet() With {.Id = wb.GetIdOfPart(ws), .SheetId = 1UI, .Name = "Sheet1"})

                Dim line As UInteger = 1
                Dim head As New XL.Row() With {.RowIndex = line}
                For i As Integer = 0 To cols.Count - 1
                    head.Append(TextCell(CellRef(i, line), cols(i).Caption))
                Next
                data.Append(head)
                For r As Integer = 0 To RowCount - 1
                    If Not MyBase.Rows(r).Visible Then Continue For
                    line += 1UI
                    Dim xr As New XL.Row() With {.RowIndex = line}
                    For i As Integer = 0 To cols.Count - 1
                        Dim c As C1DataColumn = cols(i)
                        Dim v As Object = Me(r, c.GridColumn.Index)
                        If c.NumberFormat <> FormatTextMode AndAlso IsNumber(v) Then
                            xr.Append(New XL.Cell() With {.CellReference = CellRef(i, line), .DataType = XL.CellValues.Number,
                                      .CellValue = New XL.CellValue(Convert.ToString(v, CultureInfo.InvariantCulture))})
                        Else
                            xr.Append(TextCell(CellRef(i, line), ShownText(r, c.GridColumn.Index)))
                        End If
                    Next
                    data.Append(xr)
                Next
                wb.Workbook.Save()
            End Using
        End Sub

        Private Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse
                   TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal
        End Function

        Private Shared Function TextCell(ref As String, s As String) As XL.Cell
            Return New XL.Cell(New XL.InlineString(New XL.Text(If(s, "")))) With {.CellReference = ref, .DataType = XL.CellValues.InlineString}
        End Function

        Private Shared Function CellRef(col As Integer, line As UInteger) As String
            Dim s As String = ""
            Dim n As Integer = col + 1
            While n > 0
                s = ChrW(AscW("A"c) + (n - 1) Mod 26) & s
                n = (n - 1) \ 26
            End While
            Return s & line.ToString(CultureInfo.InvariantCulture)
        End Function
    End Class

End Namespace
