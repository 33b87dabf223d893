' Stands in for DevExpress.XtraTab: a tab control and its pages on the plain TabControl and
' TabPage. A page with PageEnabled False can't be selected and shows its header greyed.

Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraTab

    ''' <summary>
    ''' The stub keeps these appearances but draws only with Header, HeaderActive and
    ''' HeaderDisabled, and only their Font and ForeColor; HeaderHotTracked and PageClient change
    ''' nothing, unlike DevExpress.
    ''' </summary>
    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property HeaderDisabled As New AppearanceObject
        Public ReadOnly Property HeaderHotTracked As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _appearance As AppearanceObject
        Private ReadOnly _appearancePage As New PageAppearance
        Private ReadOnly _lookAndFeel As New UserLookAndFeel

        Public Sub New()
            _appearance = New AppearanceObject(Sub(a) a.ApplyTo(Me))
            DrawMode = TabDrawMode.OwnerDrawFixed
        End Sub

        Public Shadows ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property AppearancePage As PageAppearance
            Get
                Return _appearancePage
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return _lookAndFeel
            End Get
        End Property

        ''' <summary>
        ''' This stub only stores this value, and headers keep their plain width, unlike DevExpress,
        ''' where True stretches headers to fill the control.
        ''' </summary>
        Public Property HeaderAutoFill As DefaultBoolean = DefaultBoolean.Default

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                If value IsNot Nothing AndAlso Not value.PageEnabled Then Exit Property
                SelectedTab = value
            End Set
        End Property

        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then
                    Dim page As XtraTabPage = TryCast(TabPages(value), XtraTabPage)
                    If page IsNot Nothing AndAlso Not page.PageEnabled Then Exit Property
                End If
                SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnSelecting(ByVal e As TabControlCancelEventArgs)
            Dim page As XtraTabPage = TryCast(e.TabPage, XtraTabPage)
            If page IsNot Nothing AndAlso Not page.PageEnabled Then e.Cancel = True
            MyBase.OnSelecting(e)
        End Sub

        ''' <summary>Draws each header, greyed for a disabled page.</summary>
        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            If e.Index < 0 OrElse e.Index >= TabPages.Count Then Exit Sub
            Dim page As TabPage = TabPages(e.Index)
            Dim xpage As XtraTabPage = TryCast(page, XtraTabPage)
            Dim enabled As Boolean = xpage Is Nothing OrElse xpage.PageEnabled
            Dim header As AppearanceObject = If(Not enabled, _appearancePage.HeaderDisabled, If(e.Index = SelectedIndex, _appearancePage.HeaderActive, _appearancePage.Header))
            Dim font As Font = If(header.Font, If(_appearancePage.Header.Font, Me.Font))
            Dim color As Color = If(Not enabled, SystemColors.GrayText, If(header.ForeColor.IsEmpty, SystemColors.ControlText, header.ForeColor))
            TextRenderer.DrawText(e.Graphics, page.Text, font, e.Bounds, color, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        ''' <summary>
        ''' This is empty in the stub, so nothing is held back until EndInit, unlike DevExpress,
        ''' which defers layout and painting.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Private ReadOnly _appearance As New PageAppearance
        Private _pageEnabled As Boolean = True

        Public ReadOnly Property Appearance As PageAppearance
            Get
                Return _appearance
            End Get
        End Property

        ''' <summary>False keeps the page from being selected; a selected page is left for the first enabled one.</summary>
        Public Property PageEnabled As Boolean
            Get
                Return _pageEnabled
            End Get
            Set(ByVal value As Boolean)
                _pageEnabled = value
                Dim owner As TabControl = TryCast(Parent, TabControl)
                If owner Is Nothing Then Exit Property
                If Not value AndAlso owner.SelectedTab Is Me Then
                    For Each other As TabPage In owner.TabPages
                        Dim x As XtraTabPage = TryCast(other, XtraTabPage)
                        If other IsNot Me AndAlso (x Is Nothing OrElse x.PageEnabled) Then owner.SelectedTab = other : Exit For
                    Next
                End If
                owner.Invalidate()
            End Set
        End Property
    End Class

End Namespace
