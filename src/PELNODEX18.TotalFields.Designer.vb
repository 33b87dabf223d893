Partial Class PELNODEX18
    Inherits System.Windows.Forms.Form

    Friend WithEvents TbxA08_Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA07_Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA06_Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA05_Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA04_Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA03_Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA02_Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA01_Price As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxTotal_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TbxORDER_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents CbxScrap As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CbxCOMMISSION As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxDeposit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TbxTotal As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TBXBfCreditUse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TbxInvCreditUse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents TBXOLDINVAMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCreditUse As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TbxCreditLine As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportViewerMini1 As ReportViewerMini
    Friend WithEvents chkSalePart As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label28 As System.Windows.Forms.Label
End Class
