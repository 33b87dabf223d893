Imports System.Data.SqlClient
Imports System.Math
Imports System.String
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraTab
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class MainMenu
    Inherits System.Windows.Forms.Form


End Class
