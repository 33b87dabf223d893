' Stands in for the DevExpress.XtraEditors controls that the forms use (text, combo, look-up,
' check, radio, picture editors, buttons, labels, panels, group boxes, split containers and
' XtraForm), each built on the plain Windows Forms control that does the same job.

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Friend Module EditorSupport
        ''' <summary>Moves the focus on to the next control in tab order, as the Enter key does in the editors.</summary>
        Friend Sub MoveNext(ByVal ctl As Control)
            Dim f As Form = ctl.FindForm()
            If f IsNot Nothing Then f.SelectNextControl(ctl, True, True, True, True)
        End Sub

        Friend Function Alignment(ByVal a As HorzAlignment) As HorizontalAlignment
            Select Case a
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case Else : Return HorizontalAlignment.Left
            End Select
        End Function

        Friend Function ToText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            Return value.ToString()
        End Function
    End Module

    ''' <summary>A text box. Text is the plain edited text; display formats are not applied to it.</summary>
    Public Class TextEdit
        Inherits TextBox
        Implements IPropertiesOwner

        Private ReadOnly _properties As New RepositoryItemTextEdit
        Private _isModified As Boolean

        Public Sub New()
            _properties.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>
        ''' Reading gives back Text, so the value always comes back as a string. A number or date
        ''' that was set returns as its ToString text, and Nothing or DBNull returns as "".
        ''' DevExpress keeps the object that was assigned.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = ToText(value)
            End Set
        End Property

        Public Property EnterMoveNextControl As Boolean

        ''' <summary>True once the value changed while the editor had the focus, until it is validated.</summary>
        Public Property IsModified As Boolean
            Get
                Return _isModified
            End Get
            Set(ByVal value As Boolean)
                _isModified = value
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If ContainsFocus Then _isModified = True
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            MyBase.OnValidated(e)
            _isModified = False
        End Sub

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Return (EnterMoveNextControl AndAlso keyData = Keys.Enter) OrElse MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                e.Handled = True
                e.SuppressKeyPress = True
                MoveNext(Me)
            End If
        End Sub

        Private Sub PropertyChanged(ByVal name As String) Implements IPropertiesOwner.PropertyChanged
            Select Case name
                Case "ReadOnly" : MyBase.ReadOnly = _properties.ReadOnly
                Case "Enabled" : Enabled = _properties.Enabled
                ' In DevExpress, MaxLength 0 means no limit. Here it becomes 32767, the TextBox
                ' default, so longer text is still cut off.
                Case "MaxLength" : MaxLength = If(_properties.MaxLength > 0, _properties.MaxLength, 32767)
                Case "CharacterCasing" : CharacterCasing = _properties.CharacterCasing
                Case "Appearance"
                    _properties.Appearance.ApplyTo(Me)
                    TextAlign = Alignment(_properties.Appearance.TextOptions.HAlignment)
            End Select
        End Sub
    End Class

    ''' <summary>
    ''' A combo box whose text takes any value. With TextEditStyle DisableTextEditor or
    ''' HideTextEditor, or ReadOnly, typing is ignored.
    ''' </summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Implements IPropertiesOwner

        Private ReadOnly _properties As RepositoryItemComboBox

        Public Sub New()
            _properties = New RepositoryItemComboBox(Items)
            _properties.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = ToText(value)
            End Set
        End Property

        Public Property EnterMoveNextControl As Boolean

        ''' <summary>The position of the text in the list, or -1; -1 clears the text.</summary>
        Public Overrides Property SelectedIndex As Integer
            Get
                Dim t As String = Text
                For i As Integer = 0 To Items.Count - 1
                    If GetItemText(Items(i)) = t Then Return i
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= Items.Count Then
                    MyBase.SelectedIndex = -1
                    Text = ""
                    Exit Property
                End If
                ' The list may still mark a position whose text was replaced: moving off it first
                ' brings the item's text back and raises SelectedIndexChanged.
                If MyBase.SelectedIndex = value AndAlso Text <> GetItemText(Items(value)) Then MyBase.SelectedIndex = -1
                MyBase.SelectedIndex = value
            End Set
        End Property

        Private ReadOnly Property TypingBlocked As Boolean
            Get
                Return _properties.ReadOnly OrElse _properties.TextEditStyle <> TextEditStyles.Standard
            End Get
        End Property

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Return (EnterMoveNextControl AndAlso keyData = Keys.Enter) OrElse MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                e.Handled = True
                e.SuppressKeyPress = True
                MoveNext(Me)
            ElseIf TypingBlocked AndAlso (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If TypingBlocked Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnDropDown(ByVal e As EventArgs)
            MyBase.OnDropDown(e)
            If _properties.ReadOnly Then DroppedDown = False
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            _properties.RaiseSelectedIndexChanged(Me, e)
        End Sub

        Private Sub PropertyChanged(ByVal name As String) Implements IPropertiesOwner.PropertyChanged
            Select Case name
                Case "Enabled" : Enabled = _properties.Enabled
                Case "Appearance" : _properties.Appearance.ApplyTo(Me)
            End Select
        End Sub
    End Class

    ''' <summary>A drop-down list that shows DisplayMember of its data source and gives ValueMember as EditValue.</summary>
    Public Class LookUpEdit
        Inherits ComboBox
        Implements IPropertiesOwner

        Private ReadOnly _properties As New RepositoryItemLookUpEdit

        Public Sub New()
            DropDownStyle = ComboBoxStyle.DropDownList
            _properties.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemLookUpEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property EditValue As Object
            Get
                If SelectedIndex < 0 Then Return Nothing
                If String.IsNullOrEmpty(ValueMember) Then Return SelectedItem
                Return SelectedValue
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then
                    SelectedIndex = -1
                ElseIf String.IsNullOrEmpty(ValueMember) Then
                    SelectedItem = value
                Else
                    SelectedValue = value
                End If
            End Set
        End Property

        Public Property EnterMoveNextControl As Boolean

        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            Return (EnterMoveNextControl AndAlso keyData = Keys.Enter) OrElse MyBase.IsInputKey(keyData)
        End Function

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not e.Handled Then
                e.Handled = True
                e.SuppressKeyPress = True
                MoveNext(Me)
            End If
        End Sub

        Private Sub PropertyChanged(ByVal name As String) Implements IPropertiesOwner.PropertyChanged
            Select Case name
                Case "DataSource"
                    DisplayMember = _properties.DisplayMember
                    ValueMember = _properties.ValueMember
                    DataSource = _properties.DataSource
                Case "Enabled" : Enabled = _properties.Enabled
                Case "Appearance" : _properties.Appearance.ApplyTo(Me)
            End Select
        End Sub
    End Class

    ''' <summary>A check box; Properties.Caption is its text.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Implements IPropertiesOwner

        Private ReadOnly _properties As New RepositoryItemCheckEdit

        Public Sub New()
            _properties.Owner = Me
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _properties
            End Get
        End Property

        Private Sub PropertyChanged(ByVal name As String) Implements IPropertiesOwner.PropertyChanged
            Select Case name
                Case "Caption" : Text = _properties.Caption
                Case "ReadOnly" : AutoCheck = Not _properties.ReadOnly
                Case "Enabled" : Enabled = _properties.Enabled
                Case "Appearance" : _properties.Appearance.ApplyTo(Me)
            End Select
        End Sub
    End Class

    ''' <summary>One radio button per item, side by side. SelectedIndex -1 means none is chosen.</summary>
    Public Class RadioGroup
        Inherits Panel
        Implements IPropertiesOwner

        Private ReadOnly _properties As New RepositoryItemRadioGroup
        Private ReadOnly _buttons As New List(Of RadioButton)
        Private _value As Object

        Public Sub New()
            _properties.Owner = Me
            AddHandler _properties.Items.Changed, AddressOf ItemsChanged
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return _properties
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                For i As Integer = 0 To _buttons.Count - 1
                    If _buttons(i).Checked Then Return i
                Next
                Return -1
            End Get
            Set(ByVal value As Integer)
                If value < 0 OrElse value >= _buttons.Count Then
                    _value = Nothing
                Else
                    _value = _properties.Items(value).Value
                End If
                ShowValue()
            End Set
        End Property

        ''' <summary>The Value of the chosen item; setting it chooses the item with that value.</summary>
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
                ShowValue()
            End Set
        End Property

        Private Function IndexOfValue(ByVal value As Object) As Integer
            If value Is Nothing Then Return -1
            For i As Integer = 0 To _properties.Items.Count - 1
                If Object.Equals(_properties.Items(i).Value, value) Then Return i
            Next
            Return -1
        End Function

        Private Sub ShowValue()
            Dim index As Integer = IndexOfValue(_value)
            For i As Integer = 0 To _buttons.Count - 1
                _buttons(i).Checked = (i = index)
            Next
        End Sub

        Private Sub ItemsChanged(ByVal sender As Object, ByVal e As EventArgs)
            For Each b As RadioButton In _buttons
                Controls.Remove(b)
                b.Dispose()
            Next
            _buttons.Clear()
            For i As Integer = 0 To _properties.Items.Count - 1
                Dim b As New RadioButton
                b.Text = _properties.Items(i).Description
                b.AutoCheck = False
                b.Tag = i
                AddHandler b.Click, AddressOf ButtonClick
                _buttons.Add(b)
                Controls.Add(b)
            Next
            PlaceButtons()
            ShowValue()
        End Sub

        Private Sub ButtonClick(ByVal sender As Object, ByVal e As EventArgs)
            If _properties.ReadOnly Then Exit Sub
            SelectedIndex = CInt(DirectCast(sender, RadioButton).Tag)
        End Sub

        Private Sub PlaceButtons()
            If _buttons.Count = 0 Then Exit Sub
            Dim w As Integer = Math.Max(1, ClientSize.Width \ _buttons.Count)
            For i As Integer = 0 To _buttons.Count - 1
                _buttons(i).SetBounds(i * w + 2, 0, w - 2, ClientSize.Height)
            Next
        End Sub

        Protected Overrides Sub OnResize(ByVal eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            PlaceButtons()
        End Sub

        Private Sub PropertyChanged(ByVal name As String) Implements IPropertiesOwner.PropertyChanged
            Select Case name
                Case "Enabled" : Enabled = _properties.Enabled
                Case "Appearance" : _properties.Appearance.ApplyTo(Me)
            End Select
        End Sub
    End Class

    ''' <summary>A picture box showing the image given as EditValue.</summary>
    Public Class PictureEdit
        Inherits PictureBox

        Private ReadOnly _properties As New RepositoryItemPictureEdit
        Private _editValue As Object

        Public ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>
        ''' Only an Image is shown; a byte array or any other value gives an empty picture. The
        ''' DevExpress PictureEdit also shows image bytes given as EditValue.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(ByVal value As Object)
                _editValue = value
                Image = TryCast(value, Image)
            End Set
        End Property

        ''' <summary>
        ''' The tip is only stored and never shown on hover, as it would be in DevExpress.
        ''' </summary>
        Public Property SuperTip As SuperToolTip
    End Class

    Public Class SimpleButton
        Inherits Button

        Private ReadOnly _appearance As AppearanceObject
        Private ReadOnly _lookAndFeel As New UserLookAndFeel

        Public Sub New()
            _appearance = New AppearanceObject(Sub(a) a.ApplyTo(Me))
        End Sub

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

        ''' <summary>
        ''' The style is only stored; the button's border never changes. LookAndFeel is not applied
        ''' either.
        ''' </summary>
        Public Property ButtonStyle As BorderStyles
    End Class

    Public Class LabelControl
        Inherits Label

        Private ReadOnly _appearance As AppearanceObject

        Public Sub New()
            _appearance = New AppearanceObject(AddressOf ApplyAppearance)
        End Sub

        Private Sub ApplyAppearance(ByVal a As AppearanceObject)
            a.ApplyTo(Me)
            Select Case a.TextOptions.HAlignment
                Case HorzAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                Case HorzAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
            End Select
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _appearance As AppearanceObject
        Private ReadOnly _lookAndFeel As New UserLookAndFeel
        Private _borderStyle As BorderStyles

        Public Sub New()
            _appearance = New AppearanceObject(Sub(a) a.ApplyTo(Me))
        End Sub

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

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(ByVal value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A group box; ShowCaption False hides its text.</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Private _caption As String = ""
        Private _showCaption As Boolean = True

        Public Property ShowCaption As Boolean
            Get
                Return _showCaption
            End Get
            Set(ByVal value As Boolean)
                _showCaption = value
                MyBase.Text = If(value, _caption, "")
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = If(value, "")
                MyBase.Text = If(_showCaption, _caption, "")
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SplitGroupPanel
        Inherits Panel

        ''' <summary>
        ''' MinSize is only stored, and the Splitter is never told of it. In DevExpress, a panel
        ''' can't be dragged smaller than its MinSize.
        ''' </summary>
        Public Property MinSize As Integer
    End Class

    ''' <summary>
    ''' Two panels with a splitter between them: side by side when Horizontal, else Panel1 above
    ''' Panel2. SplitterPosition is the size of Panel1.
    ''' </summary>
    Public Class SplitContainerControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _panel1 As New SplitGroupPanel
        Private ReadOnly _panel2 As New SplitGroupPanel
        Private ReadOnly _splitter As New Splitter
        Private _horizontal As Boolean = True

        Public Sub New()
            _panel2.Dock = DockStyle.Fill
            Controls.Add(_panel2)
            Controls.Add(_splitter)
            Controls.Add(_panel1)
            PlacePanels()
        End Sub

        Public ReadOnly Property Panel1 As SplitGroupPanel
            Get
                Return _panel1
            End Get
        End Property

        Public ReadOnly Property Panel2 As SplitGroupPanel
            Get
                Return _panel2
            End Get
        End Property

        Public Property Horizontal As Boolean
            Get
                Return _horizontal
            End Get
            Set(ByVal value As Boolean)
                _horizontal = value
                PlacePanels()
            End Set
        End Property

        Public Property SplitterPosition As Integer
            Get
                Return If(_horizontal, _panel1.Width, _panel1.Height)
            End Get
            Set(ByVal value As Integer)
                If _horizontal Then _panel1.Width = value Else _panel1.Height = value
            End Set
        End Property

        Private Sub PlacePanels()
            Dim position As Integer = SplitterPosition
            _panel1.Dock = If(_horizontal, DockStyle.Left, DockStyle.Top)
            _splitter.Dock = _panel1.Dock
            SplitterPosition = position
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraForm
        Inherits Form

        ''' <summary>Whether the form may be drawn with a skin; the plain form draws as it does.</summary>
        Protected Overridable Function GetAllowSkin() As Boolean
            Return True
        End Function
    End Class

End Namespace
