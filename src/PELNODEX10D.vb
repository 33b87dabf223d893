' Declares the controls and shared fields of a Windows Forms form as one part of a partial class.
' The fields are buttons, panels, labels, a tab control, a SQL connection, and DevExpress text and
' check editors. The editors include numbered rows of pack, quantity, weight, price and amount
' fields, and totals and VAT fields. Because the fields are declared WithEvents, any Handles
' clause in the class can bind to their events. TRACKAGE_ONLY is the one public field, so code
' outside the assembly can set it on an instance.
Imports DevExpress
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.ReportSource
Imports DevExpress.XtraEditors
Imports GlobalForm
Imports CrystalDecisions.Shared

Partial Public Class PELNODEX10D
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls are Friend, so any code in the same assembly can read or change them directly, not
    ''' only this form's own members.
    ''' </summary>
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl4 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' TbxUpdateTime and TbxUpdateUser are DevExpress TextEdit controls, so their values are read
    ''' and written through the editor's EditValue or Text members, not a plain TextBox.
    ''' </summary>
    Friend WithEvents TbxUpdateTime As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TbxUpdateUser As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents BtnClear As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' sqlconn is declared WithEvents, so SqlConnection events such as StateChange or InfoMessage
    ''' can be bound with a Handles clause in this class.
    ''' </summary>
    Friend WithEvents sqlconn As System.Data.SqlClient.SqlConnection
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents Hidden_InvDate As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    ''' <summary>
    ''' TbxVAT_AMT and TbxVAT_RATE sit beside TbxINV_AMT and the TbxT_QTY and TbxT_WT totals as
    ''' form-level editors, outside the numbered rows.
    ''' </summary>
    Friend WithEvents TbxVAT_AMT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxVAT_RATE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TbxT_QTY As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxT_WT As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxINV_AMT As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' CbxCONSIGN_FLAG is a CheckEdit, so its state is a checked value, not text like the
    ''' surrounding editors.
    ''' </summary>
    Friend WithEvents CbxCONSIGN_FLAG As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' The numbered rows run downward from 12. A complete row has six editors: Tbx_PACK, Tbx_NO,
    ''' Tbx_INV_QTY, Tbx_INV_WT, Tbx_PRC and Tbx_AMT, each ending in the row's two-digit suffix.
    ''' </summary>
    Friend WithEvents Tbx_AMT12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_AMT11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_AMT10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_AMT09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK09 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_AMT08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK08 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_AMT07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK07 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_AMT06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO06 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK06 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Row 05 declares no Tbx_PACK05, so code that builds field names from a suffix must not expect
    ''' a PACK editor for this row.
    ''' </summary>
    Friend WithEvents Tbx_AMT05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY05 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO05 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Row 04 declares no Tbx_NO04, and its fields are listed in a different order. Code that walks
    ''' rows by suffix must check each field exists.
    ''' </summary>
    Friend WithEvents Tbx_AMT04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK04 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_AMT03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PRC03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_WT03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_INV_QTY03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_NO03 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Tbx_PACK03 As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Of row 02, only Tbx_AMT02 is declared among these fields.
    ''' </summary>
    Friend WithEvents Tbx_AMT02 As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' TRACKAGE_ONLY is a public Boolean that starts as False until something assigns it, so any
    ''' caller can set it before the form is used.
    ''' </summary>
    Public TRACKAGE_ONLY As Boolean

End Class
