' Loads up to ten invoice line rows from a query into their text boxes, and checks the header
' fields needed before saving. ShowTable reads each result row from a connection the caller
' supplies. It routes the row by its item value to the matching description, quantity, price and
' amount boxes, then calls CalTotalQty once. CanSave returns False with a message and focus on the
' first empty required field.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Partial Public Class PELNODEX18
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller must pass an open connection and a query that returns item, DESCRPT, INV_QTY,
    ''' INV_PRICE and INV_AMT columns. The connection is left open and stays with the caller.
    ''' </summary>
    Private Sub ShowTable(ByVal sqytext As String, ByVal sqlconn As SqlConnection)

        Dim comhead As SqlCommand
        comhead = sqlconn.CreateCommand
        comhead.CommandText = sqytext
        Dim drHead As SqlDataReader = comhead.ExecuteReader

        ' Rows whose item is not "1" through "10" are skipped, and a repeated item overwrites the
        ' boxes filled by the earlier row. Boxes for items missing from the result keep their old
        ' text, because nothing clears them first.
        While drHead.Read
            If drHead!item = "1" Then
                ' IIf evaluates both branches, but the IsDBNull test picks the empty string, so a
                ' NULL column shows as a blank box instead of a DBNull value.
                TbxA01_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA01_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA01_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA01_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "2" Then
                TbxA02_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA02_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA02_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA02_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "3" Then
                TbxA03_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA03_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA03_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA03_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "4" Then
                TbxA04_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA04_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA04_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA04_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "5" Then
                TbxA05_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA05_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA05_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA05_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "6" Then
                TbxA06_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA06_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA06_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA06_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "7" Then
                TbxA07_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA07_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA07_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA07_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "8" Then
                TbxA08_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA08_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA08_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA08_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "9" Then
                TbxA09_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA09_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA09_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA09_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            ElseIf drHead!item = "10" Then
                TbxA10_DESCRPT.Text = IIf(IsDBNull(drHead!DESCRPT), "", drHead!DESCRPT)
                TbxA10_QTY.Text = IIf(IsDBNull(drHead!INV_QTY), "", drHead!INV_QTY)
                TbxA10_Price.Text = IIf(IsDBNull(drHead!INV_PRICE), "", drHead!INV_PRICE)
                TbxA10_AMT.Text = IIf(IsDBNull(drHead!INV_AMT), "", drHead!INV_AMT)
            End If
        End While
        ' Closing the reader frees the connection for the caller's next command. Without multiple
        ' active result sets, a connection allows only one open reader.
        drHead.Close()
        comhead.Dispose()

        ' Runs once, after every returned row has been placed, rather than once per row.
        CalTotalQty()
    End Sub
    ''' <summary>
    ''' The checks run in order, so when both fields are empty only the date message appears and
    ''' focus lands on the date box. True means both boxes hold some text; their format is not
    ''' checked.
    ''' </summary>
    Private Function CanSave() As Boolean

        If TbxINV_DATE.Text = "" Then
            MsgBox("กรุณากรอก INV-Date ก่อนสั่งบันทึก")
            TbxINV_DATE.Focus()
            Return False
        End If

        If TbxCUST_CODE.Text = "" Then
            MsgBox("กรุณากรอก Cust Code ก่อนสั่งบันทึก")
            TbxCUST_CODE.Focus()
            Return False
        End If

        Return True
    End Function

End Class
