' Partial form class declaring a panel and ten string fields; its constructor calls
' InitializeComponent, and disposal releases the component container.
Imports System.Data.SqlClient
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl

    Dim a01_size_text As String
    Dim a02_size_text As String
    Dim a03_size_text As String
    Dim a04_size_text As String
    Dim a05_size_text As String
    Dim a06_size_text As String
    Dim a07_size_text As String
    Dim a08_size_text As String
    Dim a09_size_text As String
    Dim a10_size_text As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Container cleanup runs only on explicit disposal with a container present; base disposal
        ' always follows.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
