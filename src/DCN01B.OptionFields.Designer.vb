Partial Class DCN01B
    Inherits System.Windows.Forms.Form

    Friend WithEvents CboA04_Spec As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CboA03_Spec As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CboA02_Spec As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CboA01_Spec As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ReportViewerMini1 As ReportViewerMini
    Friend WithEvents ChkShowTotalFlag As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CbxNIL As DevExpress.XtraEditors.CheckEdit
End Class
