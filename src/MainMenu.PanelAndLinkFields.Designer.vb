Partial Class MainMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents NavCSR54 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPELNODEX91 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents NavBarGroup3 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavEX021 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavEX022 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavEX023 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavBarControl3 As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents NavBarGroup9 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavPC001 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPC002 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPC004 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPC005 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPCR001 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPC006 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPC007 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavPC008 As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavCSR53EV As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents NavRF000 As DevExpress.XtraNavBar.NavBarItem
End Class
