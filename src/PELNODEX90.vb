' Exports one day's invoice text for a customer to a file the user picks. On load the form fills
' the invoice date with today. On Process it checks that a date is given and asks for a save path.
' It then runs a stored procedure and writes each returned row to that file.
Imports System.Data.SqlClient
Imports System.IO

Public Class PELNODEX90
    Inherits System.Windows.Forms.Form

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    Private Sub PELNODEX90_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sqlconn.ConnectionString = GetSqlConnString()
        ' The en-US culture gives a Gregorian year in dd/MM/yyyy order whatever the machine's
        ' regional settings are; this text is later passed to ThaiDate2DBDate.
        TbxINV_DATE.Text = DateTime.Now.ToString("dd/MM/yyyy", New System.Globalization.CultureInfo("en-US"))
        TbxINV_DATE.Focus()

    End Sub


    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        If TbxINV_DATE.Text.Trim = "" Then
            MsgBox("กรุณาระบุ INVOICE DATE ก่อน")
            TbxINV_DATE.Focus()
            Exit Sub
        End If

        ' If the dialog is cancelled, nothing is queried or written.
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                sqlconn.Open()
                Dim cmd As SqlCommand = sqlconn.CreateCommand
                cmd.CommandType = CommandType.StoredProcedure
                cmd.CommandText = "[VALDERIA_TXT_FILE]"

                cmd.Parameters.AddWithValue("@CUST_CODE", TbxCUST_CODE.Text.Trim)
                cmd.Parameters.AddWithValue("@BDATE", ThaiDate2DBDate(TbxINV_DATE.Text))
                ' The same date is given as both bounds, so the range spans a single invoice date.
                cmd.Parameters.AddWithValue("@EDATE", ThaiDate2DBDate(TbxINV_DATE.Text))

                Dim dr As SqlDataReader = cmd.ExecuteReader
                Dim file As System.IO.StreamWriter
                file = New System.IO.StreamWriter(SaveFileDialog1.FileName)

                ' Each row's SEQ_TXT value becomes one CRLF-terminated line, in reader order, with
                ' no header.
                While dr.Read()
                    file.Write(dr("SEQ_TXT").ToString & vbCrLf)
                End While

                file.Close()
                MsgBox("บันทึกข้อมูลเรียบร้อยแล้ว")
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                ' Closing here lets a later click call Open again after an error.
                sqlconn.Close()
            End Try
        End If
    End Sub
End Class
