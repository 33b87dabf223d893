Partial Class PF005
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents CbxIN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxIN_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSKID_SIZE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPART_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_MC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCOIL_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDUE_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCONTRACT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxORDER_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxGRADE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxPACK_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxCONSIGN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxREMARK As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOUT_TYPE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOUT_MC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxOUT_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxOUT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOUT_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxREMAIN_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxREMAIN_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOUT_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOUT_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxST_AREA As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxIN_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxID As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxOD As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxSIZE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_SPEC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxMAT_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNEW_MAT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNEW_SPEC As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxNEW_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CbxCHGSPEC_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxNEW_SIZE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNEW_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxNEW_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxWH_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
End Class
