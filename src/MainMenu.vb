' Declares the main menu window as a partial Windows Forms class. It holds fields for a DevExpress
' bar manager with its four dock areas, a tab control with four pages, several navigation bar
' controls whose groups hold many items, and two labels. A login form and a server selection form
' are created as fields of each instance. The constructor lays out the controls, and Dispose
' releases the component container before the base form cleans up. WithEvents on every field lets
' handler methods bind to their events through Handles clauses.
Imports System.Windows.Forms
Imports System.Data.SqlClient

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Relative path with no folder. .NET resolves it against the process's current working
    ''' directory at the moment the file is opened, which is not always the folder holding the
    ''' executable. If the program is started from a shortcut or another directory, the file may not
    ''' be found.
    ''' </summary>
    Private INIPATH As String = ".\CFG_MULTISERVER.INI"

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Field initializers run before the constructor body. Both of these forms are therefore built
    ''' when MainMenu is constructed, before InitializeComponent runs. Each MainMenu owns its own
    ''' pair, and they exist even if never shown.
    ''' </summary>
    Friend WithEvents FormLogin As LoginForm = New LoginForm
    Friend WithEvents FormSelectServer As SelectServerForm = New SelectServerForm

    ''' <summary>
    ''' The bar manager works with the four dock controls below. It places bars along the top,
    ''' bottom, left or right edge of the form. The sub items and the static item are entries on
    ''' those bars.
    ''' </summary>
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    ''' <summary>
    ''' Tab pages are numbered 1, 3, 5 and 6, and only these four are declared. Code that refers to
    ''' a page by number must use these names.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Each navigation bar control holds one or more groups, and each group lists clickable items.
    ''' An item's field name does not by itself say which control or group holds it. That layout is
    ''' set when the form's components are initialized.
    ''' </summary>
    Friend WithEvents NavBarControl1 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup1 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavRFR004 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavRFR002 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavRFR003 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavRFR002A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavRF002 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavRF003 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLENG10D As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLENG16 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavKK As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl2 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup2 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPFP010 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPFP011 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl4 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup4 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavDCN01B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl5 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup6 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavCSR061 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR066 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR068 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl6 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup7 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarControl11 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup15 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPELNODEX33 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavREF016 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX35 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX34 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX36 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX37 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX38 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX40B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX40 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl12 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup16 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavCSR38 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR42 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl13 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup17 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPELNODEX42 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX43 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX43B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX44 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR47B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR47 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX18 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR074B As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX10D As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavLENG16_2 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR068D As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR068G As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarGroup18 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavFCS_COPY As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavFCSP34 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavFCSP36 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavFCSR41 As DevExpress.XtraNavBar.NavBarItem
    ''' <summary>
    ''' The labels are Friend, so other code in the same assembly can set their text directly.
    ''' </summary>
    Friend WithEvents LblUserName As System.Windows.Forms.Label
    Friend WithEvents LblVersion As System.Windows.Forms.Label
    Friend WithEvents NavRFR016 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR38C As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR38A As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR41R As DevExpress.XtraNavBar.NavBarItem

    ''' <summary>
    ''' InitializeComponent must run first. Until it does, the controls declared above are Nothing,
    ''' and any access to them would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container stays Nothing when no component was registered with it, so the check
        ' avoids a null reference. It is disposed only on an explicit Dispose call, not during
        ' finalization.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called whether disposing is True or False, so the base form always releases its window
        ' handle and child controls.
        MyBase.Dispose(disposing)
    End Sub
End Class
