' A Windows form that keeps one cost ratio per MC code in the CS_FACTORY_SUPPLY table. The grid
' lists every row, and clicking or moving through it copies a row into the edit boxes. Save and
' Delete call stored procedures keyed on the trimmed TbxMCCode text. Every database method opens
' and closes the shared sqlconn inside its own Try/Finally, so one must not be called while
' another holds it open. After a save or delete, the grid is reloaded and LoadDetail refreshes the
' boxes from the database.
Imports System.Data.SqlClient

Public Class PC007
    ''' <summary>
    ''' One connection shared by all database methods; PC007_Load sets its connection string before
    ''' any of them run.
    ''' </summary>
    Private sqlconn As New SqlConnection()
    Private Nava As Boolean = False
#Region "Defined Function"

    ''' <summary>
    ''' Returns the handle of the first row whose ColumnName cell equals SearchText and focuses that
    ''' row. If the lookup throws, the message is shown and the initial 0 is returned.
    ''' </summary>
    Private Function FindGridRow(ByVal GridCtr As DevExpress.XtraGrid.GridControl, ByVal GridViewCtr As DevExpress.XtraGrid.Views.Grid.GridView, ByVal ColumnName As String, ByVal SearchText As String) As Integer

        Dim IsFound As Integer

        Dim CtrView As DevExpress.XtraGrid.Views.Base.ColumnView = CType(GridCtr.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
        IsFound = 0

        Try
            Dim ReturnColumn As DevExpress.XtraGrid.Columns.GridColumn = CtrView.Columns(ColumnName)
            ' LocateByValue searches from row 0 and gives InvalidRowHandle when no row is found;
            ' btnSave_Click checks for the same value.
            IsFound = CtrView.LocateByValue(0, ReturnColumn, SearchText)
            GridCtr.Tag = "FINDING"
            If IsFound <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                GridViewCtr.FocusedRowHandle = IsFound
            End If
            GridCtr.Tag = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return IsFound

    End Function

    ''' <summary>
    ''' Resets every edit box except TbxMCCode. Callers that need a blank code clear it themselves,
    ''' and BtnDelete_Click relies on the code being kept.
    ''' </summary>
    Private Sub ClearControl()
        TbxCostRatio.Text = ""
        TbxUserID.Text = ""
        TbxUpdateTime.Text = ""
        btnSave.Text = "ADD"
    End Sub


    ''' <summary>
    ''' Reads the row for the trimmed code and fills the boxes, showing Delete when a row exists.
    ''' When no row exists it sets the button back to ADD and hides Delete, but it leaves the other
    ''' boxes untouched.
    ''' </summary>
    Private Sub LoadDetail()

        Try
            sqlconn.Open()

            Dim Sqlcomm As SqlCommand = sqlconn.CreateCommand()
            ' Styles 103 and 114 render UPDATE_TIME as day/month/year plus
            ' hours:minutes:seconds:milliseconds text, so the grid and boxes show a string, not a
            ' datetime.
            Sqlcomm.CommandText = " SELECT [MC_CODE],[COST_RATIO],[USER_ID], CONVERT(VARCHAR(10), UPDATE_TIME, 103) + ' ' + CONVERT(VARCHAR(12), UPDATE_TIME, 114) UPDATE_TIME " & vbCrLf & _
                                  " FROM [CS_FACTORY_SUPPLY] " & vbCrLf & _
                                  " WHERE MC_CODE = @MCCODE "
            Sqlcomm.Parameters.AddWithValue("@MCCODE", TbxMCCode.Text.Trim)
            Dim sdr As SqlDataReader = Sqlcomm.ExecuteReader()
            If (sdr.Read()) Then
                TbxCostRatio.Text = sdr("COST_RATIO").ToString
                TbxUserID.Text = sdr("USER_ID").ToString
                TbxUpdateTime.Text = sdr("UPDATE_TIME").ToString
                BtnDelete.Visible = True
            Else
                btnSave.Text = "ADD"
                BtnDelete.Visible = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' The adapter opens and closes the closed connection itself during Fill. Clearing DataSet1
    ''' first stops a reload from appending duplicate rows.
    ''' </summary>
    Private Sub LoadTable()

        Try
            Dim sdaSel As New SqlDataAdapter

            sdaSel.SelectCommand = sqlconn.CreateCommand
            sdaSel.SelectCommand.CommandText = "SELECT [MC_CODE],[COST_RATIO],[USER_ID], CONVERT(VARCHAR(10), UPDATE_TIME, 103) + ' ' + CONVERT(VARCHAR(12), UPDATE_TIME, 114) UPDATE_TIME " & _
                                                " FROM [CS_FACTORY_SUPPLY] ORDER BY MC_CODE"

            Me.DataSet1.Clear()
            sdaSel.Fill(Me.DataTable1)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the largest Val of the column over rows not marked Deleted, starting from 0. For
    ''' cells "3", "10" and "abc" the result is 10, because Val("abc") is 0. An empty table or
    ''' all-negative values give 0.
    ''' </summary>
    Private Function FindMaxItem(ByVal DT As DataTable, ByVal ItemColName As String) As Integer
        FindMaxItem = 0

        For Each DR As DataRow In DT.Rows
            If DR.RowState <> DataRowState.Deleted Then
                If FindMaxItem < Val(DR(ItemColName)) Then
                    FindMaxItem = Val(DR(ItemColName))
                End If
            End If
        Next

    End Function

    ''' <summary>
    ''' Numbers rows by position, not by live count, so deleted rows leave gaps. For rows kept,
    ''' deleted, kept, the kept rows get 1 and 3.
    ''' </summary>
    Private Sub RearrangeItem(ByVal DT As DataTable, ByVal ItemColName As String)
        Dim Idx As Integer
        For Idx = 0 To DT.Rows.Count - 1
            If DT.Rows(Idx).RowState <> DataRowState.Deleted Then
                DT.Rows(Idx)(ItemColName) = Idx + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks only for blanks. Non-numeric ratio text passes and is later reduced by Val in
    ''' SaveData, so "1.5x" is saved as 1.5.
    ''' </summary>
    Private Function ValidateSave() As Boolean

        ValidateSave = True

        If Me.TbxMCCode.Text.Trim = "" Then
            MsgBox("plese input [MC CODE]")
            TbxMCCode.Focus()
            Return False
        End If

        If Me.TbxCostRatio.Text.Trim = "" Then
            MsgBox("plese input [Cost Ratio]")
            TbxCostRatio.Focus()
            Return False
        End If


    End Function

    ''' <summary>
    ''' Runs the same query as LoadDetail and returns True if any row matches. On an error it shows
    ''' the message and returns False, which makes SaveData send "A".
    ''' </summary>
    Private Function IsDataExist() As Boolean
        Dim IsFound As Boolean = False

        Try
            sqlconn.Open()

            Dim Sqlcomm As SqlCommand = sqlconn.CreateCommand()
            Sqlcomm.CommandText = " SELECT [MC_CODE],[COST_RATIO],[USER_ID], CONVERT(VARCHAR(10), UPDATE_TIME, 103) + ' ' + CONVERT(VARCHAR(12), UPDATE_TIME, 114) UPDATE_TIME " & vbCrLf & _
                                  " FROM [CS_FACTORY_SUPPLY] " & vbCrLf & _
                                  " WHERE MC_CODE = @MCCODE "
            Sqlcomm.Parameters.AddWithValue("@MCCODE", TbxMCCode.Text.Trim)
            Dim sdr As SqlDataReader = Sqlcomm.ExecuteReader()
            If (sdr.Read()) Then
                IsFound = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        Return IsFound

    End Function

    ''' <summary>
    ''' Chooses action "A" or "U" from a separate existence check made before this method opens the
    ''' connection. It then runs PC007_SAVE in a transaction and returns True only after the commit.
    ''' </summary>
    Private Function SaveData() As Boolean

        Dim IsComplete As Boolean = False

        Dim IsFound As Boolean = False
        Dim IsQuote As String

        IsFound = IsDataExist()

        IsQuote = "A" '"New add" 
        If IsFound = True Then
            IsQuote = "U"
        Else
            IsQuote = "A"
        End If

        Try
            sqlconn.Open()

            ' If ExecuteNonQuery throws, Commit is skipped. Closing the connection in Finally then
            ' rolls back the pending transaction.
            Dim Sqltrans As SqlTransaction = sqlconn.BeginTransaction()
            Dim Sqlcomm As SqlCommand = sqlconn.CreateCommand()
            Sqlcomm.Transaction = Sqltrans

            Sqlcomm.CommandType = CommandType.StoredProcedure
            Sqlcomm.CommandText = "[PC007_SAVE]"

            Sqlcomm.Parameters.AddWithValue("@p_ACTION", IsQuote)
            ' IIf evaluates both branches. After ValidateSave neither field can be blank, so the
            ' DBNull branches are not used from btnSave_Click.
            Sqlcomm.Parameters.AddWithValue("@p_MCCODE", IIf(TbxMCCode.Text.Trim = "", DBNull.Value, TbxMCCode.Text.Trim))
            Sqlcomm.Parameters.AddWithValue("@p_COST_RATIO", IIf(TbxCostRatio.Text.Trim = "", DBNull.Value, Val(TbxCostRatio.Text.Trim)))
            Sqlcomm.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            Sqlcomm.ExecuteNonQuery()

            Sqltrans.Commit()
            MsgBox("Save Data Completed.")
            IsComplete = True

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        Return IsComplete

    End Function

    ''' <summary>
    ''' Runs PC007_DELETE without a transaction and ignores the affected-row count. The completion
    ''' message therefore appears even when no row matched.
    ''' </summary>
    Private Sub DeleteData()

        Try
            sqlconn.Open()

            Dim Sqlcomm As SqlCommand = sqlconn.CreateCommand()
            Sqlcomm.CommandType = CommandType.StoredProcedure
            Sqlcomm.CommandText = "[PC007_DELETE]"
            Sqlcomm.Parameters.AddWithValue("@p_MCCODE", IIf(TbxMCCode.Text.Trim = "", DBNull.Value, TbxMCCode.Text.Trim))
            Sqlcomm.Parameters.AddWithValue("@p_USER_ID", LoginUser)
            Sqlcomm.ExecuteNonQuery()

            MsgBox("Delete Data Completed.")

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub
#End Region

#Region "Form Event"

    ''' <summary>
    ''' The IsFocused guard limits copying to user clicks on the grid. The row-count check avoids
    ''' reading a focused row from an empty table.
    ''' </summary>
    Private Sub GridView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.Click

        If GridControl1.IsFocused = True Then
            If Me.DataTable1.Rows.Count > 0 Then
                Me.TbxMCCode.Text = GridView1.GetFocusedRowCellValue("MC_CODE").ToString
                Me.TbxCostRatio.Text = GridView1.GetFocusedRowCellValue("COST_RATIO").ToString
                TbxUserID.Text = GridView1.GetFocusedRowCellValue("USER_ID").ToString
                TbxUpdateTime.Text = GridView1.GetFocusedRowCellValue("UPDATE_TIME").ToString
                btnSave.Text = "UPDATE"
                BtnDelete.Text = "DELETE"
                BtnDelete.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' While btnSave has focus, GridControl1 is not focused, so refocusing rows after a save does
    ''' not overwrite the edit boxes.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged

        If GridControl1.IsFocused = True Then
            If e.FocusedRowHandle <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                Me.TbxMCCode.Text = GridView1.GetFocusedRowCellValue("MC_CODE").ToString
                Me.TbxCostRatio.Text = GridView1.GetFocusedRowCellValue("COST_RATIO").ToString
                TbxUserID.Text = GridView1.GetFocusedRowCellValue("USER_ID").ToString
                TbxUpdateTime.Text = GridView1.GetFocusedRowCellValue("UPDATE_TIME").ToString
                btnSave.Text = "UPDATE"
                BtnDelete.Text = "DELETE"
                BtnDelete.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Re-enables the form's entry in MainMenu when this form closes.
    ''' </summary>
    Private Sub PC007_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainMenu.NavPC007.Enabled = True
    End Sub

    Private Sub PC007_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        sqlconn.ConnectionString = GetSqlConnString()

        ClearControl()

        TbxMCCode.Text = ""

        LoadTable()

    End Sub

    ''' <summary>
    ''' Remembers the focused handle before LoadTable clears and refills the table. It then focuses
    ''' the saved code, falling back to the old handle if the code is not found.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim RepeatIndexRow As Integer
        Dim IsFound As Integer

        If ValidateSave() = True Then
            If SaveData() = True Then
                RepeatIndexRow = Me.GridView1.FocusedRowHandle

                LoadTable()

                IsFound = FindGridRow(GridControl1, GridView1, "MC_CODE", Me.TbxMCCode.Text.Trim)
                If IsFound <> DevExpress.XtraGrid.GridControl.InvalidRowHandle Then
                    Me.GridView1.FocusedRowHandle = IsFound
                Else
                    Me.GridView1.FocusedRowHandle = RepeatIndexRow
                End If
            End If
            ' Runs after every validated save attempt, even a failed one. A failed save of a new
            ' code therefore ends with ADD and a hidden Delete.
            LoadDetail()
        End If
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ClearControl()
        TbxMCCode.Text = ""
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click

        Dim myAns As DialogResult

        ' With the RE-USE caption the handler only reloads the grid and details, and nothing is
        ' deleted.
        If BtnDelete.Text = "RE-USE" Then
            LoadTable()
            LoadDetail()
        Else
            myAns = MessageBox.Show("Do You Want to Delete this Data ?", "Action Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If myAns = DialogResult.Yes Then
                DeleteData()
                ' ClearControl keeps TbxMCCode, so LoadDetail re-queries the deleted code. It
                ' finds no row, sets ADD and hides Delete.
                ClearControl()
                LoadTable()
                LoadDetail()
            End If
        End If
    End Sub

    Private Sub BtnToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnToExcel.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Writes the grid view's rows to the chosen file, and nothing is written if the dialog
            ' is cancelled.
            Me.GridView1.ExportToXls(SaveFileDialog1.FileName)
            MsgBox("Export Completed.")
        End If
    End Sub

#End Region

End Class
