Partial Class DCN01B
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents TbxDESCRPT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADDRESS2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADDRESS1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxTNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDC_DATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxVAT_RATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CbxCONSIGN_FLAG As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TbxVAT_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxDC_NO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA01_INVNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA08_INVNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA07_INVNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA06_INVNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA05_INVNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA04_INVNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA02_INVNO As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA10_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA09_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA08_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA07_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA06_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA05_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA04_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA03_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA02_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA10_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA09_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA08_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA07_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA06_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxA05_QTY As DevExpress.XtraEditors.TextEdit

    'The designer code is split over InitializeComponentPart2 to Part6, which this first part calls
    'in order once it has created every control and laid out the header area.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.ChkShowTotalFlag = New DevExpress.XtraEditors.CheckEdit
        Me.CbxNIL = New DevExpress.XtraEditors.CheckEdit
        Me.TbxDESCRPT2 = New DevExpress.XtraEditors.TextEdit
        Me.RdbCN = New System.Windows.Forms.RadioButton
        Me.RdbDN = New System.Windows.Forms.RadioButton
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.TbxDESCRPT1 = New DevExpress.XtraEditors.TextEdit
        Me.TbxADDRESS2 = New DevExpress.XtraEditors.TextEdit
        Me.TbxADDRESS1 = New DevExpress.XtraEditors.TextEdit
        Me.TbxTNAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxDC_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxVAT_RATE = New DevExpress.XtraEditors.TextEdit
        Me.CbxCONSIGN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxVAT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxDC_NO = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.CboA10_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA09_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA08_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA07_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA06_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA05_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA04_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA03_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA02_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA01_Spec = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA10_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA09_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA08_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA07_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA06_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA05_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA04_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA03_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA02_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.CboA01_Size = New DevExpress.XtraEditors.ComboBoxEdit
        Me.TbxA10_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_Desc = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_Desc = New DevExpress.XtraEditors.TextEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbxTWT = New DevExpress.XtraEditors.TextEdit
        Me.TbxTQTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxTOTALAmt = New DevExpress.XtraEditors.TextEdit
        Me.TbxVATAmt = New DevExpress.XtraEditors.TextEdit
        Me.TbxSUMAmt = New DevExpress.XtraEditors.TextEdit
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.TbxA10_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA10_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA09_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA08_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA07_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA06_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA05_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA04_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA03_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA02_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_CAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_NAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_OAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_PRICE = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_PRC = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_WT = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_DONO = New DevExpress.XtraEditors.TextEdit
        Me.TbxA01_INVNO = New DevExpress.XtraEditors.TextEdit
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.TbxA06_DONO = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabPage3 = New DevExpress.XtraTab.XtraTabPage
        Me.ReportViewerMini1 = New TALRAZO.ReportViewerMini
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.CbxNIL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDESCRPT2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDESCRPT1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADDRESS2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxADDRESS1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTNAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDC_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVAT_RATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVAT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDC_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.CboA10_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA09_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA08_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA07_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA06_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA05_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA04_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA03_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA02_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA01_Spec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA10_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA09_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA08_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA07_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA06_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA05_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA04_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA03_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA02_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboA01_Size.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_Desc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTWT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTQTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTOTALAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVATAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxSUMAmt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA10_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA09_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA08_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA07_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA05_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA04_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA03_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA02_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_CAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_NAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_OAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_PRICE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_PRC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA01_INVNO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxA06_DONO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage3.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkShowTotalFlag.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Location = New System.Drawing.Point(16, 8)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(984, 48)
        Me.PanelControl5.TabIndex = 0
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(720, 40)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "DCN01B  Create Debit/Credit Note"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Location = New System.Drawing.Point(8, 72)
        Me.XtraTabControl1.LookAndFeel.SkinName = "Liquid Sky"
        Me.XtraTabControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(992, 576)
        Me.XtraTabControl1.TabIndex = 1
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2, Me.XtraTabPage3})
        Me.XtraTabControl1.Text = "XtraTabControl1"
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(983, 542)
        Me.XtraTabPage1.Text = "  Page 1  "
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.GhostWhite
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.Controls.Add(Me.ChkShowTotalFlag)
        Me.PanelControl2.Controls.Add(Me.CbxNIL)
        Me.PanelControl2.Controls.Add(Me.TbxDESCRPT2)
        Me.PanelControl2.Controls.Add(Me.RdbCN)
        Me.PanelControl2.Controls.Add(Me.RdbDN)
        Me.PanelControl2.Controls.Add(Me.Label25)
        Me.PanelControl2.Controls.Add(Me.Label21)
        Me.PanelControl2.Controls.Add(Me.Label19)
        Me.PanelControl2.Controls.Add(Me.Label17)
        Me.PanelControl2.Controls.Add(Me.Label16)
        Me.PanelControl2.Controls.Add(Me.Label15)
        Me.PanelControl2.Controls.Add(Me.Label14)
        Me.PanelControl2.Controls.Add(Me.Label13)
        Me.PanelControl2.Controls.Add(Me.Label12)
        Me.PanelControl2.Controls.Add(Me.Label11)
        Me.PanelControl2.Controls.Add(Me.TbxDESCRPT1)
        Me.PanelControl2.Controls.Add(Me.TbxADDRESS2)
        Me.PanelControl2.Controls.Add(Me.TbxADDRESS1)
        Me.PanelControl2.Controls.Add(Me.TbxTNAME)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_NAME)
        Me.PanelControl2.Controls.Add(Me.TbxCUST_CODE)
        Me.PanelControl2.Controls.Add(Me.TbxDC_DATE)
        Me.PanelControl2.Controls.Add(Me.TbxVAT_RATE)
        Me.PanelControl2.Controls.Add(Me.CbxCONSIGN_FLAG)
        Me.PanelControl2.Controls.Add(Me.TbxVAT_NO)
        Me.PanelControl2.Controls.Add(Me.TbxDC_NO)
        Me.PanelControl2.Controls.Add(Me.Label10)
        Me.PanelControl2.Controls.Add(Me.Label9)
        Me.PanelControl2.Controls.Add(Me.Label8)
        Me.PanelControl2.Location = New System.Drawing.Point(16, 16)
        Me.PanelControl2.LookAndFeel.SkinName = "Liquid Sky"
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(960, 488)
        Me.PanelControl2.TabIndex = 0
        Me.PanelControl2.Text = "PanelControl2"
        '
        'CbxNIL
        '
        Me.CbxNIL.Location = New System.Drawing.Point(720, 99)
        Me.CbxNIL.Name = "CbxNIL"
        Me.CbxNIL.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxNIL.Properties.Appearance.Options.UseFont = True
        Me.CbxNIL.Properties.Caption = "NIL"
        Me.CbxNIL.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxNIL.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxNIL.Size = New System.Drawing.Size(96, 28)
        Me.CbxNIL.TabIndex = 13
        '
        'TbxDESCRPT2
        '
        Me.TbxDESCRPT2.EditValue = ""
        Me.TbxDESCRPT2.EnterMoveNextControl = True
        Me.TbxDESCRPT2.Location = New System.Drawing.Point(128, 296)
        Me.TbxDESCRPT2.Name = "TbxDESCRPT2"
        Me.TbxDESCRPT2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDESCRPT2.Properties.Appearance.Options.UseFont = True
        Me.TbxDESCRPT2.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDESCRPT2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDESCRPT2.Size = New System.Drawing.Size(608, 26)
        Me.TbxDESCRPT2.TabIndex = 27
        '
        'RdbCN
        '
        Me.RdbCN.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.RdbCN.Location = New System.Drawing.Point(256, 38)
        Me.RdbCN.Name = "RdbCN"
        Me.RdbCN.Size = New System.Drawing.Size(120, 28)
        Me.RdbCN.TabIndex = 2
        Me.RdbCN.Text = "CREDIT NOTE"
        '
        'RdbDN
        '
        Me.RdbDN.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.RdbDN.Location = New System.Drawing.Point(128, 38)
        Me.RdbDN.Name = "RdbDN"
        Me.RdbDN.Size = New System.Drawing.Size(120, 28)
        Me.RdbDN.TabIndex = 1
        Me.RdbDN.Text = "DEBIT NOTE"
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label25.Location = New System.Drawing.Point(424, 104)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(24, 23)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "%"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label21.Location = New System.Drawing.Point(40, 296)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(80, 23)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "DESCRPT2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label19.Location = New System.Drawing.Point(40, 264)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(80, 23)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "DESCRPT1"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label17.Location = New System.Drawing.Point(40, 232)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(80, 23)
        Me.Label17.TabIndex = 22
        Me.Label17.Text = "ADDRESS2"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label16.Location = New System.Drawing.Point(40, 200)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(80, 23)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "ADDRESS1"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label15.Location = New System.Drawing.Point(40, 168)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 23)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "THAI-NAME"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label14.Location = New System.Drawing.Point(272, 136)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(80, 23)
        Me.Label14.TabIndex = 16
        Me.Label14.Text = "CUST-NAME"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label13.Location = New System.Drawing.Point(40, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 23)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "CUST-CODE"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label12.Location = New System.Drawing.Point(272, 72)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "DC-DATE"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label11.Location = New System.Drawing.Point(272, 104)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 23)
        Me.Label11.TabIndex = 9
        Me.Label11.Text = "VAT-RATE"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TbxDESCRPT1
        '
        Me.TbxDESCRPT1.EditValue = ""
        Me.TbxDESCRPT1.EnterMoveNextControl = True
        Me.TbxDESCRPT1.Location = New System.Drawing.Point(128, 264)
        Me.TbxDESCRPT1.Name = "TbxDESCRPT1"
        Me.TbxDESCRPT1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDESCRPT1.Properties.Appearance.Options.UseFont = True
        Me.TbxDESCRPT1.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDESCRPT1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDESCRPT1.Size = New System.Drawing.Size(608, 26)
        Me.TbxDESCRPT1.TabIndex = 25
        '
        'TbxADDRESS2
        '
        Me.TbxADDRESS2.EditValue = ""
        Me.TbxADDRESS2.EnterMoveNextControl = True
        Me.TbxADDRESS2.Location = New System.Drawing.Point(128, 232)
        Me.TbxADDRESS2.Name = "TbxADDRESS2"
        Me.TbxADDRESS2.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxADDRESS2.Properties.Appearance.Options.UseFont = True
        Me.TbxADDRESS2.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxADDRESS2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxADDRESS2.Size = New System.Drawing.Size(608, 26)
        Me.TbxADDRESS2.TabIndex = 23
        '
        'TbxADDRESS1
        '
        Me.TbxADDRESS1.EditValue = ""
        Me.TbxADDRESS1.EnterMoveNextControl = True
        Me.TbxADDRESS1.Location = New System.Drawing.Point(128, 200)
        Me.TbxADDRESS1.Name = "TbxADDRESS1"
        Me.TbxADDRESS1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxADDRESS1.Properties.Appearance.Options.UseFont = True
        Me.TbxADDRESS1.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxADDRESS1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxADDRESS1.Size = New System.Drawing.Size(608, 26)
        Me.TbxADDRESS1.TabIndex = 21
        '
        'TbxTNAME
        '
        Me.TbxTNAME.EditValue = ""
        Me.TbxTNAME.EnterMoveNextControl = True
        Me.TbxTNAME.Location = New System.Drawing.Point(128, 168)
        Me.TbxTNAME.Name = "TbxTNAME"
        Me.TbxTNAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxTNAME.Properties.Appearance.Options.UseFont = True
        Me.TbxTNAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxTNAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxTNAME.Size = New System.Drawing.Size(608, 26)
        Me.TbxTNAME.TabIndex = 19
        '
        'TbxCUST_NAME
        '
        Me.TbxCUST_NAME.EditValue = ""
        Me.TbxCUST_NAME.EnterMoveNextControl = True
        Me.TbxCUST_NAME.Location = New System.Drawing.Point(360, 136)
        Me.TbxCUST_NAME.Name = "TbxCUST_NAME"
        Me.TbxCUST_NAME.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_NAME.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_NAME.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_NAME.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_NAME.Size = New System.Drawing.Size(376, 26)
        Me.TbxCUST_NAME.TabIndex = 17
        '
        'TbxCUST_CODE
        '
        Me.TbxCUST_CODE.EditValue = ""
        Me.TbxCUST_CODE.EnterMoveNextControl = True
        Me.TbxCUST_CODE.Location = New System.Drawing.Point(128, 136)
        Me.TbxCUST_CODE.Name = "TbxCUST_CODE"
        Me.TbxCUST_CODE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxCUST_CODE.Properties.Appearance.Options.UseFont = True
        Me.TbxCUST_CODE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxCUST_CODE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxCUST_CODE.Size = New System.Drawing.Size(136, 26)
        Me.TbxCUST_CODE.TabIndex = 15
        '
        'TbxDC_DATE
        '
        Me.TbxDC_DATE.EditValue = ""
        Me.TbxDC_DATE.EnterMoveNextControl = True
        Me.TbxDC_DATE.Location = New System.Drawing.Point(360, 72)
        Me.TbxDC_DATE.Name = "TbxDC_DATE"
        Me.TbxDC_DATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDC_DATE.Properties.Appearance.Options.UseFont = True
        Me.TbxDC_DATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDC_DATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDC_DATE.Properties.Mask.BeepOnError = True
        Me.TbxDC_DATE.Properties.Mask.EditMask = "[0-3]\d/(01|02|03|04|05|06|07|08|09|10|11|12)/\d\d\d\d"
        Me.TbxDC_DATE.Properties.Mask.IgnoreMaskBlank = False
        Me.TbxDC_DATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TbxDC_DATE.Properties.Mask.ShowPlaceHolders = False
        Me.TbxDC_DATE.Size = New System.Drawing.Size(136, 26)
        Me.TbxDC_DATE.TabIndex = 6
        '
        'TbxVAT_RATE
        '
        Me.TbxVAT_RATE.EditValue = ""
        Me.TbxVAT_RATE.EnterMoveNextControl = True
        Me.TbxVAT_RATE.Location = New System.Drawing.Point(360, 104)
        Me.TbxVAT_RATE.Name = "TbxVAT_RATE"
        Me.TbxVAT_RATE.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxVAT_RATE.Properties.Appearance.Options.UseFont = True
        Me.TbxVAT_RATE.Properties.DisplayFormat.FormatString = "f2"
        Me.TbxVAT_RATE.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxVAT_RATE.Properties.EditFormat.FormatString = "f2"
        Me.TbxVAT_RATE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TbxVAT_RATE.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVAT_RATE.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVAT_RATE.Properties.Mask.EditMask = "f2"
        Me.TbxVAT_RATE.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TbxVAT_RATE.Size = New System.Drawing.Size(56, 26)
        Me.TbxVAT_RATE.TabIndex = 10
        '
        'CbxCONSIGN_FLAG
        '
        Me.CbxCONSIGN_FLAG.Location = New System.Drawing.Point(576, 99)
        Me.CbxCONSIGN_FLAG.Name = "CbxCONSIGN_FLAG"
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.CbxCONSIGN_FLAG.Properties.Appearance.Options.UseFont = True
        Me.CbxCONSIGN_FLAG.Properties.Caption = "CONSIGNMENT"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.CbxCONSIGN_FLAG.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CbxCONSIGN_FLAG.Size = New System.Drawing.Size(136, 28)
        Me.CbxCONSIGN_FLAG.TabIndex = 12
        '
        'TbxVAT_NO
        '
        Me.TbxVAT_NO.EditValue = ""
        Me.TbxVAT_NO.EnterMoveNextControl = True
        Me.TbxVAT_NO.Location = New System.Drawing.Point(128, 104)
        Me.TbxVAT_NO.Name = "TbxVAT_NO"
        Me.TbxVAT_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxVAT_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxVAT_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxVAT_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxVAT_NO.Size = New System.Drawing.Size(136, 26)
        Me.TbxVAT_NO.TabIndex = 8
        '
        'TbxDC_NO
        '
        Me.TbxDC_NO.EditValue = ""
        Me.TbxDC_NO.EnterMoveNextControl = True
        Me.TbxDC_NO.Location = New System.Drawing.Point(128, 72)
        Me.TbxDC_NO.Name = "TbxDC_NO"
        Me.TbxDC_NO.Properties.Appearance.BackColor = System.Drawing.Color.OldLace
        Me.TbxDC_NO.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.TbxDC_NO.Properties.Appearance.Options.UseBackColor = True
        Me.TbxDC_NO.Properties.Appearance.Options.UseFont = True
        Me.TbxDC_NO.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.TbxDC_NO.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TbxDC_NO.Size = New System.Drawing.Size(136, 26)
        Me.TbxDC_NO.TabIndex = 4
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Browallia New", 14.25!)
        Me.Label10.Location = New System.Drawing.Point(40, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 23)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

#End Region

End Class
