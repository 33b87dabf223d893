' Stands in for DevExpress.XtraEditors.Repository: the property objects of the editors. An
' editor's Properties object passes each change on to its editor; a repository item standing
' alone is the cell editor of a grid column.

Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>An editor that shows the settings of its Properties object.</summary>
    Friend Interface IPropertiesOwner
        Sub PropertyChanged(ByVal name As String)
    End Interface

    Public Class RepositoryItem
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize

        Friend Owner As IPropertiesOwner
        Private ReadOnly _appearance As AppearanceObject
        Private ReadOnly _lookAndFeel As New UserLookAndFeel
        Private _readOnly As Boolean
        Private _enabled As Boolean = True

        Public Sub New()
            _appearance = New AppearanceObject(Sub(a) Changed("Appearance"))
        End Sub

        Friend Sub Changed(ByVal name As String)
            If Owner IsNot Nothing Then Owner.PropertyChanged(name)
        End Sub

        Public Property Name As String = ""
        Public Property AutoHeight As Boolean = True

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(ByVal value As Boolean)
                _readOnly = value
                Changed("ReadOnly")
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                Changed("Enabled")
            End Set
        End Property

        ''' <summary>
        ''' Empty here, so a change made between BeginInit and EndInit reaches the owning editor at
        ''' once, while DevExpress holds such changes back until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        ''' <summary>
        ''' Built with no apply action, so fonts or colours set on it reach no editor here, while
        ''' DevExpress draws a disabled editor with them.
        ''' </summary>
        Private ReadOnly _appearanceDisabled As New AppearanceObject
        Private ReadOnly _mask As New MaskProperties
        Private ReadOnly _displayFormat As New FormatInfo
        Private ReadOnly _editFormat As New FormatInfo
        Private _maxLength As Integer
        Private _characterCasing As CharacterCasing = CharacterCasing.Normal

        Public ReadOnly Property AppearanceDisabled As AppearanceObject
            Get
                Return _appearanceDisabled
            End Get
        End Property

        Public ReadOnly Property Mask As MaskProperties
            Get
                Return _mask
            End Get
        End Property

        Public ReadOnly Property DisplayFormat As FormatInfo
            Get
                Return _displayFormat
            End Get
        End Property

        Public ReadOnly Property EditFormat As FormatInfo
            Get
                Return _editFormat
            End Get
        End Property

        ''' <summary>0 means no limit.</summary>
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(ByVal value As Integer)
                _maxLength = value
                Changed("MaxLength")
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _characterCasing
            End Get
            Set(ByVal value As CharacterCasing)
                _characterCasing = value
                Changed("CharacterCasing")
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private ReadOnly _buttons As New List(Of EditorButton)
        Private _textEditStyle As TextEditStyles

        Public ReadOnly Property Buttons As List(Of EditorButton)
            Get
                Return _buttons
            End Get
        End Property

        Public Property TextEditStyle As TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(ByVal value As TextEditStyles)
                _textEditStyle = value
                Changed("TextEditStyle")
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Private ReadOnly _items As ComboBoxItemCollection

        Public Sub New()
            Me.New(New ArrayList)
        End Sub

        ''' <summary>Properties of a combo box editor: the items are the combo's own list.</summary>
        Friend Sub New(ByVal list As IList)
            _items = New ComboBoxItemCollection(list)
        End Sub

        Public ReadOnly Property Items As ComboBoxItemCollection
            Get
                Return _items
            End Get
        End Property

        Public Property AutoComplete As Boolean = True

        ''' <summary>A value was picked from the list, in an editor or in a grid cell.</summary>
        Public Event SelectedIndexChanged As EventHandler

        Friend Sub RaiseSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemButtonEdit

        Private ReadOnly _columns As New LookUpColumnInfoCollection
        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                Changed("DataSource")
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(ByVal value As String)
                _displayMember = value
                Changed("DataSource")
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(ByVal value As String)
                _valueMember = value
                Changed("DataSource")
            End Set
        End Property

        Public Property NullText As String = ""

        Public ReadOnly Property Columns As LookUpColumnInfoCollection
            Get
                Return _columns
            End Get
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                Changed("Caption")
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Private ReadOnly _items As New RadioGroupItemCollection

        Public ReadOnly Property Items As RadioGroupItemCollection
            Get
                Return _items
            End Get
        End Property
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem

        Public Property BorderStyle As BorderStyles
    End Class

End Namespace
