' Stands in for DevExpress.XtraGrid: GridControl, GridView and GridColumn, on a DataGridView.
' The grid is live-bound to a DataTable (or a DataSet member) through a BindingSource and shows
' only the view's declared columns. Row handles are the indices of the rows as the grid shows
' them (0 .. RowCount-1); a negative handle means no row.

Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Class NavigatorButton
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
    End Class

    ''' <summary>The navigator buttons' settings; only kept, no navigator is drawn.</summary>
    Public Class NavigatorButtons
        Public ReadOnly Property Append As New NavigatorButton
        Public ReadOnly Property CancelEdit As New NavigatorButton
        Public ReadOnly Property Edit As New NavigatorButton
        Public ReadOnly Property EndEdit As New NavigatorButton
        Public ReadOnly Property First As New NavigatorButton
        Public ReadOnly Property Last As New NavigatorButton
        Public ReadOnly Property [Next] As New NavigatorButton
        Public ReadOnly Property NextPage As New NavigatorButton
        Public ReadOnly Property Prev As New NavigatorButton
        Public ReadOnly Property PrevPage As New NavigatorButton
        Public ReadOnly Property Remove As New NavigatorButton
    End Class

    Public Class ControlNavigator
        Public Property Name As String = ""
        Public ReadOnly Property Buttons As New NavigatorButtons
    End Class

    ''' <summary>A column summary. SummaryValue is worked out from the rows whenever it is read.</summary>
    Public Class GridSummaryItem
        Friend Column As GridColumn

        Public Sub New()
        End Sub

        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property DisplayFormat As String = ""
        Friend FieldName As String = ""

        Public ReadOnly Property SummaryValue As Object
            Get
                Dim view As ColumnView = If(Column Is Nothing, Nothing, Column.View)
                Dim field As String = If(String.IsNullOrEmpty(FieldName) AndAlso Column IsNot Nothing, Column.FieldName, FieldName)
                Dim total As Decimal = 0
                Dim count As Integer = 0
                If view IsNot Nothing Then
                    For i As Integer = 0 To view.RowCount - 1
                        Dim v As Object = view.GetRowCellValue(i, field)
                        If v Is Nothing OrElse IsDBNull(v) Then Continue For
                        count += 1
                        If TypeOf v Is String Then
                            total += CDec(Val(v))
                        Else
                            total += Convert.ToDecimal(v)
                        End If
                    Next
                End If
                ' Only Count is counted apart; every other type, including None, Average, Min and
                ' Max, gives the sum. For values 2, 4 and 9, Average gives 15 here, not 5, and Max
                ' gives 15, not 9.
                If SummaryType = SummaryItemType.Count Then Return count
                Return total
            End Get
        End Property
    End Class

    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem

        ''' <summary>
        ''' showInColumn is ignored. In DevExpress, it names the column whose group footer shows the
        ''' summary.
        ''' </summary>
        Public Sub New(ByVal summaryType As SummaryItemType, ByVal fieldName As String, ByVal showInColumn As GridColumn, ByVal displayFormat As String)
            Me.SummaryType = summaryType
            Me.FieldName = fieldName
            Me.DisplayFormat = displayFormat
        End Sub
    End Class

    ''' <summary>The grid: a DataGridView showing the columns of its MainView.</summary>
    Public Class GridControl
        Inherits DataGridView
        Implements ISupportInitialize, IPropertiesOwner

        ''' <summary>
        ''' These handle values match DevExpress. Only InvalidRowHandle is ever returned here,
        ''' because no new-item row exists.
        ''' </summary>
        Public Const InvalidRowHandle As Integer = -2147483648
        Public Const NewItemRowHandle As Integer = -2147483647

        Private ReadOnly _binding As New BindingSource
        Private ReadOnly _viewCollection As New List(Of BaseView)
        Private ReadOnly _repositoryItems As New List(Of RepositoryItem)
        Private ReadOnly _navigator As New ControlNavigator
        Private ReadOnly _lookAndFeel As New UserLookAndFeel
        Private _mainView As BaseView
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _initializing As Boolean
        Private _bindingPending As Boolean
        Private _columnsPending As Boolean
        Private _lastFocused As Integer = InvalidRowHandle
        Private _comboEditor As ComboBox
        Private _comboItem As RepositoryItemComboBox

        Public Sub New()
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False
            MyBase.DataSource = _binding
            AddHandler _binding.ListChanged, AddressOf ListChanged
        End Sub

        ''' <summary>Rows were loaded or added: with rows and none focused, the first row takes the focus.</summary>
        Private Sub ListChanged(ByVal sender As Object, ByVal e As ListChangedEventArgs)
            Dim loaded As Boolean = e.ListChangedType = ListChangedType.Reset OrElse e.ListChangedType = ListChangedType.ItemAdded
            If loaded AndAlso CurrentCell Is Nothing AndAlso _binding.Count > 0 AndAlso Rows.Count = _binding.Count Then
                FocusedRow = 0
            Else
                CheckFocusedRow()
            End If
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(ByVal value As BaseView)
                _mainView = value
                If value IsNot Nothing Then value.GridControl = Me
                _columnsPending = True
                Refresh_()
            End Set
        End Property

        Public ReadOnly Property ViewCollection As List(Of BaseView)
            Get
                Return _viewCollection
            End Get
        End Property

        Public ReadOnly Property RepositoryItems As List(Of RepositoryItem)
            Get
                Return _repositoryItems
            End Get
        End Property

        Public ReadOnly Property EmbeddedNavigator As ControlNavigator
            Get
                Return _navigator
            End Get
        End Property

        ''' <summary>
        ''' The flag is only stored; no navigator is drawn, whether it is True or False.
        ''' </summary>
        Public Property UseEmbeddedNavigator As Boolean

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property

        ''' <summary>True when the grid or its cell editor has the focus.</summary>
        Public ReadOnly Property IsFocused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property

        ''' <summary>A DataTable, or a DataSet whose table DataMember names.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                _dataSource = value
                _bindingPending = True
                Refresh_()
            End Set
        End Property

        Public Shadows Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(ByVal value As String)
                _dataMember = If(value, "")
                _bindingPending = True
                Refresh_()
            End Set
        End Property

        Friend Sub ViewChanged()
            _columnsPending = True
            Refresh_()
        End Sub

        Private ReadOnly Property Initializing As Boolean
            Get
                Return _initializing OrElse (_mainView IsNot Nothing AndAlso _mainView.Initializing)
            End Get
        End Property

        ''' <summary>Binds the data and builds the columns that are still due, unless the designer code is still running.</summary>
        Private Sub Refresh_()
            If Not Initializing Then EnsureReady()
        End Sub

        Friend Sub EnsureReady()
            If _bindingPending Then ApplyBinding()
            If _columnsPending Then BuildColumns()
        End Sub

        Private Sub ApplyBinding()
            ' A DataSet filled in by designer code gets its tables only at its EndInit; until then
            ' the member can't be found and the binding stays due.
            Dim ds As DataSet = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing AndAlso _dataMember <> "" AndAlso Not ds.Tables.Contains(_dataMember) Then Exit Sub
            _bindingPending = False
            _binding.DataMember = ""
            _binding.DataSource = _dataSource
            If _dataMember <> "" Then _binding.DataMember = _dataMember
            _columnsPending = True
            BuildColumns()
        End Sub

        ''' <summary>The rows as the grid shows them, in order.</summary>
        Friend ReadOnly Property List As BindingSource
            Get
                EnsureReady()
                Return _binding
            End Get
        End Property

        Private Sub BuildColumns()
            _columnsPending = False
            Columns.Clear()
            Dim view As ColumnView = TryCast(_mainView, ColumnView)
            If view Is Nothing Then Exit Sub
            Dim grid As GridView = TryCast(view, GridView)
            Dim editable As Boolean = grid Is Nothing OrElse grid.OptionsBehavior.Editable
            If grid IsNot Nothing Then
                RowHeadersVisible = grid.OptionsView.ShowIndicator
                AutoSizeColumnsMode = If(grid.OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
                If grid.Appearance.HeaderPanel.Font IsNot Nothing Then ColumnHeadersDefaultCellStyle.Font = grid.Appearance.HeaderPanel.Font
            End If
            Dim shown As New List(Of GridColumn)
            For Each c As GridColumn In view.Columns
                If c.Visible AndAlso c.VisibleIndex >= 0 Then shown.Add(c)
            Next
            shown.Sort(Function(a, b) a.VisibleIndex.CompareTo(b.VisibleIndex))
            For Each c As GridColumn In shown
                Dim col As DataGridViewColumn = MakeColumn(c)
                col.Name = c.Name
                col.DataPropertyName = c.FieldName
                col.HeaderText = c.Caption
                If c.Width > 0 Then col.Width = c.Width
                col.ReadOnly = Not editable OrElse Not c.OptionsColumn.AllowEdit OrElse c.OptionsColumn.ReadOnly
                col.Tag = c
                Dim format As String = c.DisplayFormat.NetFormat
                Dim textItem As RepositoryItemTextEdit = TryCast(c.ColumnEdit, RepositoryItemTextEdit)
                If format = "" AndAlso textItem IsNot Nothing Then format = textItem.DisplayFormat.NetFormat
                If format <> "" Then col.DefaultCellStyle.Format = format
                If c.AppearanceCell.Font IsNot Nothing Then col.DefaultCellStyle.Font = c.AppearanceCell.Font
                If Not c.AppearanceCell.BackColor.IsEmpty Then col.DefaultCellStyle.BackColor = c.AppearanceCell.BackColor
                If c.AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far Then col.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                Columns.Add(col)
            Next
        End Sub

        Private Function MakeColumn(ByVal c As GridColumn) As DataGridViewColumn
            Dim lookUp As RepositoryItemLookUpEdit = TryCast(c.ColumnEdit, RepositoryItemLookUpEdit)
            If lookUp IsNot Nothing Then
                If lookUp.Owner Is Nothing Then lookUp.Owner = Me
                Dim col As New DataGridViewComboBoxColumn
                col.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                SetLookUp(col, lookUp)
                Return col
            End If
            Dim combo As RepositoryItemComboBox = TryCast(c.ColumnEdit, RepositoryItemComboBox)
            If combo IsNot Nothing Then
                Dim col As New DataGridViewComboBoxColumn
                col.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing
                For Each item As Object In combo.Items
                    col.Items.Add(item)
                Next
                Return col
            End If
            Return New DataGridViewTextBoxColumn
        End Function

        Private Sub SetLookUp(ByVal col As DataGridViewComboBoxColumn, ByVal item As RepositoryItemLookUpEdit)
            col.DataSource = Nothing
            col.DisplayMember = item.DisplayMember
            col.ValueMember = item.ValueMember
            col.DataSource = item.DataSource
        End Sub

        ''' <summary>A look-up cell editor got its list: its columns show it.</summary>
        Private Sub PropertyChanged(ByVal name As String) Implements IPropertiesOwner.PropertyChanged
            If name <> "DataSource" Then Exit Sub
            For Each col As DataGridViewColumn In Columns
                Dim c As GridColumn = TryCast(col.Tag, GridColumn)
                Dim item As RepositoryItemLookUpEdit = If(c Is Nothing, Nothing, TryCast(c.ColumnEdit, RepositoryItemLookUpEdit))
                If item IsNot Nothing Then SetLookUp(DirectCast(col, DataGridViewComboBoxColumn), item)
            Next
            Invalidate()
        End Sub

        ''' <summary>A look-up cell shows the DisplayMember of the list row whose ValueMember is the cell value.</summary>
        Protected Overrides Sub OnCellFormatting(ByVal e As DataGridViewCellFormattingEventArgs)
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            Dim item As RepositoryItemLookUpEdit = If(c Is Nothing, Nothing, TryCast(c.ColumnEdit, RepositoryItemLookUpEdit))
            If item IsNot Nothing AndAlso e.Value IsNot Nothing AndAlso Not IsDBNull(e.Value) Then
                Dim list As DataTable = TryCast(item.DataSource, DataTable)
                Dim value As Object = e.Value
                e.Value = item.NullText
                If list IsNot Nothing AndAlso list.Columns.Contains(item.ValueMember) AndAlso list.Columns.Contains(item.DisplayMember) Then
                    For Each r As DataRow In list.Rows
                        If r(item.ValueMember).ToString() = value.ToString() Then
                            e.Value = r(item.DisplayMember).ToString()
                            Exit For
                        End If
                    Next
                End If
                e.FormattingApplied = True
            End If
            MyBase.OnCellFormatting(e)
        End Sub

        Friend Function ColumnOf(ByVal index As Integer) As GridColumn
            If index < 0 OrElse index >= Columns.Count Then Return Nothing
            Return TryCast(Columns(index).Tag, GridColumn)
        End Function

        ''' <summary>The focused row handle, or InvalidRowHandle.</summary>
        Friend Property FocusedRow As Integer
            Get
                EnsureReady()
                If CurrentCell Is Nothing OrElse CurrentCell.RowIndex >= _binding.Count Then Return InvalidRowHandle
                Return CurrentCell.RowIndex
            End Get
            Set(ByVal value As Integer)
                EnsureReady()
                If value < 0 OrElse value >= Rows.Count Then
                    CurrentCell = Nothing
                Else
                    Dim cell As DataGridViewCell = Nothing
                    For Each col As DataGridViewColumn In Columns
                        If col.Visible Then cell = Rows(value).Cells(col.Index) : Exit For
                    Next
                    If cell IsNot Nothing Then CurrentCell = cell
                End If
                CheckFocusedRow()
            End Set
        End Property

        Private Sub CheckFocusedRow()
            Dim now As Integer = If(CurrentCell Is Nothing OrElse CurrentCell.RowIndex >= _binding.Count, InvalidRowHandle, CurrentCell.RowIndex)
            If now = _lastFocused Then Exit Sub
            _lastFocused = now
            Dim view As ColumnView = TryCast(_mainView, ColumnView)
            If view IsNot Nothing Then view.RaiseFocusedRowChanged(New FocusedRowChangedEventArgs(now))
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            CheckFocusedRow()
        End Sub

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            MyBase.OnClick(e)
            Dim view As ColumnView = TryCast(_mainView, ColumnView)
            If view IsNot Nothing Then view.RaiseClick(e)
        End Sub

        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            Dim view As ColumnView = TryCast(_mainView, ColumnView)
            Dim c As GridColumn = ColumnOf(e.ColumnIndex)
            If view IsNot Nothing AndAlso c IsNot Nothing AndAlso e.RowIndex >= 0 Then
                view.RaiseCellValueChanged(New CellValueChangedEventArgs(e.RowIndex, c))
            End If
        End Sub

        ''' <summary>A value picked in a combo cell is committed at once, as the editor does.</summary>
        Protected Overrides Sub OnCurrentCellDirtyStateChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellDirtyStateChanged(e)
            If IsCurrentCellDirty AndAlso TypeOf CurrentCell Is DataGridViewComboBoxCell Then CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
            MyBase.OnEditingControlShowing(e)
            DropComboEditor()
            Dim c As GridColumn = ColumnOf(CurrentCell.ColumnIndex)
            Dim item As RepositoryItemComboBox = If(c Is Nothing, Nothing, TryCast(c.ColumnEdit, RepositoryItemComboBox))
            Dim box As ComboBox = TryCast(e.Control, ComboBox)
            If item IsNot Nothing AndAlso box IsNot Nothing Then
                _comboEditor = box
                _comboItem = item
                AddHandler box.SelectionChangeCommitted, AddressOf ComboPicked
            End If
        End Sub

        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellEndEdit(e)
            DropComboEditor()
        End Sub

        Private Sub DropComboEditor()
            If _comboEditor IsNot Nothing Then RemoveHandler _comboEditor.SelectionChangeCommitted, AddressOf ComboPicked
            _comboEditor = Nothing
            _comboItem = Nothing
        End Sub

        Private Sub ComboPicked(ByVal sender As Object, ByVal e As EventArgs)
            Dim item As RepositoryItemComboBox = _comboItem
            If IsCurrentCellDirty Then CommitEdit(DataGridViewDataErrorContexts.Commit)
            If item IsNot Nothing Then item.RaiseSelectedIndexChanged(sender, e)
        End Sub

        ''' <summary>A value the cell editor can't show or parse is left as it is, without a message.</summary>
        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
            MyBase.OnDataError(False, e)
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            EnsureReady()
            MyBase.OnHandleCreated(e)
        End Sub

        Public Shadows Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Shadows Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Refresh_()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowButtonModeEnum
        [Default]
        ShowAlways
        ShowForFocusedRow
        ShowForFocusedCell
        ShowOnlyInEditor
    End Enum

    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal focusedRowHandle As Integer)
            Me.FocusedRowHandle = focusedRowHandle
        End Sub

        Public ReadOnly Property FocusedRowHandle As Integer
    End Class

    Public Delegate Sub FocusedRowChangedEventHandler(ByVal sender As Object, ByVal e As FocusedRowChangedEventArgs)

    Public Class CellValueChangedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal rowHandle As Integer, ByVal column As GridColumn)
            Me.RowHandle = rowHandle
            Me.Column = column
        End Sub

        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Column As GridColumn
    End Class

    Public Delegate Sub CellValueChangedEventHandler(ByVal sender As Object, ByVal e As CellValueChangedEventArgs)

    Public Class BaseView
        Inherits Component

        Private _gridControl As GridControl
        Friend Initializing As Boolean

        Public Property Name As String = ""

        Public Property GridControl As GridControl
            Get
                Return _gridControl
            End Get
            Set(ByVal value As GridControl)
                _gridControl = value
                If value IsNot Nothing AndAlso value.MainView IsNot Me Then value.MainView = Me
            End Set
        End Property
    End Class

    ''' <summary>A view with columns; rows are read through its grid's binding.</summary>
    Public Class ColumnView
        Inherits BaseView

        Private ReadOnly _columns As GridColumnCollection

        Public Sub New()
            _columns = New GridColumnCollection(Me)
        End Sub

        Public ReadOnly Property Columns As GridColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Friend Sub ColumnsChanged()
            If GridControl IsNot Nothing Then GridControl.ViewChanged()
        End Sub

        Public Event Click As EventHandler
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler

        Friend Sub RaiseClick(ByVal e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Friend Sub RaiseFocusedRowChanged(ByVal e As FocusedRowChangedEventArgs)
            RaiseEvent FocusedRowChanged(Me, e)
        End Sub

        Friend Sub RaiseCellValueChanged(ByVal e As CellValueChangedEventArgs)
            RaiseEvent CellValueChanged(Me, e)
        End Sub

        Private Function RowView(ByVal rowHandle As Integer) As DataRowView
            If GridControl Is Nothing OrElse rowHandle < 0 OrElse rowHandle >= GridControl.List.Count Then Return Nothing
            Return TryCast(GridControl.List(rowHandle), DataRowView)
        End Function

        Public ReadOnly Property RowCount As Integer
            Get
                If GridControl Is Nothing Then Return 0
                Return GridControl.List.Count
            End Get
        End Property

        Public Property FocusedRowHandle As Integer
            Get
                If GridControl Is Nothing Then Return GridControl.InvalidRowHandle
                Return GridControl.FocusedRow
            End Get
            Set(ByVal value As Integer)
                If GridControl IsNot Nothing Then GridControl.FocusedRow = value
            End Set
        End Property

        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return If(FocusedRowHandle >= 0, 1, 0)
            End Get
        End Property

        Public Function GetRowCellValue(ByVal rowHandle As Integer, ByVal fieldName As String) As Object
            Dim drv As DataRowView = RowView(rowHandle)
            If drv Is Nothing OrElse Not drv.Row.Table.Columns.Contains(fieldName) Then Return Nothing
            Return drv(fieldName)
        End Function

        ''' <summary>The value in the focused row, or Nothing when no row is focused.</summary>
        Public Function GetFocusedRowCellValue(ByVal fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function

        Public Function GetDataRow(ByVal rowHandle As Integer) As DataRow
            Dim drv As DataRowView = RowView(rowHandle)
            Return If(drv Is Nothing, Nothing, drv.Row)
        End Function

        ''' <summary>The index of the row in its DataTable's Rows, or -1.</summary>
        Public Function GetDataSourceRowIndex(ByVal rowHandle As Integer) As Integer
            Dim row As DataRow = GetDataRow(rowHandle)
            If row Is Nothing Then Return -1
            Return row.Table.Rows.IndexOf(row)
        End Function

        ''' <summary>The first row from startRowHandle on whose cell shows the value as text, or InvalidRowHandle.</summary>
        Public Function LocateByValue(ByVal startRowHandle As Integer, ByVal column As GridColumn, ByVal value As Object) As Integer
            Dim wanted As String = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            For i As Integer = Math.Max(0, startRowHandle) To RowCount - 1
                Dim v As Object = GetRowCellValue(i, column.FieldName)
                Dim text As String = If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
                If text = wanted Then Return i
            Next
            Return GridControl.InvalidRowHandle
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum DrawFocusRectStyle
        [Default]
        CellFocus
        RowFocus
        None
    End Enum

    Public Enum GroupFooterShowMode
        [Default]
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum

    ''' <summary>
    ''' BuildColumns uses only ShowIndicator and ColumnAutoWidth. The group panel, footer, detail
    ''' buttons and filter panel are never drawn, though DevExpress draws them when these are set.
    ''' </summary>
    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowIndicator As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
    End Class

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property AutoExpandAllGroups As Boolean
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    Public Class GridOptionsPrint
        Public Property AutoWidth As Boolean = True
        Public Property ExpandAllDetails As Boolean
        Public Property UsePrintStyles As Boolean
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
    End Class

    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class OptionsLayoutColumns
        Public Property AddNewColumns As Boolean = True
    End Class

    Public Class OptionsLayoutGrid
        Public ReadOnly Property Columns As New OptionsLayoutColumns
    End Class

    Public Class GridViewAppearances
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    ''' <summary>The grid's table view: its columns and options. No column is ever grouped.</summary>
    Public Class GridView
        Inherits ColumnView
        Implements ISupportInitialize

        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsPrint As New GridOptionsPrint
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsLayout As New OptionsLayoutGrid
        Public ReadOnly Property Appearance As New GridViewAppearances
        ''' <summary>
        ''' Entries added here only sit in the list; rows keep their order in the data source. In
        ''' DevExpress, a sort entry reorders the rows.
        ''' </summary>
        Public ReadOnly Property SortInfo As New List(Of GridColumnSortInfo)
        ''' <summary>
        ''' These group summaries are never shown, since no column is grouped.
        ''' </summary>
        Public ReadOnly Property GroupSummary As New List(Of GridSummaryItem)

        Public Property ActiveFilterEnabled As Boolean = True
        ''' <summary>
        ''' RowHeight is only stored; the DataGridView keeps its own row height.
        ''' </summary>
        Public Property RowHeight As Integer = -1
        Public Property CustomizationFormBounds As Rectangle
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property ShowButtonMode As ShowButtonModeEnum

        ''' <summary>Summaries are worked out whenever they are read, so there is nothing to update.</summary>
        Public Sub UpdateSummary()
        End Sub

        ''' <summary>No column is grouped, so there is nothing to expand.</summary>
        Public Sub ExpandAllGroups()
        End Sub

        ''' <summary>Writes the rows the grid shows, with the shown columns' captions, as an HTML table that Excel opens.</summary>
        Public Sub ExportToXls(ByVal fileName As String)
            Dim grid As GridControl = GridControl
            Dim html As New System.Text.StringBuilder
            html.AppendLine("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8""></head><body><table border=""1"">")
            Dim shown As New List(Of DataGridViewColumn)
            If grid IsNot Nothing Then
                grid.EnsureReady()
                For Each col As DataGridViewColumn In grid.Columns
                    If col.Visible Then shown.Add(col)
                Next
                shown.Sort(Function(a, b) a.DisplayIndex.CompareTo(b.DisplayIndex))
            End If
            html.Append("<tr>")
            For Each col As DataGridViewColumn In shown
                html.Append("<th>").Append(System.Net.WebUtility.HtmlEncode(col.HeaderText)).Append("</th>")
            Next
            html.AppendLine("</tr>")
            For i As Integer = 0 To RowCount - 1
                html.Append("<tr>")
                For Each col As DataGridViewColumn In shown
                    html.Append("<td>").Append(System.Net.WebUtility.HtmlEncode(CellText(i, col))).Append("</td>")
                Next
                html.AppendLine("</tr>")
            Next
            html.AppendLine("</table></body></html>")
            File.WriteAllText(fileName, html.ToString(), System.Text.Encoding.UTF8)
        End Sub

        Private Function CellText(ByVal rowHandle As Integer, ByVal col As DataGridViewColumn) As String
            If rowHandle < GridControl.Rows.Count Then Return If(GridControl.Rows(rowHandle).Cells(col.Index).FormattedValue, "").ToString()
            Dim v As Object = GetRowCellValue(rowHandle, col.DataPropertyName)
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Dim format As String = col.DefaultCellStyle.Format
            If format <> "" AndAlso TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(format, Nothing)
            Return v.ToString()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            ColumnsChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Enum AutoFilterCondition
        [Default]
        [Like]
        [Equals]
        Contains
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property [ReadOnly] As Boolean
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AutoFilterCondition As AutoFilterCondition
    End Class

    Public Class GridColumn
        Inherits Component

        Friend View As ColumnView
        Private ReadOnly _summaryItem As New GridSummaryItem

        Public Sub New()
            _summaryItem.Column = Me
        End Sub

        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Name As String = ""
        ''' <summary>
        ''' Visible and VisibleIndex are independent here. A column shows only when Visible is True
        ''' and VisibleIndex is 0 or more. In DevExpress, setting either one also updates the other.
        ''' </summary>
        Public Property Visible As Boolean
        Public Property VisibleIndex As Integer = -1
        Public Property Width As Integer = 75
        Public Property ColumnEdit As RepositoryItem
        ''' <summary>
        ''' SortMode is only stored; nothing is sorted by value or display text.
        ''' </summary>
        Public Property SortMode As ColumnSortMode
        ''' <summary>
        ''' Header appearance is not applied; BuildColumns reads only AppearanceCell.
        ''' </summary>
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter

        Public ReadOnly Property SummaryItem As GridSummaryItem
            Get
                Return _summaryItem
            End Get
        End Property
    End Class

    ''' <summary>A view's columns, looked up by field name.</summary>
    Public Class GridColumnCollection
        Implements IEnumerable

        Private ReadOnly _view As ColumnView
        Private ReadOnly _columns As New List(Of GridColumn)

        Friend Sub New(ByVal view As ColumnView)
            _view = view
        End Sub

        Public Sub AddRange(ByVal columns As GridColumn())
            For Each c As GridColumn In columns
                c.View = _view
                _columns.Add(c)
            Next
            _view.ColumnsChanged()
        End Sub

        Default Public ReadOnly Property Item(ByVal fieldName As String) As GridColumn
            Get
                For Each c As GridColumn In _columns
                    If String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase) Then Return c
                Next
                Return Nothing
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _columns.GetEnumerator()
        End Function
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(ByVal column As GridColumn, ByVal sortOrder As ColumnSortOrder)
            Me.Column = column
            Me.SortOrder = sortOrder
        End Sub

        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
    End Class

End Namespace
