' Stand-in for ComponentOne's C1.Win.C1Tile (C1TileControl, Group, Tile, tile template elements).
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace C1.Win.C1Tile

    Public Enum ThreeStateBoolean
        [Default]
        [False]
        [True]
    End Enum

    Public Enum BackImageLayout
        Tile
        Center
        Stretch
        Zoom
    End Enum

    Public MustInherit Class Element
    End Class

    Public Class PanelElement
        Inherits Element
        Public Property AlignmentOfContents As ContentAlignment
        Public Property Margin As Padding
        Public ReadOnly Property Children As New List(Of Element)
    End Class

    Public Class ImageElement
        Inherits Element
    End Class

    Public Class TextElement
        Inherits Element
    End Class

    Public Class Template
        Public ReadOnly Property Elements As New List(Of Element)
    End Class

    Public Class TileEventArgs
        Inherits EventArgs

        Public ReadOnly Property Tile As Tile

        Public Sub New(tile As Tile)
            Me.Tile = tile
        End Sub
    End Class

    Public Class Tile
        Inherits Component

        Friend mGroup As Group
        Private mText As String = ""
        Private mImage As Image
        Private mBackColor As Color = Color.SteelBlue
        Private mForeColor As Color = Color.White
        Private mHorizontalSize As Integer = 1
        Private mVerticalSize As Integer = 1

        Public Property Name As String
        Public Property Text1 As String
        Public Property Tag As Object
        Public Property Checked As Boolean
        Public Property LeftCell As Integer

        Public ReadOnly Property Group As Group
            Get
                Return mGroup
            End Get
        End Property

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return mBackColor
            End Get
            Set(value As Color)
                mBackColor = value
                Changed()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return mForeColor
            End Get
            Set(value As Color)
                mForeColor = value
                Changed()
            End Set
        End Property

        Public Property HorizontalSize As Integer
            Get
                Return mHorizontalSize
            End Get
            Set(value As Integer)
                mHorizontalSize = value
                Changed()
            End Set
        End Property

        Public Property VerticalSize As Integer
            Get
                Return mVerticalSize
            End Get
            Set(value As Integer)
                mVerticalSize = value
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If mGroup IsNot Nothing Then mGroup.Changed()
        End Sub
    End Class

    Public Class TileCollection
        Inherits Collection(Of Tile)

        Private ReadOnly mGroup As Group

        Friend Sub New(group As Group)
            mGroup = group
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Tile)
            MyBase.InsertItem(index, item)
            item.mGroup = mGroup
            mGroup.Changed()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).mGroup = Nothing
            MyBase.RemoveItem(index)
            mGroup.Changed()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each t As Tile In Me
                t.mGroup = Nothing
            Next
            MyBase.ClearItems()
            mGroup.Changed()
        End Sub
    End Class

    Public Class Group
        Inherits Component

        Friend mOwner As C1TileControl
        Private mText As String = ""

        Public Property Name As String
        Public ReadOnly Property Tiles As TileCollection

        Public Sub New()
            Tiles = New TileCollection(Me)
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                Changed()
            End Set
        End Property

        Friend Sub Changed()
            If mOwner IsNot Nothing Then mOwner.Rebuild()
        End Sub
    End Class

    Public Class GroupCollection
        Inherits Collection(Of Group)

        Private ReadOnly mOwner As C1TileControl

        Friend Sub New(owner As C1TileControl)
            mOwner = owner
        End Sub

        ' Clear(True) also disposes the groups' tiles.
        Public Overloads Sub Clear(disposeTiles As Boolean)
            If disposeTiles Then
                For Each g As Group In Me
                    For Each t As Tile In g.Tiles
                        t.Dispose()
                    Next
                Next
            End If
            Clear()
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Group)
            MyBase.InsertItem(index, item)
            item.mOwner = mOwner
            mOwner.Rebuild()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).mOwner = Nothing
            MyBase.RemoveItem(index)
            mOwner.Rebuild()
        End Sub

        Protected Overrides Sub ClearItems()
            For Each g As Group In Me
                g.mOwner = Nothing
            Next
            MyBase.ClearItems()
            mOwner.Rebuild()
        End Sub
    End Class

    ' Shows each group as a caption over its tiles, each tile a button (width HorizontalSize
    ' cells, height VerticalSize cells) with its image, text and colours. A click raises
    ' TileClicked with that tile.
    Public Class C1TileControl
        Inherits Panel

        Private Const CellSize As Integer = 80
        Private Const Gap As Integer = 8
        Private mUpdating As Integer

        Public Event TileClicked As EventHandler(Of TileEventArgs)

        Public ReadOnly Property Groups As GroupCollection
        ''' <summary>
        ''' This is kept but never read. Rebuild draws each tile as a plain button with its Text and
        ''' Image, so template elements, Text1 and Checked change nothing, unlike ComponentOne's
        ''' control, which lays out tile content from its templates.
        ''' </summary>
        Public ReadOnly Property DefaultTemplate As New Template
        ''' <summary>
        ''' AllowChecking and AllowRearranging are stored only, so no tile is checked or dragged to
        ''' a new place here, as ComponentOne's control allows when they are set.
        ''' </summary>
        Public Property AllowChecking As Boolean
        Public Property AllowRearranging As Boolean
        Public Property PassthroughNavigation As Boolean
        Public Property BackImageLayout As BackImageLayout
        ''' <summary>
        ''' TextBold and GroupTextBold are stored only; Rebuild uses the default fonts for both tile
        ''' and group captions.
        ''' </summary>
        Public Property TextBold As ThreeStateBoolean
        Public Property GroupTextBold As ThreeStateBoolean

        Public Sub New()
            Groups = New GroupCollection(Me)
            AutoScroll = True
        End Sub

        Public Sub BeginUpdate()
            mUpdating += 1
        End Sub

        Public Sub EndUpdate()
            If mUpdating > 0 Then mUpdating -= 1
            Rebuild()
        End Sub

        Protected Overridable Sub OnTileClicked(e As TileEventArgs)
            RaiseEvent TileClicked(Me, e)
        End Sub

        Protected Overrides Sub OnClientSizeChanged(e As EventArgs)
            MyBase.OnClientSizeChanged(e)
            Rebuild()
        End Sub

        Friend Sub Rebuild()
            If mUpdating > 0 OrElse Groups Is Nothing Then Return
            SuspendLayout()
            Dim old As New List(Of Control)
            For Each c As Control In Controls
                old.Add(c)
            Next
            Controls.Clear()
            For Each c As Control In old
                c.Dispose()
            Next
            Dim width As Integer = Math.Max(ClientSize.Width, CellSize + 2 * Gap)
            Dim y As Integer = Gap
            For Each g As Group In Groups
                Dim caption As New Label With {.Text = g.Text, .AutoSize = True, .Location = New Point(Gap, y)}
                Controls.Add(caption)
                y += caption.PreferredHeight + Gap
                Dim x As Integer = Gap
                Dim rowHeight As Integer = 0
                For Each t As Tile In g.Tiles
                    Dim size As New Size(Math.Max(1, t.HorizontalSize) * CellSize, Math.Max(1, t.VerticalSize) * CellSize)
                    If x > Gap AndAlso x + size.Width > width - Gap Then
                        x = Gap
                        y += rowHeight + Gap
                        rowHeight = 0
                    End If
                    Dim b As New Button With {.Text = t.Text, .Image = t.Image, .BackColor = t.BackColor, .ForeColor = t.ForeColor,
                        .TextImageRelation = TextImageRelation.ImageAboveText, .FlatStyle = FlatStyle.Flat,
                        .Size = size, .Location = New Point(x, y), .Tag = t}
                    AddHandler b.Click, AddressOf TileButton_Click
                    Controls.Add(b)
                    x += size.Width + Gap
                    rowHeight = Math.Max(rowHeight, size.Height)
                Next
                y += rowHeight + 2 * Gap
            Next
            ResumeLayout()
        End Sub

        Private Sub TileButton_Click(sender As Object, e As EventArgs)
            OnTileClicked(New TileEventArgs(DirectCast(DirectCast(sender, Button).Tag, Tile)))
        End Sub
    End Class

End Namespace
