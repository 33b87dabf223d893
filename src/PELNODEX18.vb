' Declares a Windows Forms window made of DevExpress panels, standard labels, DevExpress text
' editors and one update button, plus two private Boolean flags. The constructor calls
' InitializeComponent, so the control fields are filled in before other form code runs. Dispose
' releases the components container and then hands off to the base form.
Imports System.Drawing.Bitmap
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports System.ComponentModel
Imports System.Data.SqlClient
Partial Public Class PELNODEX18
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the components registered with the form's container; it can stay Nothing, which
    ''' Dispose checks for.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BtnUpdate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TbxADDRESS2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxADDRESS1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxTNAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_NAME As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxCUST_CODE As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TbxVAT_RATE As DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Both flags start False for each new form instance.
    ''' </summary>
    Private Have_to_check_credit_line As Boolean = False
    Private NEWINVOICE As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose(True), not during
        ' finalization, and the Nothing check covers a form that never created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether or not a container existed, so the form's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub
End Class
