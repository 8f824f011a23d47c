' Stand-in for ComponentOne's C1.Win.C1List (C1Combo with its columns, splits and enums), on a Windows Forms ComboBox.
Imports System.ComponentModel
Imports System.Xml

Namespace C1.Win.C1List

    Public Enum DataModeEnum
        Normal
        AddItem
    End Enum

    Public Enum ComboStyleEnum
        DropdownCombo
        SimpleCombo
        DropdownList
    End Enum

    Public Enum LineStyleEnum
        None
        [Single]
        Raised
        Inset
    End Enum

    Public Enum DropdownPositionEnum
        LeftDown
        RightDown
        LeftUp
        RightUp
    End Enum

    Public Enum DropModeEnum
        None
        Manual
        Automatic
    End Enum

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

    ''' <summary>One list column: its header caption and the table field it shows.</summary>
    Public Class C1DataColumn
        Friend Owner As C1Combo
        Private _dataField As String = ""

        Public Property Caption As String = ""

        Public Property DataField As String
            Get
                Return _dataField
            End Get
            Set(value As String)
                _dataField = If(value, "")
                If Owner IsNot Nothing Then Owner.ColumnFieldChanged(Me)
            End Set
        End Property
    End Class

    Public Class C1DataColumnCollection
        Friend ReadOnly List As New List(Of C1DataColumn)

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

    ''' <summary>How a column is shown in the drop-down: its width and visibility.</summary>
    Public Class C1DisplayColumn
        Public Sub New(column As C1DataColumn)
            DataColumn = column
        End Sub
        Public ReadOnly Property DataColumn As C1DataColumn
        Public Property Width As Integer = 100
        Public Property Visible As Boolean = True
    End Class

    Public Class C1DisplayColumnCollection
        Private ReadOnly _owner As C1Combo
        Friend Sub New(owner As C1Combo)
            _owner = owner
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As C1DisplayColumn
            Get
                Return _owner.DisplayList(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return _owner.DisplayList.Count
            End Get
        End Property
    End Class

    Public Class Split
        Friend Sub New(owner As C1Combo)
            DisplayColumns = New C1DisplayColumnCollection(owner)
        End Sub
        Public ReadOnly Property DisplayColumns As C1DisplayColumnCollection
    End Class

    ''' <summary>
    ''' Holds exactly one split: index 0 gives it and any other index throws, while ComponentOne's
    ''' list can be divided into several splits.
    ''' </summary>
    Public Class SplitCollection
        Private ReadOnly _split As Split
        Friend Sub New(s As Split)
            _split = s
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Split
            Get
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

    Public Class RowDividerLine
        Public Property Style As LineStyleEnum = LineStyleEnum.None
        Public Property Color As Color = Color.DarkGray
    End Class

    ''' <summary>
    ''' Drop-down list bound to a DataSet table (DataSource + DataMember) or filled by AddItem. The edit
    ''' text is the first column's value of the chosen row; choosing a row raises SelChange, RowChange and
    ''' ItemChanged.
    ''' </summary>
    Public Class C1Combo
        Inherits ComboBox
        Implements ISupportInitialize

        Public Event RowChange As EventHandler
        Public Event ItemChanged As EventHandler
        Public Event SelChange As CancelEventHandler

        Private ReadOnly _columns As New C1DataColumnCollection()
        Friend ReadOnly DisplayList As New List(Of C1DisplayColumn)
        Private ReadOnly _splits As SplitCollection
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _table As DataTable
        Private _comboStyle As ComboStyleEnum = ComboStyleEnum.DropdownCombo
        Private _autoCompletion As Boolean
        Private _columnWidth As Integer = 100
        Private _quiet As Boolean

        Public Sub New()
            _splits = New SplitCollection(New Split(Me))
            DropDownStyle = ComboBoxStyle.DropDown
        End Sub

#Region "Designer settings held as plain values"
        Public Property AddItemSeparator As Char = ";"c
        Public Property AutoDropDown As Boolean
        Public Property Caption As String = ""
        Public Property CaptionHeight As Integer = 17
        Public Property CharacterCasing As CharacterCasing = CharacterCasing.Normal
        Public Property ColumnCaptionHeight As Integer = 17
        Public Property ColumnFooterHeight As Integer = 17
        Public Property ColumnHeaders As Boolean = True
        Public Property ContentHeight As Integer
        Public Property DeadAreaBackColor As Color = Color.Empty
        Public Property DropdownPosition As DropdownPositionEnum = DropdownPositionEnum.LeftDown
        Public Property DropMode As DropModeEnum = DropModeEnum.None
        Public Property EditorBackColor As Color = SystemColors.Window
        Public Property EditorFont As Font
        Public Property EditorForeColor As Color = SystemColors.WindowText
        Public Property EditorHeight As Integer
        Public Property EmptyRows As Boolean
        Public ReadOnly Property Images As New List(Of Image)
        Public Property MatchEntryTimeout As Long = 2000
        Public Property MouseCursor As Cursor = Cursors.Default
        Public ReadOnly Property RowDivider As New RowDividerLine()
        Public Property RowSubDividerColor As Color = Color.DarkGray
        Public Property SuperBack As Boolean
        Public Property VisualStyle As VisualStyle = VisualStyle.Custom
#End Region

        Public ReadOnly Property Columns As C1DataColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property Splits As SplitCollection
            Get
                Return _splits
            End Get
        End Property

        ''' <summary>Width given to every display column.</summary>
        Public Property ColumnWidth As Integer
            Get
                Return _columnWidth
            End Get
            Set(value As Integer)
                _columnWidth = value
                For Each d As C1DisplayColumn In DisplayList
                    d.Width = value
                Next
            End Set
        End Property

        ''' <summary>AddItem: the list is filled by AddItem instead of DataSource.</summary>
        Public Property DataMode As DataModeEnum = DataModeEnum.Normal

        Public Property ComboStyle As ComboStyleEnum
            Get
                Return _comboStyle
            End Get
            Set(value As ComboStyleEnum)
                _comboStyle = value
                Dim keep As Integer = SelectedIndex
                _quiet = True
                Try
                    DropDownStyle = If(value = ComboStyleEnum.DropdownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
                    If keep >= 0 AndAlso keep < Items.Count AndAlso SelectedIndex <> keep Then SelectedIndex = keep
                Finally
                    _quiet = False
                End Try
            End Set
        End Property

        ''' <summary>Typed text is completed from the list items.</summary>
        Public Property AutoCompletion As Boolean
            Get
                Return _autoCompletion
            End Get
            Set(value As Boolean)
                _autoCompletion = value
                AutoCompleteSource = AutoCompleteSource.ListItems
                AutoCompleteMode = If(value, AutoCompleteMode.Append, AutoCompleteMode.None)
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                BindList()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                BindList()
            End Set
        End Property

        ''' <summary>The stand-in's own layout form: &lt;Layout&gt;&lt;Column Caption=".." DataField=".." Width=".." Visible=".." /&gt;&lt;/Layout&gt;.</summary>
        Public Property PropBag As String
            Get
                ' Saves only each column's caption, field, width and visibility in this stub's own
                ' XML form; the styles and other layout that ComponentOne's PropBag stores are not
                ' kept.
                Dim doc As New XmlDocument()
                Dim root As XmlElement = doc.CreateElement("Layout")
                doc.AppendChild(root)
                For i As Integer = 0 To _columns.Count - 1
                    Dim el As XmlElement = doc.CreateElement("Column")
                    el.SetAttribute("Caption", _columns(i).Caption)
                    If _columns(i).DataField <> "" Then el.SetAttribute("DataField", _columns(i).DataField)
                    el.SetAttribute("Width", DisplayList(i).Width.ToString())
                    el.SetAttribute("Visible", DisplayList(i).Visible.ToString())
                    root.AppendChild(el)
                Next
                Return root.OuterXml
            End Get
            Set(value As String)
                ClearColumns()
                If String.IsNullOrEmpty(value) Then Return
                Dim doc As New XmlDocument()
                doc.LoadXml(value)
                For Each el As XmlElement In doc.DocumentElement.SelectNodes("Column")
                    Dim c As C1DisplayColumn = AddColumn(el.GetAttribute("Caption"), el.GetAttribute("DataField"))
                    If el.HasAttribute("Width") Then c.Width = CInt(el.GetAttribute("Width"))
                    If el.HasAttribute("Visible") Then c.Visible = CBool(el.GetAttribute("Visible"))
                Next
                FillItems()
            End Set
        End Property

        ''' <summary>Adds one row in AddItem mode; the text up to AddItemSeparator is what the list shows.</summary>
        Public Sub AddItem(text As String)
            ' Only the text before the first AddItemSeparator becomes an item and the other parts
            ' are dropped, whereas ComponentOne's AddItem puts each separated part in its own
            ' column.
            Dim parts() As String = If(text, "").Split(AddItemSeparator)
            Items.Add(parts(0))
        End Sub

        ''' <summary>
        ''' Setting Text to an item's text chooses that row (raising the row events); other text is kept as
        ''' typed, except in DropdownList style where only the items can be chosen.
        ''' </summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim i As Integer = If(Items.Count > 0 AndAlso value IsNot Nothing, FindStringExact(value), -1)
                If i >= 0 Then
                    If SelectedIndex <> i Then SelectedIndex = i
                    If MyBase.Text <> CStr(Items(i)) Then MyBase.Text = CStr(Items(i))
                ElseIf DropDownStyle <> ComboBoxStyle.DropDownList OrElse String.IsNullOrEmpty(value) Then
                    If SelectedIndex <> -1 Then SelectedIndex = -1
                    MyBase.Text = value
                End If
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            ' Typed text that matches an item chooses that row, as picking it from the list does.
            If Items.Count = 0 OrElse Not ContainsFocus Then Return
            Dim i As Integer = FindStringExact(MyBase.Text)
            If i >= 0 AndAlso i <> SelectedIndex Then SelectedIndex = i
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If _quiet OrElse SelectedIndex < 0 Then Return
            ' Setting Cancel in a SelChange handler is ignored here: the new row stays chosen and
            ' RowChange and ItemChanged are still raised, unlike ComponentOne's combo, where
            ' Cancel keeps the old selection.
            RaiseEvent SelChange(Me, New CancelEventArgs())
            RaiseEvent RowChange(Me, EventArgs.Empty)
            RaiseEvent ItemChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If AutoDropDown AndAlso Not e.Handled AndAlso Not Char.IsControl(e.KeyChar) AndAlso Not DroppedDown AndAlso Items.Count > 0 Then
                DroppedDown = True
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub ClearColumns()
            For Each c As C1DataColumn In _columns.List
                c.Owner = Nothing
            Next
            _columns.List.Clear()
            DisplayList.Clear()
        End Sub

        Private Function AddColumn(caption As String, dataField As String) As C1DisplayColumn
            Dim c As New C1DataColumn() With {.Caption = If(caption, ""), .DataField = If(dataField, "")}
            c.Owner = Me
            _columns.List.Add(c)
            Dim d As New C1DisplayColumn(c) With {.Width = _columnWidth}
            DisplayList.Add(d)
            Return d
        End Function

        ''' <summary>Takes the DataMember table of the DataSet (or a DataTable) and makes one column per field.</summary>
        Private Sub BindList()
            _table = Nothing
            Dim ds As DataSet = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing Then
                If _dataMember <> "" Then
                    If ds.Tables.Contains(_dataMember) Then _table = ds.Tables(_dataMember)
                ElseIf ds.Tables.Count > 0 Then
                    _table = ds.Tables(0)
                End If
            Else
                ' Only a DataSet or a DataTable binds here. Any other source, such as a DataView
                ' or a list, leaves _table Nothing, and the return below keeps the current columns
                ' and items, whereas ComponentOne's combo can bind to those sources too.
                _table = TryCast(_dataSource, DataTable)
            End If
            If _table Is Nothing Then Return
            ClearColumns()
            For Each dc As DataColumn In _table.Columns
                AddColumn(dc.ColumnName, dc.ColumnName)
            Next
            FillItems()
        End Sub

        Friend Sub ColumnFieldChanged(c As C1DataColumn)
            If _columns.Count > 0 AndAlso _columns(0) Is c Then FillItems()
        End Sub

        ''' <summary>Lists the first column's value of every row, keeping the edit text (and the row it names).</summary>
        Private Sub FillItems()
            If _table Is Nothing Then Return
            Dim field As String = If(_columns.Count > 0, _columns(0).DataField, "")
            Dim keep As String = MyBase.Text
            _quiet = True
            Try
                BeginUpdate()
                Items.Clear()
                If field <> "" AndAlso _table.Columns.Contains(field) Then
                    For Each rv As DataRowView In _table.DefaultView
                        Dim v As Object = rv(field)
                        Items.Add(If(IsDBNull(v), "", Convert.ToString(v)))
                    Next
                End If
                EndUpdate()
                Me.Text = keep
            Finally
                _quiet = False
            End Try
        End Sub
    End Class

End Namespace
