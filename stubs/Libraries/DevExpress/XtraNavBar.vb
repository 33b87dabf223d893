' Stands in for DevExpress.XtraNavBar and the DevExpress.XtraBars parts that the main menu
' declares. The navigation bar lists its groups one under the other: each group's caption, then
' one link per item. A click on a link raises the item's LinkPressed, then its LinkClicked; a
' disabled item's links can't be clicked.

Imports System.ComponentModel

Namespace DevExpress.XtraNavBar

    ''' <summary>
    ''' Unlike DevExpress, whose link event arguments carry the link that was pressed, this stub's
    ''' arguments hold no data, so a handler can only tell the item from the sender.
    ''' </summary>
    Public Class NavBarLinkEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub NavBarLinkEventHandler(ByVal sender As Object, ByVal e As NavBarLinkEventArgs)

    Public Class NavBarItem
        Inherits Component

        Private _caption As String = ""
        Private _enabled As Boolean = True
        Friend Event Changed As EventHandler

        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(ByVal value As Boolean)
                _enabled = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Event LinkPressed As NavBarLinkEventHandler
        Public Event LinkClicked As NavBarLinkEventHandler

        ''' <summary>What a click on one of the item's links does.</summary>
        Friend Sub Click()
            If Not _enabled Then Exit Sub
            Dim e As New NavBarLinkEventArgs
            RaiseEvent LinkPressed(Me, e)
            RaiseEvent LinkClicked(Me, e)
        End Sub
    End Class

    Public Class NavBarCollection(Of T)
        Implements IEnumerable

        Private ReadOnly _items As New List(Of T)
        Friend Event Changed As EventHandler

        ''' <summary>
        ''' DevExpress fills a group's ItemLinks with NavBarItemLink objects that wrap items, while
        ''' this stub takes the items themselves; its collections also offer only AddRange and
        ''' enumeration, with no Add, Remove, Count or indexer.
        ''' </summary>
        Public Sub AddRange(ByVal items As T())
            _items.AddRange(items)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    Public Class NavBarGroup
        Inherits Component

        Private _caption As String = ""
        Private ReadOnly _itemLinks As New NavBarCollection(Of NavBarItem)
        Friend Event Changed As EventHandler

        Public Sub New()
            AddHandler _itemLinks.Changed, Sub(s, e) RaiseEvent Changed(Me, e)
        End Sub

        Public Property Name As String = ""

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(ByVal value As String)
                _caption = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The items this group shows a link for, in order.</summary>
        Public ReadOnly Property ItemLinks As NavBarCollection(Of NavBarItem)
            Get
                Return _itemLinks
            End Get
        End Property
    End Class

    ''' <summary>A link label standing for one item in one group.</summary>
    Public Class NavBarLink
        Inherits LinkLabel

        Private ReadOnly _item As NavBarItem

        Friend Sub New(ByVal item As NavBarItem)
            _item = item
            AutoSize = True
            ShowItem()
        End Sub

        Public ReadOnly Property Item As NavBarItem
            Get
                Return _item
            End Get
        End Property

        Friend Sub ShowItem()
            Text = _item.Caption
            Enabled = _item.Enabled
        End Sub

        ''' <summary>Does what a click on the link does.</summary>
        Public Sub PerformClick()
            _item.Click()
        End Sub

        Protected Overrides Sub OnLinkClicked(ByVal e As LinkLabelLinkClickedEventArgs)
            MyBase.OnLinkClicked(e)
            PerformClick()
        End Sub
    End Class

    ''' <summary>The navigation bar: its groups one under the other, scrolling when they don't fit.</summary>
    Public Class NavBarControl
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _groups As New NavBarCollection(Of NavBarGroup)
        Private ReadOnly _items As New NavBarCollection(Of NavBarItem)
        Private ReadOnly _links As New List(Of NavBarLink)
        Private _initializing As Boolean

        Public Sub New()
            AutoScroll = True
            AddHandler _groups.Changed, AddressOf GroupsChanged
        End Sub

        Public ReadOnly Property Groups As NavBarCollection(Of NavBarGroup)
            Get
                Return _groups
            End Get
        End Property

        ''' <summary>Every item of the bar, linked or not.</summary>
        Public ReadOnly Property Items As NavBarCollection(Of NavBarItem)
            Get
                Return _items
            End Get
        End Property

        Private Sub GroupsChanged(ByVal sender As Object, ByVal e As EventArgs)
            For Each g As NavBarGroup In _groups
                RemoveHandler g.Changed, AddressOf LayoutLinks
                AddHandler g.Changed, AddressOf LayoutLinks
            Next
            LayoutLinks(Me, e)
        End Sub

        Private Sub ItemChanged(ByVal sender As Object, ByVal e As EventArgs)
            For Each link As NavBarLink In _links
                If link.Item Is sender Then link.ShowItem()
            Next
        End Sub

        ''' <summary>Lays out each group's caption and its links.</summary>
        Private Sub LayoutLinks(ByVal sender As Object, ByVal e As EventArgs)
            If _initializing Then Exit Sub
            SuspendLayout()
            For Each c As Control In Controls.Cast(Of Control)().ToList()
                Controls.Remove(c)
                c.Dispose()
            Next
            For Each link As NavBarLink In _links
                RemoveHandler link.Item.Changed, AddressOf ItemChanged
            Next
            _links.Clear()
            Dim y As Integer = 4
            For Each g As NavBarGroup In _groups
                Dim header As New Label
                header.Text = g.Caption
                header.Font = New Font(Font, FontStyle.Bold)
                header.SetBounds(4, y, Math.Max(20, ClientSize.Width - 8), header.PreferredHeight + 4)
                header.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
                Controls.Add(header)
                y += header.Height + 2
                For Each item As NavBarItem In g.ItemLinks
                    Dim link As New NavBarLink(item)
                    link.Location = New Point(16, y)
                    AddHandler item.Changed, AddressOf ItemChanged
                    _links.Add(link)
                    Controls.Add(link)
                    y += link.PreferredHeight + 4
                Next
                y += 6
            Next
            ResumeLayout(False)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            LayoutLinks(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars

    ''' <summary>The bar manager the main menu declares; no bars are drawn.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' Here this is only an empty panel, whereas in DevExpress the dock control hosts the bars
    ''' docked to one edge of the form.
    ''' </summary>
    Public Class BarDockControl
        Inherits Panel
    End Class

    Public Class BarSubItem
        Inherits Component
    End Class

    Public Class BarStaticItem
        Inherits Component
    End Class

End Namespace
