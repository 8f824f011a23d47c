' Stand-in for FastReport's Report component (FastReport.Report): loads an .FRX template, fills its [TABLE.COLUMN] fields from the report's data connection and shows the result as plain text.
Imports System.Text.RegularExpressions
Imports System.Xml

Namespace FastReport

    ''' <summary>
    ''' A plain renderer. Each band of each ReportPage gives lines of text in the order the template
    ''' lists them. Text objects with the same Top share a line and stand at the column their Left
    ''' gives. A DataBand repeats its text objects once per row of its DataSource; every other field
    ''' reads the first row of its table.
    ''' </summary>
    Public Class Report
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        ' Report units are screen pixels; this many make one character of the plain page.
        Private Const CharWidth As Single = 7.56F

        Public Property Password As String
        Public Property NeedRefresh As Boolean
        Public Property ReportResourceString As String
        Public Property Tag As Object
        Public Property Preview As FastReport.Preview.PreviewControl

        Friend Document As XmlDocument
        Friend FileName As String
        Friend PreparedText As String

        Public Sub Clear()
            Document = Nothing
            FileName = Nothing
            PreparedText = Nothing
        End Sub

        ''' <summary>A missing file raises FileNotFoundException, a malformed one XmlException.</summary>
        Public Sub Load(ByVal fileName As String)
            Dim doc As New XmlDocument
            Using fs As IO.Stream = IO.File.OpenRead(fileName)
                doc.Load(fs)
            End Using
            Clear()
            Document = doc
            Me.FileName = fileName
        End Sub

        Public Sub Prepare()
            Dim sources As Dictionary(Of String, FastReport.Data.TableDataSource) = FastReport.Data.TableDataSource.LoadAll(Document.DocumentElement)
            Dim sb As New Text.StringBuilder
            For Each page As XmlNode In Document.DocumentElement.ChildNodes
                If page.LocalName = "ReportPage" Then
                    For Each band As XmlNode In page.ChildNodes
                        If TypeOf band Is XmlElement Then RenderBand(CType(band, XmlElement), sources, sb)
                    Next
                End If
            Next
            PreparedText = sb.ToString
        End Sub

        Public Sub ShowPrepared()
            Preview.Text = PreparedText
        End Sub

        Private Sub RenderBand(ByVal band As XmlElement, ByVal sources As Dictionary(Of String, FastReport.Data.TableDataSource), ByVal sb As Text.StringBuilder)
            If band.LocalName <> "DataBand" Then
                RenderObjects(band, sources, sb)
                Exit Sub
            End If
            Dim src As FastReport.Data.TableDataSource = Nothing
            If Not sources.TryGetValue(band.GetAttribute("DataSource"), src) Then
                Throw New Exception("Data source " & band.GetAttribute("DataSource") & " of " & band.GetAttribute("Name") & " is not in the report's dictionary")
            End If
            For Each child As XmlNode In band.ChildNodes
                If child.LocalName = "DataHeaderBand" Then RenderObjects(CType(child, XmlElement), sources, sb)
            Next
            For Each row As DataRow In src.Table.Rows
                src.Current = row
                RenderObjects(band, sources, sb)
            Next
            src.Current = If(src.Table.Rows.Count > 0, src.Table.Rows(0), Nothing)
            For Each child As XmlNode In band.ChildNodes
                If child.LocalName = "DataFooterBand" Then RenderObjects(CType(child, XmlElement), sources, sb)
            Next
        End Sub

        Private Sub RenderObjects(ByVal band As XmlElement, ByVal sources As Dictionary(Of String, FastReport.Data.TableDataSource), ByVal sb As Text.StringBuilder)
            ' Text objects grouped by Top, each group read left to right.
            Dim rows As New SortedDictionary(Of Single, List(Of XmlElement))
            For Each node As XmlNode In band.ChildNodes
                If node.LocalName = "TextObject" Then
                    Dim top As Single = Number(node, "Top")
                    If Not rows.ContainsKey(top) Then rows(top) = New List(Of XmlElement)
                    rows(top).Add(CType(node, XmlElement))
                End If
            Next
            For Each objs As List(Of XmlElement) In rows.Values
                objs.Sort(Function(a, b) Number(a, "Left").CompareTo(Number(b, "Left")))
                Dim texts As New List(Of String())
                Dim height As Integer = 0
                For Each obj As XmlElement In objs
                    Dim lines() As String = Expand(obj, sources).Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                    texts.Add(lines)
                    height = Math.Max(height, lines.Length)
                Next
                For k As Integer = 0 To height - 1
                    Dim line As New Text.StringBuilder
                    For i As Integer = 0 To objs.Count - 1
                        If k < texts(i).Length Then
                            Dim col As Integer = CInt(Number(objs(i), "Left") / CharWidth)
                            If line.Length < col Then
                                line.Append(" "c, col - line.Length)
                            ElseIf line.Length > 0 Then
                                line.Append(" "c)
                            End If
                            Dim part As String = texts(i)(k)
                            Dim wide As Integer = CInt(Number(objs(i), "Width") / CharWidth)
                            Select Case objs(i).GetAttribute("HorzAlign")
                                Case "Right"
                                    part = part.PadLeft(wide)
                                Case "Center"
                                    part = part.PadLeft((wide + part.Length) \ 2)
                            End Select
                            line.Append(part)
                        End If
                    Next
                    sb.Append(line.ToString.TrimEnd).Append(vbCrLf)
                Next
            Next
        End Sub

        ''' <summary>
        ''' Replaces each [ALIAS.COLUMN] whose alias names a data source with that column of its
        ''' current row, through the object's Format.Format when it has one. Other brackets stay.
        ''' </summary>
        Private Function Expand(ByVal obj As XmlElement, ByVal sources As Dictionary(Of String, FastReport.Data.TableDataSource)) As String
            Dim fmt As String = obj.GetAttribute("Format.Format")
            Return Regex.Replace(obj.GetAttribute("Text"), "\[([^\[\].]+)\.([^\[\]]+)\]",
                Function(m As Match) As String
                    Dim src As FastReport.Data.TableDataSource = Nothing
                    If Not sources.TryGetValue(m.Groups(1).Value, src) Then Return m.Value
                    Dim v As Object = src.Value(m.Groups(2).Value)
                    If v Is Nothing Then Return ""
                    If fmt <> "" AndAlso TypeOf v Is IFormattable Then Return CType(v, IFormattable).ToString(fmt, Nothing)
                    Return v.ToString
                End Function)
        End Function

        Private Shared Function Number(ByVal node As XmlNode, ByVal attr As String) As Single
            Dim s As String = CType(node, XmlElement).GetAttribute(attr)
            If s = "" Then Return 0
            Return Single.Parse(s, Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
