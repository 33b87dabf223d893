Partial Class PELNODEX10D
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PELNODEX10D))
        Me.BtnUpdate = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Tbx_PRC07 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT07 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY07 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE07 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO07 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK07 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT06 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC06 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT06 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY06 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE06 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO06 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK06 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT05 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC05 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT05 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY05 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE05 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO05 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT04 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC04 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY04 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT04 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK04 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT03 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC03 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT03 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY03 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE03 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO03 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK03 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT02 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC02 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT02 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY02 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE02 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO02 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK02 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT01 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC01 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT01 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY01 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE01 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO01 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK01 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO04 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK05 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT03 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT04 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT05 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT06 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT07 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT08 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT12 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT11 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT10 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT09 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT02 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_PRCUNIT01 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Tbx_MATCODE04 = New DevExpress.XtraEditors.TextEdit
        Me.Label14 = New System.Windows.Forms.Label
        Me.TbxT_QTY = New DevExpress.XtraEditors.TextEdit
        Me.TbxT_WT = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT12 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC12 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT12 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY12 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE12 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO12 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK12 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT11 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC11 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT11 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY11 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE11 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO11 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK11 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT10 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC10 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT10 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY10 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE10 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO10 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK10 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT09 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC09 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT09 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY09 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE09 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO09 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK09 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT08 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRC08 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_WT08 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_INV_QTY08 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_MATCODE08 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_NO08 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PACK08 = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_AMT07 = New DevExpress.XtraEditors.TextEdit
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.TbxUpdateTime = New DevExpress.XtraEditors.TextEdit
        Me.Label27 = New System.Windows.Forms.Label
        Me.TbxUpdateUser = New DevExpress.XtraEditors.TextEdit
        Me.Label31 = New System.Windows.Forms.Label
        Me.BtnClear = New DevExpress.XtraEditors.SimpleButton
        Me.sqlconn = New System.Data.SqlClient.SqlConnection
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.BtnReload = New DevExpress.XtraEditors.SimpleButton
        Me.TBXBfCreditUse = New DevExpress.XtraEditors.TextEdit
        Me.Label23 = New System.Windows.Forms.Label
        Me.TbxInvCreditUse = New DevExpress.XtraEditors.TextEdit
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.TBXOLDINVAMT = New DevExpress.XtraEditors.TextEdit
        Me.TbxCreditUse = New DevExpress.XtraEditors.TextEdit
        Me.Label20 = New System.Windows.Forms.Label
        Me.TbxCreditLine = New DevExpress.XtraEditors.TextEdit
        Me.Label19 = New System.Windows.Forms.Label
        Me.TbxINV_AMT = New DevExpress.XtraEditors.TextEdit
        Me.Label18 = New System.Windows.Forms.Label
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.DataColumn6 = New System.Data.DataColumn
        Me.DataColumn7 = New System.Data.DataColumn
        Me.DataColumn8 = New System.Data.DataColumn
        Me.DataColumn9 = New System.Data.DataColumn
        Me.DataColumn10 = New System.Data.DataColumn
        Me.DataColumn11 = New System.Data.DataColumn
        Me.DataColumn12 = New System.Data.DataColumn
        Me.DataColumn13 = New System.Data.DataColumn
        Me.DataColumn14 = New System.Data.DataColumn
        Me.DataColumn15 = New System.Data.DataColumn
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colPACKAGING_NO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMAT_SPEC = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSIZE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINV_QTY = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINV_WT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPRICE_UNIT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colPRICE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colITEM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINV_AMT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.TbxCUST_DATA = New DevExpress.XtraEditors.TextEdit
        Me.Label17 = New System.Windows.Forms.Label
        Me.TbxCPO_NO = New DevExpress.XtraEditors.TextEdit
        Me.Label13 = New System.Windows.Forms.Label
        Me.TbxREMARK = New DevExpress.XtraEditors.TextEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.Hidden_InvDate = New System.Windows.Forms.Label
        Me.TbxVAT_RATE = New DevExpress.XtraEditors.TextEdit
        Me.Label15 = New System.Windows.Forms.Label
        Me.CbxCONSIGN_FLAG = New DevExpress.XtraEditors.CheckEdit
        Me.TbxRUNNING = New DevExpress.XtraEditors.TextEdit
        Me.TbxCUST_CODE = New DevExpress.XtraEditors.TextEdit
        Me.TbxDUE_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxCREDIT = New DevExpress.XtraEditors.TextEdit
        Me.TbxORDER_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxCONTRACT_NO = New DevExpress.XtraEditors.TextEdit
        Me.TbxINV_DATE = New DevExpress.XtraEditors.TextEdit
        Me.TbxINV_NO = New DevExpress.XtraEditors.TextEdit
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TbxCUST_NAME = New DevExpress.XtraEditors.TextEdit
        Me.Label16 = New System.Windows.Forms.Label
        Me.TbxVAT_AMT = New DevExpress.XtraEditors.TextEdit
        Me.Label11 = New System.Windows.Forms.Label
        Me.TbxTOTAL_AMT = New DevExpress.XtraEditors.TextEdit
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.ReportViewerMini1 = New ReportViewerMini
        Me.BtnViewReport = New DevExpress.XtraEditors.SimpleButton
        Me.Tbx_PRCUNIT12_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT11_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT10_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT09_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT08_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT07_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT05_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT04_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT03_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT02_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT01_O = New DevExpress.XtraEditors.TextEdit
        Me.Tbx_PRCUNIT06_O = New DevExpress.XtraEditors.TextEdit
        Me.Panel1 = New System.Windows.Forms.Panel
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.Tbx_PRC07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT03.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT05.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT06.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT02.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT01.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE04.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxT_QTY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxT_WT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK12.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK09.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRC08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_WT08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_INV_QTY08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_MATCODE08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_NO08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PACK08.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_AMT07.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.TbxUpdateTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxUpdateUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.TBXBfCreditUse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxInvCreditUse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBXOLDINVAMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCreditUse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCreditLine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINV_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_DATA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCPO_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxREMARK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVAT_RATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CbxCONSIGN_FLAG.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxRUNNING.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_CODE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxDUE_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCREDIT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxORDER_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCONTRACT_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINV_DATE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxINV_NO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxCUST_NAME.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxVAT_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbxTOTAL_AMT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.Tbx_PRCUNIT12_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT11_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT10_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT09_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT08_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT07_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT05_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT04_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT03_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT02_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT01_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbx_PRCUNIT06_O.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnUpdate
        '
        Me.BtnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnUpdate.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnUpdate.Appearance.Options.UseFont = True
        Me.BtnUpdate.Image = CType(resources.GetObject("BtnUpdate.Image"), System.Drawing.Image)
        Me.BtnUpdate.Location = New System.Drawing.Point(772, 656)
        Me.BtnUpdate.LookAndFeel.SkinName = "Liquid Sky"
        Me.BtnUpdate.LookAndFeel.UseDefaultLookAndFeel = False
        Me.BtnUpdate.Name = "BtnUpdate"
        Me.BtnUpdate.Size = New System.Drawing.Size(120, 56)
        Me.BtnUpdate.TabIndex = 0
        Me.BtnUpdate.Text = "SAVE"
        '
        'PanelControl5
        '
        Me.PanelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BackgroundImage = CType(resources.GetObject("PanelControl5.BackgroundImage"), System.Drawing.Image)
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.Label2)
        Me.PanelControl5.Controls.Add(Me.Panel2)
        Me.PanelControl5.Location = New System.Drawing.Point(16, 8)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1004, 56)
        Me.PanelControl5.TabIndex = 0
        Me.PanelControl5.Text = "PanelControl5"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Browallia New", 27.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(222, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(16, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(720, 40)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "PELNODEX10D   Create Tax Invoice"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tbx_PRC07)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT07)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY07)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE07)
        Me.Panel2.Controls.Add(Me.Tbx_NO07)
        Me.Panel2.Controls.Add(Me.Tbx_PACK07)
        Me.Panel2.Controls.Add(Me.Tbx_AMT06)
        Me.Panel2.Controls.Add(Me.Tbx_PRC06)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT06)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY06)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE06)
        Me.Panel2.Controls.Add(Me.Tbx_NO06)
        Me.Panel2.Controls.Add(Me.Tbx_PACK06)
        Me.Panel2.Controls.Add(Me.Tbx_AMT05)
        Me.Panel2.Controls.Add(Me.Tbx_PRC05)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT05)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY05)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE05)
        Me.Panel2.Controls.Add(Me.Tbx_NO05)
        Me.Panel2.Controls.Add(Me.Tbx_AMT04)
        Me.Panel2.Controls.Add(Me.Tbx_PRC04)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY04)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT04)
        Me.Panel2.Controls.Add(Me.Tbx_PACK04)
        Me.Panel2.Controls.Add(Me.Tbx_AMT03)
        Me.Panel2.Controls.Add(Me.Tbx_PRC03)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT03)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY03)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE03)
        Me.Panel2.Controls.Add(Me.Tbx_NO03)
        Me.Panel2.Controls.Add(Me.Tbx_PACK03)
        Me.Panel2.Controls.Add(Me.Tbx_AMT02)
        Me.Panel2.Controls.Add(Me.Tbx_PRC02)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT02)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY02)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE02)
        Me.Panel2.Controls.Add(Me.Tbx_NO02)
        Me.Panel2.Controls.Add(Me.Tbx_PACK02)
        Me.Panel2.Controls.Add(Me.Tbx_AMT01)
        Me.Panel2.Controls.Add(Me.Tbx_PRC01)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT01)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY01)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE01)
        Me.Panel2.Controls.Add(Me.Tbx_NO01)
        Me.Panel2.Controls.Add(Me.Tbx_PACK01)
        Me.Panel2.Controls.Add(Me.Tbx_NO04)
        Me.Panel2.Controls.Add(Me.Tbx_PACK05)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT03)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT04)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT05)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT06)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT07)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT08)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT12)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT11)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT10)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT09)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT02)
        Me.Panel2.Controls.Add(Me.Tbx_PRCUNIT01)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE04)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.TbxT_QTY)
        Me.Panel2.Controls.Add(Me.TbxT_WT)
        Me.Panel2.Controls.Add(Me.Tbx_AMT12)
        Me.Panel2.Controls.Add(Me.Tbx_PRC12)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT12)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY12)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE12)
        Me.Panel2.Controls.Add(Me.Tbx_NO12)
        Me.Panel2.Controls.Add(Me.Tbx_PACK12)
        Me.Panel2.Controls.Add(Me.Tbx_AMT11)
        Me.Panel2.Controls.Add(Me.Tbx_PRC11)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT11)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY11)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE11)
        Me.Panel2.Controls.Add(Me.Tbx_NO11)
        Me.Panel2.Controls.Add(Me.Tbx_PACK11)
        Me.Panel2.Controls.Add(Me.Tbx_AMT10)
        Me.Panel2.Controls.Add(Me.Tbx_PRC10)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT10)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY10)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE10)
        Me.Panel2.Controls.Add(Me.Tbx_NO10)
        Me.Panel2.Controls.Add(Me.Tbx_PACK10)
        Me.Panel2.Controls.Add(Me.Tbx_AMT09)
        Me.Panel2.Controls.Add(Me.Tbx_PRC09)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT09)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY09)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE09)
        Me.Panel2.Controls.Add(Me.Tbx_NO09)
        Me.Panel2.Controls.Add(Me.Tbx_PACK09)
        Me.Panel2.Controls.Add(Me.Tbx_AMT08)
        Me.Panel2.Controls.Add(Me.Tbx_PRC08)
        Me.Panel2.Controls.Add(Me.Tbx_INV_WT08)
        Me.Panel2.Controls.Add(Me.Tbx_INV_QTY08)
        Me.Panel2.Controls.Add(Me.Tbx_MATCODE08)
        Me.Panel2.Controls.Add(Me.Tbx_NO08)
        Me.Panel2.Controls.Add(Me.Tbx_PACK08)
        Me.Panel2.Controls.Add(Me.Tbx_AMT07)
        Me.Panel2.Location = New System.Drawing.Point(272, 16)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(704, 32)
        Me.Panel2.TabIndex = 163
        Me.Panel2.Visible = False
        '
        'Tbx_PRC07
        '
        Me.Tbx_PRC07.EditValue = ""
        Me.Tbx_PRC07.EnterMoveNextControl = True
        Me.Tbx_PRC07.Location = New System.Drawing.Point(704, 144)
        Me.Tbx_PRC07.Name = "Tbx_PRC07"
        Me.Tbx_PRC07.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC07.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC07.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC07.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC07.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC07.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC07.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC07.TabIndex = 27
        '
        'Tbx_INV_WT07
        '
        Me.Tbx_INV_WT07.EditValue = ""
        Me.Tbx_INV_WT07.EnterMoveNextControl = True
        Me.Tbx_INV_WT07.Location = New System.Drawing.Point(512, 144)
        Me.Tbx_INV_WT07.Name = "Tbx_INV_WT07"
        Me.Tbx_INV_WT07.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT07.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT07.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT07.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT07.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT07.TabIndex = 65
        '
        'Tbx_INV_QTY07
        '
        Me.Tbx_INV_QTY07.EditValue = ""
        Me.Tbx_INV_QTY07.EnterMoveNextControl = True
        Me.Tbx_INV_QTY07.Location = New System.Drawing.Point(440, 144)
        Me.Tbx_INV_QTY07.Name = "Tbx_INV_QTY07"
        Me.Tbx_INV_QTY07.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY07.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY07.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY07.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY07.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY07.TabIndex = 64
        '
        'Tbx_MATCODE07
        '
        Me.Tbx_MATCODE07.EditValue = ""
        Me.Tbx_MATCODE07.EnterMoveNextControl = True
        Me.Tbx_MATCODE07.Location = New System.Drawing.Point(160, 144)
        Me.Tbx_MATCODE07.Name = "Tbx_MATCODE07"
        Me.Tbx_MATCODE07.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE07.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE07.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE07.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE07.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE07.TabIndex = 62
        '
        'Tbx_NO07
        '
        Me.Tbx_NO07.EditValue = ""
        Me.Tbx_NO07.EnterMoveNextControl = True
        Me.Tbx_NO07.Location = New System.Drawing.Point(296, 144)
        Me.Tbx_NO07.Name = "Tbx_NO07"
        Me.Tbx_NO07.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO07.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO07.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO07.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO07.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO07.TabIndex = 61
        '
        'Tbx_PACK07
        '
        Me.Tbx_PACK07.EditValue = ""
        Me.Tbx_PACK07.EnterMoveNextControl = True
        Me.Tbx_PACK07.Location = New System.Drawing.Point(8, 144)
        Me.Tbx_PACK07.Name = "Tbx_PACK07"
        Me.Tbx_PACK07.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK07.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK07.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK07.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK07.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK07.TabIndex = 60
        '
        'Tbx_AMT06
        '
        Me.Tbx_AMT06.EditValue = ""
        Me.Tbx_AMT06.EnterMoveNextControl = True
        Me.Tbx_AMT06.Location = New System.Drawing.Point(808, 120)
        Me.Tbx_AMT06.Name = "Tbx_AMT06"
        Me.Tbx_AMT06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT06.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT06.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT06.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT06.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT06.TabIndex = 59
        '
        'Tbx_PRC06
        '
        Me.Tbx_PRC06.EditValue = ""
        Me.Tbx_PRC06.EnterMoveNextControl = True
        Me.Tbx_PRC06.Location = New System.Drawing.Point(704, 120)
        Me.Tbx_PRC06.Name = "Tbx_PRC06"
        Me.Tbx_PRC06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC06.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC06.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC06.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC06.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC06.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC06.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC06.TabIndex = 25
        '
        'Tbx_INV_WT06
        '
        Me.Tbx_INV_WT06.EditValue = ""
        Me.Tbx_INV_WT06.EnterMoveNextControl = True
        Me.Tbx_INV_WT06.Location = New System.Drawing.Point(512, 120)
        Me.Tbx_INV_WT06.Name = "Tbx_INV_WT06"
        Me.Tbx_INV_WT06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT06.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT06.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT06.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT06.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT06.TabIndex = 57
        '
        'Tbx_INV_QTY06
        '
        Me.Tbx_INV_QTY06.EditValue = ""
        Me.Tbx_INV_QTY06.EnterMoveNextControl = True
        Me.Tbx_INV_QTY06.Location = New System.Drawing.Point(440, 120)
        Me.Tbx_INV_QTY06.Name = "Tbx_INV_QTY06"
        Me.Tbx_INV_QTY06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_QTY06.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_QTY06.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_QTY06.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_QTY06.Size = New System.Drawing.Size(64, 26)
        Me.Tbx_INV_QTY06.TabIndex = 56
        '
        'Tbx_MATCODE06
        '
        Me.Tbx_MATCODE06.EditValue = ""
        Me.Tbx_MATCODE06.EnterMoveNextControl = True
        Me.Tbx_MATCODE06.Location = New System.Drawing.Point(160, 120)
        Me.Tbx_MATCODE06.Name = "Tbx_MATCODE06"
        Me.Tbx_MATCODE06.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_MATCODE06.Properties.Appearance.Options.UseFont = True
        Me.Tbx_MATCODE06.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_MATCODE06.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_MATCODE06.Size = New System.Drawing.Size(128, 26)
        Me.Tbx_MATCODE06.TabIndex = 54
        '
        'Tbx_NO06
        '
        Me.Tbx_NO06.EditValue = ""
        Me.Tbx_NO06.EnterMoveNextControl = True
        Me.Tbx_NO06.Location = New System.Drawing.Point(296, 120)
        Me.Tbx_NO06.Name = "Tbx_NO06"
        Me.Tbx_NO06.Properties.Appearance.Font = New System.Drawing.Font("Arial Narrow", 12.0!)
        Me.Tbx_NO06.Properties.Appearance.Options.UseFont = True
        Me.Tbx_NO06.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_NO06.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_NO06.Size = New System.Drawing.Size(136, 26)
        Me.Tbx_NO06.TabIndex = 53
        '
        'Tbx_PACK06
        '
        Me.Tbx_PACK06.EditValue = ""
        Me.Tbx_PACK06.EnterMoveNextControl = True
        Me.Tbx_PACK06.Location = New System.Drawing.Point(8, 120)
        Me.Tbx_PACK06.Name = "Tbx_PACK06"
        Me.Tbx_PACK06.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PACK06.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PACK06.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PACK06.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PACK06.Size = New System.Drawing.Size(144, 26)
        Me.Tbx_PACK06.TabIndex = 52
        '
        'Tbx_AMT05
        '
        Me.Tbx_AMT05.EditValue = ""
        Me.Tbx_AMT05.EnterMoveNextControl = True
        Me.Tbx_AMT05.Location = New System.Drawing.Point(808, 96)
        Me.Tbx_AMT05.Name = "Tbx_AMT05"
        Me.Tbx_AMT05.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_AMT05.Properties.Appearance.Options.UseFont = True
        Me.Tbx_AMT05.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_AMT05.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_AMT05.Size = New System.Drawing.Size(112, 26)
        Me.Tbx_AMT05.TabIndex = 51
        '
        'Tbx_PRC05
        '
        Me.Tbx_PRC05.EditValue = ""
        Me.Tbx_PRC05.EnterMoveNextControl = True
        Me.Tbx_PRC05.Location = New System.Drawing.Point(704, 96)
        Me.Tbx_PRC05.Name = "Tbx_PRC05"
        Me.Tbx_PRC05.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_PRC05.Properties.Appearance.Options.UseFont = True
        Me.Tbx_PRC05.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_PRC05.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_PRC05.Properties.Mask.EditMask = "f4"
        Me.Tbx_PRC05.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.Tbx_PRC05.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_PRC05.TabIndex = 23
        '
        'Tbx_INV_WT05
        '
        Me.Tbx_INV_WT05.EditValue = ""
        Me.Tbx_INV_WT05.EnterMoveNextControl = True
        Me.Tbx_INV_WT05.Location = New System.Drawing.Point(512, 96)
        Me.Tbx_INV_WT05.Name = "Tbx_INV_WT05"
        Me.Tbx_INV_WT05.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Tbx_INV_WT05.Properties.Appearance.Options.UseFont = True
        Me.Tbx_INV_WT05.Properties.LookAndFeel.SkinName = "Liquid Sky"
        Me.Tbx_INV_WT05.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Tbx_INV_WT05.Size = New System.Drawing.Size(96, 26)
        Me.Tbx_INV_WT05.TabIndex = 49
        '
        'Tbx_INV_QTY05
        '
        Me.Tbx_INV_QTY05.EditValue = ""
        Me.Tbx_INV_QTY05.EnterMoveNextControl = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
#End Region
End Class
