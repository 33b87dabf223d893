' Stands in for DevExpress.XtraEditors.Controls and DevExpress.XtraEditors.Mask: the helper
' objects and enums that the editors' properties hand out (editor buttons, combo items, radio
' items, look-up columns, mask settings). Buttons, look-up columns and masks only keep their values.

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Ellipsis
        Combo
        DropDown
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Property Kind As ButtonPredefines
    End Class

    ''' <summary>
    ''' The item list of a combo box. For a combo box editor it is the combo's own item list, so
    ''' what is added here shows in the drop-down at once.
    ''' </summary>
    Public Class ComboBoxItemCollection
        Implements IEnumerable

        Private ReadOnly _list As IList

        Friend Sub New(ByVal list As IList)
            _list = list
        End Sub

        Public Sub Clear()
            _list.Clear()
        End Sub

        Public Function Add(ByVal item As Object) As Integer
            Return _list.Add(item)
        End Function

        Public Sub AddRange(ByVal items As Object())
            For Each item As Object In items
                _list.Add(item)
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function IndexOf(ByVal item As Object) As Integer
            Return _list.IndexOf(item)
        End Function

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return _list(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _list.GetEnumerator()
        End Function
    End Class

    Public Class RadioGroupItem
        Public Sub New(ByVal value As Object, ByVal description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Property Value As Object
        Public Property Description As String
    End Class

    Public Class RadioGroupItemCollection
        Implements IEnumerable

        Private ReadOnly _items As New List(Of RadioGroupItem)

        ''' <summary>Raised after items are added, so that a radio group can lay out its buttons.</summary>
        Friend Event Changed As EventHandler

        Public Sub AddRange(ByVal items As RadioGroupItem())
            _items.AddRange(items)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As RadioGroupItem
            Get
                Return _items(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class LookUpColumnInfo
        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer)
            Me.New(fieldName, caption, width, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.None)
        End Sub

        ''' <summary>
        ''' The format type, format string, alignment and sort order are taken but dropped here,
        ''' while the DevExpress column keeps each of them as a property of its own.
        ''' </summary>
        Public Sub New(ByVal fieldName As String, ByVal caption As String, ByVal width As Integer, ByVal formatType As DevExpress.Utils.FormatType, ByVal formatString As String, ByVal visible As Boolean, ByVal alignment As DevExpress.Utils.HorzAlignment, ByVal sortOrder As DevExpress.Data.ColumnSortOrder)
            Me.FieldName = fieldName
            Me.Caption = caption
            Me.Width = width
            Me.Visible = visible
        End Sub

        Public Property FieldName As String
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Visible As Boolean
    End Class

    Public Class LookUpColumnInfoCollection
        Private ReadOnly _columns As New List(Of LookUpColumnInfo)

        ''' <summary>
        ''' Columns are only stored, and no member returns them, so no drop-down shows them here,
        ''' unlike DevExpress, where they make up the columns of the look-up list.
        ''' </summary>
        Public Sub AddRange(ByVal columns As LookUpColumnInfo())
            _columns.AddRange(columns)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    Public Enum MaskType
        None
        DateTime
        Numeric
        RegEx
        Regular
        Simple
    End Enum

    Public Enum AutoCompleteType
        [Default]
        None
        Strong
        Optimistic
    End Enum

    ''' <summary>Mask settings; only kept, the text is not masked.</summary>
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property AutoComplete As AutoCompleteType
        Public Property BeepOnError As Boolean
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
    End Class

End Namespace
