Imports System.ComponentModel
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports System.ComponentModel.TypeConverter
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid


Partial Public Class PELNODEX10D
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so members such as Length can be used before
    ''' a value is assigned.
    ''' </summary>
    Dim DO_DATE As String = ""
    Dim Have_CPO_FLAG As Boolean = False
    Dim Have_to_check_credit_line As Boolean = False 'Flag to check if we have the full credit line of this buyer.
    ''' <summary>
    ''' Starts False, the Boolean default, until the form code sets it.
    ''' </summary>
    Dim NEWINVOICE As Boolean = False

    ''' <summary>
    ''' InitializeComponent creates and assigns every control field below. Until it has run they are
    ''' all Nothing, so no code may touch them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer added no component that needs disposing. When
        ' disposing is False the call comes from the finalizer, where other managed objects must
        ' not be touched, so only release them on an explicit Dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose must run on both paths, or the window handle and child controls are not
        ' released.
        MyBase.Dispose(disposing)
    End Sub

End Class
