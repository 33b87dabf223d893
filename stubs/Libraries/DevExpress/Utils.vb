' Stands in for the DevExpress.Utils, DevExpress.LookAndFeel and DevExpress.Data parts that the
' program uses: appearance settings, format settings, look-and-feel settings, tool tips and the
' enums named by the designer code. Appearance is applied to the owning control where it has a
' plain counterpart (font, colours, right alignment); look-and-feel only keeps its values.

Namespace DevExpress.Utils

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Private ReadOnly _owner As AppearanceObject
        Private _hAlignment As HorzAlignment

        Friend Sub New(ByVal owner As AppearanceObject)
            _owner = owner
        End Sub

        Public Property HAlignment As HorzAlignment
            Get
                Return _hAlignment
            End Get
            Set(ByVal value As HorzAlignment)
                _hAlignment = value
                _owner.Changed()
            End Set
        End Property

        Public Property VAlignment As VertAlignment
    End Class

    ''' <summary>
    ''' Font, colours and text alignment of a control or a part of one. Where an owner control is
    ''' given, each value set is applied to it at once.
    ''' </summary>
    Public Class AppearanceObject
        Private ReadOnly _apply As Action(Of AppearanceObject)
        Private _font As Font
        Private _backColor As Color = Color.Empty
        Private _foreColor As Color = Color.Empty
        Private ReadOnly _options As New AppearanceOptions
        Private ReadOnly _textOptions As TextOptions

        Public Sub New()
            Me.New(Nothing)
        End Sub

        Friend Sub New(ByVal apply As Action(Of AppearanceObject))
            _apply = apply
            _textOptions = New TextOptions(Me)
        End Sub

        Friend Sub Changed()
            If _apply IsNot Nothing Then _apply(Me)
        End Sub

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(ByVal value As Font)
                _font = value
                Changed()
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                Changed()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value
                Changed()
            End Set
        End Property

        Public Property Image As Image
        Public Property ImageAlign As ContentAlignment

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return _options
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return _textOptions
            End Get
        End Property

        ''' <summary>Applies the font and colours that were set to a control.</summary>
        Friend Sub ApplyTo(ByVal ctl As Control)
            If _font IsNot Nothing Then ctl.Font = _font
            If Not _backColor.IsEmpty Then
                Try
                    ctl.BackColor = _backColor
                Catch ex As ArgumentException
                    ' A control that can't take a transparent background keeps its own.
                End Try
            End If
            If Not _foreColor.IsEmpty Then ctl.ForeColor = _foreColor
        End Sub
    End Class

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType

        ''' <summary>The format for String.Format, or "" when none applies.</summary>
        Friend ReadOnly Property NetFormat As String
            Get
                If FormatType = FormatType.None OrElse String.IsNullOrEmpty(FormatString) Then Return ""
                Return FormatString
            End Get
        End Property
    End Class

    Public Class ToolTipItem
        Private ReadOnly _appearance As New AppearanceObject
        Public Property Image As Image

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
    End Class

    Public Class ToolTipItemCollection
        Private ReadOnly _items As New List(Of ToolTipItem)

        Public Sub Add(ByVal item As ToolTipItem)
            _items.Add(item)
        End Sub
    End Class

    Public Class SuperToolTip
        Private ReadOnly _appearance As New AppearanceObject
        Private ReadOnly _items As New ToolTipItemCollection

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property Items As ToolTipItemCollection
            Get
                Return _items
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        WindowsXP
        Skin
    End Enum

    ''' <summary>Look-and-feel settings; only kept, the plain controls draw as they do.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property Style As LookAndFeelStyle
        Public Property UseWindowsXPTheme As Boolean
    End Class

End Namespace

Namespace DevExpress.Data

    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum

    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum

End Namespace
