' Stand-in for ComponentOne's C1.Win.C1Input (C1TextBox, C1DropDownControl, C1NumericEdit, C1DateEdit, C1Button, C1Label, C1PictureBox).
Imports System.ComponentModel
Imports System.Globalization

Namespace C1.Win.C1Input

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

    Public Enum FormatTypeEnum
        DefaultFormat
        CustomFormat
    End Enum

    ' Bit values as the designers' numeric Inherit values use them (204, 208, 216, 220, 80, 200).
    <Flags>
    Public Enum FormatInfoInheritFlags
        None = 0
        ShowCurrencySymbol = 1
        ShowThousandsSeparator = 2
        CustomFormat = 4
        NullText = 8
        EmptyAsNull = 16
        TimeFormat = 32
        TrimStart = 64
        TrimEnd = 128
        Width = 256
        DateFormat = 512
        All = 1023
    End Enum

    <Flags>
    Public Enum DropDownControlButtonFlags
        ''' <summary>
        ''' Only None and DropDown are defined here; the ComponentOne enum has further button flags.
        ''' </summary>
        None = 0
        DropDown = 2
    End Enum

    ' DisplayFormat / EditFormat: a format of its own, or (Inherit flag CustomFormat) the control's.
    Public Class FormatInfo
        Public Property FormatType As FormatTypeEnum
        Public Property CustomFormat As String = ""
        Public Property Inherit As FormatInfoInheritFlags = FormatInfoInheritFlags.All
        Public Property NullText As String = ""
        Public Property EmptyAsNull As Boolean
    End Class

    Public Class DropDownCalculator
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle
        Public Property BackColor As Color
    End Class

    Public Class DropDownCalendar
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle
        Public Property Font As Font
        Public Property DayNameLength As Integer
        Public Property CurrentCulture As CultureInfo
    End Class

    ' A text box holding a typed Value (DataType). Text shows Value through the format; Text
    ' set or typed is parsed back into Value. Empty text is DBNull for non-text types.
    Public Class C1TextBox
        Inherits TextBox
        Implements ISupportInitialize

        Private mValue As Object = DBNull.Value
        Private mDataType As Type = GetType(String)
        Private mFormatType As FormatTypeEnum
        Private mCustomFormat As String = ""
        Private mInit As Boolean
        Private mFormatting As Boolean

        Public Event ValueChanged As EventHandler

        ''' <summary>
        ''' TextDetached, the visual styles, ShowFocusRectangle, BorderColor and EmptyAsNull are
        ''' only stored and change nothing. Blank text becomes DBNull for non-text types whatever
        ''' EmptyAsNull holds, while the ComponentOne control applies these settings.
        ''' </summary>
        Public Property TextDetached As Boolean
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle
        Public Property ShowFocusRectangle As Boolean
        Public Property BorderColor As Color
        Public Property EmptyAsNull As Boolean
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo

        Public Property FormatType As FormatTypeEnum
            Get
                Return mFormatType
            End Get
            Set(value As FormatTypeEnum)
                mFormatType = value
                UpdateText()
            End Set
        End Property

        Public Property CustomFormat As String
            Get
                Return mCustomFormat
            End Get
            Set(value As String)
                mCustomFormat = If(value, "")
                UpdateText()
            End Set
        End Property

        Public Property DataType As Type
            Get
                Return mDataType
            End Get
            Set(value As Type)
                Dim v As Object = Me.Value
                mDataType = If(value, GetType(String))
                If mDataType Is GetType(String) Then
                    MyBase.Text = If(IsDBNull(v), "", Convert.ToString(v, CultureInfo.CurrentCulture))
                Else
                    mValue = ToDataType(v)
                    UpdateText()
                End If
            End Set
        End Property

        Public Property Value As Object
            Get
                If mDataType Is GetType(String) Then Return MyBase.Text
                Return mValue
            End Get
            Set(value As Object)
                If mDataType Is GetType(String) Then
                    MyBase.Text = If(value Is Nothing OrElse IsDBNull(value), "", Convert.ToString(value, CultureInfo.CurrentCulture))
                Else
                    SetValue(ToDataType(value))
                End If
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                Dim v As Object = Nothing
                If mDataType IsNot GetType(String) AndAlso Not mInit AndAlso TryParse(value, v) Then
                    SetValue(v)
                Else
                    MyBase.Text = value
                End If
            End Set
        End Property

        ' The format the shown text uses: the DisplayFormat's own CustomFormat where it does not
        ' inherit it (EX_LB and the like), else the control's CustomFormat.
        Private Function ShownFormat() As String
            If (DisplayFormat.Inherit And FormatInfoInheritFlags.CustomFormat) = 0 AndAlso DisplayFormat.CustomFormat <> "" Then
                Return DisplayFormat.CustomFormat
            End If
            If mFormatType = FormatTypeEnum.CustomFormat Then Return mCustomFormat
            Return ""
        End Function

        Private Function FormatValue(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Dim fmt As String = ShownFormat()
            If fmt <> "" AndAlso TypeOf v Is IFormattable Then
                Return DirectCast(v, IFormattable).ToString(fmt, CultureInfo.CurrentCulture)
            End If
            If TypeOf v Is Date Then Return CDate(v).ToString("d", CultureInfo.CurrentCulture)
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function

        Private Function TryParse(s As String, ByRef result As Object) As Boolean
            If s Is Nothing OrElse s.Trim() = "" Then
                result = DBNull.Value
                Return True
            End If
            s = s.Trim()
            If mDataType Is GetType(Date) Then
                Dim d As Date
                Dim fmt As String = ShownFormat()
                If (fmt <> "" AndAlso Date.TryParseExact(s, fmt, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d)) _
                    OrElse Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.AllowWhiteSpaces, d) Then
                    result = d
                    Return True
                End If
                Return False
            End If
            Dim n As Decimal
            If Decimal.TryParse(s, NumberStyles.Any, CultureInfo.CurrentCulture, n) Then
                result = Convert.ChangeType(n, mDataType, CultureInfo.CurrentCulture)
                Return True
            End If
            Return False
        End Function

        Private Function ToDataType(v As Object) As Object
            If v Is Nothing OrElse IsDBNull(v) Then Return DBNull.Value
            If TypeOf v Is String Then
                Dim r As Object = Nothing
                If TryParse(CStr(v), r) Then Return r
                Throw New FormatException("'" & CStr(v) & "' is not a valid " & mDataType.Name & ".")
            End If
            Return Convert.ChangeType(v, mDataType, CultureInfo.CurrentCulture)
        End Function

        Private Sub SetValue(v As Object)
            Dim changed As Boolean = Not Object.Equals(mValue, v)
            mValue = v
            UpdateText()
            If changed Then OnValueChanged(EventArgs.Empty)
        End Sub

        Private Sub UpdateText()
            If mInit OrElse mDataType Is GetType(String) Then Return
            Dim s As String = FormatValue(mValue)
            If s = MyBase.Text Then Return
            mFormatting = True
            Try
                MyBase.Text = s
            Finally
                mFormatting = False
            End Try
        End Sub

        Protected Overridable Sub OnValueChanged(e As EventArgs)
            RaiseEvent ValueChanged(Me, e)
        End Sub

        ' Typed text goes into Value before the TextChanged handlers read it.
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            If Not mFormatting AndAlso mDataType IsNot GetType(String) Then
                Dim v As Object = Nothing
                If TryParse(MyBase.Text, v) AndAlso Not Object.Equals(mValue, v) Then
                    mValue = v
                    OnValueChanged(EventArgs.Empty)
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

        ' Leaving the box shows the value in its format again.
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            UpdateText()
            MyBase.OnLostFocus(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            UpdateText()
        End Sub
    End Class

    Public Class C1DropDownControl
        Inherits C1TextBox

        ''' <summary>
        ''' VisibleButtons and ImagePadding are only stored, so no drop-down button is drawn here,
        ''' while the ComponentOne control shows the buttons these flags name.
        ''' </summary>
        Public Property ImagePadding As Padding
        Public Property VisibleButtons As DropDownControlButtonFlags
    End Class

    Public Class C1NumericEdit
        Inherits C1DropDownControl

        ''' <summary>
        ''' The calculator holds settings only, and this stub opens no drop-down calculator.
        ''' </summary>
        Public ReadOnly Property Calculator As New DropDownCalculator

        Public Sub New()
            DataType = GetType(Decimal)
        End Sub
    End Class

    Public Class C1DateEdit
        Inherits C1DropDownControl

        ''' <summary>
        ''' No drop-down calendar opens here, and AllowSpinLoop is ignored; both are only stored.
        ''' </summary>
        Public ReadOnly Property Calendar As New DropDownCalendar
        Public Property AllowSpinLoop As Boolean

        Public Sub New()
            DataType = GetType(Date)
        End Sub
    End Class

    Public Class C1Button
        Inherits Button
        Implements ISupportInitialize

        ''' <summary>
        ''' The visual style is stored but never drawn, unlike the ComponentOne button, which paints
        ''' in the chosen style.
        ''' </summary>
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1Label
        Inherits Label
        Implements ISupportInitialize

        ''' <summary>
        ''' As on C1Button, these settings are only stored and change nothing shown.
        ''' </summary>
        Public Property TextDetached As Boolean
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBaseStyle As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ' PictureBox already implements ISupportInitialize.
    Public Class C1PictureBox
        Inherits PictureBox
    End Class

End Namespace
