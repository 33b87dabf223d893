' Maintains month-by-month lock flags in the table CS_YEARMONTH_LOCK through two parallel sets of
' controls. One set reads and writes ACCOUNT_LOCK_FLAG; the other, the Fac controls, reads and
' writes LOCK_FLAG on the same rows, which are keyed by year and month and share the USER_ID and
' UPDATE_DATE columns. On load, both year lists are filled from the table and the current year and
' month are preselected, and choosing a year loads that year's twelve flags into checkboxes. The
' lock buttons mark one typed year and month with '*', and the save buttons write all twelve
' checkbox states for the selected year in one transaction. Every database method opens and closes
' the single shared sqlconn itself, so none of them may run while another still holds it open.
Imports System.Data.SqlClient

''' <summary>
''' Both sections write into the same TbxUpdateUser and TbxUpdateTime boxes, so those boxes show
''' whichever section was loaded last.
''' </summary>
Public Class RF000

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' The current year is captured once, when the form is created, as an Integer. The en-US
    ''' culture keeps the digits in the Gregorian year before the string is converted back. It is
    ''' the upper bound for the year list and the default for both year text boxes.
    ''' </summary>
    Dim ACC_YEAR As Integer = System.DateTime.Today.Year.ToString((New System.Globalization.CultureInfo("en-US")))
    ''' <summary>
    ''' Holds the current month number from 1 to 12. Subtracting 1 from it gives the month combo
    ''' index; for example, March is 3, which selects index 2, "MAR".
    ''' </summary>
    Dim ACC_MONTH As Integer = System.DateTime.Today.Month.ToString

    Private Sub RF000_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The connection string must be set before genYearList, because genYearList is the first
        ' method here that opens sqlconn.
        sqlconn.ConnectionString = GetSqlConnString()

        ' Both checkbox groups start unchecked; the year selection made inside genYearList then
        ' fills them from the database.
        clearData()
        clearDataFac()

        TbxUpdateUser.Text = ""
        TbxUpdateTime.Text = ""

        ' Setting CboYear.SelectedIndex and CboYearFac.SelectedIndex inside genYearList raises
        ' their SelectedIndexChanged handlers, so the first listed year's flags are loaded during
        ' Load.
        genYearList()
        TbxYear.Text = ACC_YEAR.ToString
        ' The twelve labels are added in calendar order so that SelectedIndex + 1 equals the month
        ' number that the lock buttons store.
        CboMonth.Properties.Items.Add("JAN")
        CboMonth.Properties.Items.Add("FEB")
        CboMonth.Properties.Items.Add("MAR")
        CboMonth.Properties.Items.Add("APR")
        CboMonth.Properties.Items.Add("MAY")
        CboMonth.Properties.Items.Add("JUN")
        CboMonth.Properties.Items.Add("JUL")
        CboMonth.Properties.Items.Add("AUG")
        CboMonth.Properties.Items.Add("SEP")
        CboMonth.Properties.Items.Add("OCT")
        CboMonth.Properties.Items.Add("NOV")
        CboMonth.Properties.Items.Add("DEC")
        CboMonth.SelectedIndex = ACC_MONTH - 1

        TbxYearFac.Text = ACC_YEAR.ToString
        CboMonthFac.Properties.Items.Add("JAN")
        CboMonthFac.Properties.Items.Add("FEB")
        CboMonthFac.Properties.Items.Add("MAR")
        CboMonthFac.Properties.Items.Add("APR")
        CboMonthFac.Properties.Items.Add("MAY")
        CboMonthFac.Properties.Items.Add("JUN")
        CboMonthFac.Properties.Items.Add("JUL")
        CboMonthFac.Properties.Items.Add("AUG")
        CboMonthFac.Properties.Items.Add("SEP")
        CboMonthFac.Properties.Items.Add("OCT")
        CboMonthFac.Properties.Items.Add("NOV")
        CboMonthFac.Properties.Items.Add("DEC")
        CboMonthFac.SelectedIndex = ACC_MONTH - 1

    End Sub

    ''' <summary>
    ''' Resets every account-lock checkbox. getLockData calls it first, so a month with no row for
    ''' the chosen year shows as unlocked instead of keeping the previous year's state.
    ''' </summary>
    Private Sub clearData()
        ChkJan.Checked = False
        ChkFeb.Checked = False
        ChkMar.Checked = False
        ChkApr.Checked = False
        ChkMay.Checked = False
        ChkJun.Checked = False
        ChkJul.Checked = False
        ChkAug.Checked = False
        ChkSep.Checked = False
        ChkOct.Checked = False
        ChkNov.Checked = False
        ChkDec.Checked = False
    End Sub

    ''' <summary>
    ''' Resets the Fac checkboxes in the same way, for getLockDataFac.
    ''' </summary>
    Private Sub clearDataFac()
        ChkJanFac.Checked = False
        ChkFebFac.Checked = False
        ChkMarFac.Checked = False
        ChkAprFac.Checked = False
        ChkMayFac.Checked = False
        ChkJunFac.Checked = False
        ChkJulFac.Checked = False
        ChkAugFac.Checked = False
        ChkSepFac.Checked = False
        ChkOctFac.Checked = False
        ChkNovFac.Checked = False
        ChkDecFac.Checked = False
    End Sub

    ''' <summary>
    ''' Rebuilds both year drop-downs from the distinct years stored in the table, then appends any
    ''' later years up to the current year so that they can be chosen before any row exists for
    ''' them.
    ''' </summary>
    Private Sub genYearList()
        ' Clearing first keeps repeated calls, such as those after each lock, from duplicating
        ' entries.
        CboYear.Properties.Items.Clear()
        CboYearFac.Properties.Items.Clear()
        ' The Open call sits outside the Try, so an open failure propagates to the caller instead
        ' of being shown here.
        sqlconn.Open()
        Dim strYEAR As String
        Dim strLowestYear As Integer
        Dim strHighestYear As Integer
        Dim intYearDiff As Integer
        Dim intIndex As Integer
        Dim sqlCmd As SqlCommand
        Dim rs As SqlDataReader
        Try
            sqlCmd = sqlconn.CreateCommand
            ' The DESC ordering puts the largest stored year at item 0, which the extension loops
            ' below rely on.
            sqlCmd.CommandText = "SELECT distinct [LOCK_YEAR] FROM CS_YEARMONTH_LOCK ORDER BY [LOCK_YEAR] DESC"
            rs = sqlCmd.ExecuteReader
            While rs.Read
                strYEAR = rs("LOCK_YEAR").ToString()
                CboYear.Properties.Items.Add(strYEAR)
                CboYearFac.Properties.Items.Add(strYEAR)
            End While
            rs.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' The connection is closed before SelectedIndex is set below; the selection change
            ' runs getLockData, which opens the same connection again.
            sqlconn.Close()
        End Try

        ' If the table holds no years, nothing is added here and the list stays empty.
        If CboYear.Properties.Items.Count > 0 Then
            ' Despite its name, this reads item 0, which is the highest stored year because of the
            ' descending sort.
            strLowestYear = Convert.ToInt16(CboYear.Properties.Items(0).ToString())
            ' Worked example: with stored years 2021 and 2019 and ACC_YEAR 2023, the difference is
            ' 2023 - 2021 - 1 = 1. The loop runs for 2021 and 2022 and adds 2022 and 2023, so the
            ' list reads 2021, 2019, 2022, 2023.
            intYearDiff = ACC_YEAR - strLowestYear - 1
            ' When the highest stored year already equals ACC_YEAR, the difference is -1 and the
            ' loop runs zero times. Added years are Integers, while the stored years are strings.
            For intIndex = strLowestYear To strLowestYear + intYearDiff
                CboYear.Properties.Items.Add(intIndex + 1)
            Next
        End If
        If CboYearFac.Properties.Items.Count > 0 Then
            ' This repeats the extension for the Fac list, which holds the same stored years, so
            ' its item 0 is the same highest year.
            strHighestYear = Convert.ToInt16(CboYearFac.Properties.Items(0).ToString())
            intYearDiff = ACC_YEAR - strHighestYear - 1
            For intIndex = strHighestYear To strHighestYear + intYearDiff
                CboYearFac.Properties.Items.Add(intIndex + 1)
            Next
        End If

        ' Selecting index 0 picks the highest stored year and raises the SelectedIndexChanged
        ' handlers, which load each section's flags.
        CboYear.SelectedIndex = 0
        CboYearFac.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Loads one year's rows and checks each month whose ACCOUNT_LOCK_FLAG is exactly "*". Any
    ''' other value, including NULL (whose ToString is empty), leaves the month unchecked.
    ''' </summary>
    Private Sub getLockData(ByVal strYear As String)
        Dim sqlCmd As SqlCommand
        Dim rs As SqlDataReader

        ' Clearing first matters because months with no row are never visited in the read loop.
        clearData()
        Try

            sqlconn.Open()

            sqlCmd = sqlconn.CreateCommand
            sqlCmd.CommandText = _
            " SELECT [LOCK_YEAR], [LOCK_MONTH], LOCK_FLAG, ACCOUNT_LOCK_FLAG, USER_ID, CONVERT(VARCHAR(10), UPDATE_DATE,103)  UPDATE_DATE  FROM CS_YEARMONTH_LOCK WHERE [LOCK_YEAR] = @P_YEAR "
            sqlCmd.Parameters.AddWithValue("@P_YEAR", strYear)
            rs = sqlCmd.ExecuteReader
            While rs.Read
                ' LOCK_MONTH is compared as text "1" to "12"; a row with any other month value
                ' sets no checkbox but still updates the user and time boxes.
                Dim strMonth As String = rs("LOCK_MONTH").ToString
                If strMonth = "1" Then
                    ChkJan.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "2" Then
                    ChkFeb.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "3" Then
                    ChkMar.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "4" Then
                    ChkApr.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "5" Then
                    ChkMay.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "6" Then
                    ChkJun.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "7" Then
                    ChkJul.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "8" Then
                    ChkAug.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "9" Then
                    ChkSep.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "10" Then
                    ChkOct.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "11" Then
                    ChkNov.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "12" Then
                    ChkDec.Checked = IIf(rs("ACCOUNT_LOCK_FLAG").ToString = "*", True, False)
                End If
                ' These boxes are overwritten on each row, so they end up holding the last row
                ' read. The query has no ORDER BY, so the database decides which row that is.
                TbxUpdateUser.Text = rs("USER_ID").ToString
                TbxUpdateTime.Text = rs("UPDATE_DATE").ToString
            End While
            rs.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as getLockData, but reads LOCK_FLAG into the Fac checkboxes. It writes to the
    ''' same update-user and update-time boxes.
    ''' </summary>
    Private Sub getLockDataFac(ByVal strYear As String)
        Dim sqlCmd As SqlCommand
        Dim rs As SqlDataReader

        clearDataFac()
        Try

            sqlconn.Open()

            sqlCmd = sqlconn.CreateCommand
            sqlCmd.CommandText = _
            " SELECT [LOCK_YEAR], [LOCK_MONTH], LOCK_FLAG, ACCOUNT_LOCK_FLAG , USER_ID, CONVERT(VARCHAR(10), UPDATE_DATE,103)  UPDATE_DATE   FROM CS_YEARMONTH_LOCK WHERE [LOCK_YEAR] = @P_YEAR "
            sqlCmd.Parameters.AddWithValue("@P_YEAR", strYear)
            rs = sqlCmd.ExecuteReader
            While rs.Read
                Dim strMonth As String = rs("LOCK_MONTH").ToString
                If strMonth = "1" Then
                    ' Only an exact "*" checks the box; NULL or any other flag leaves it
                    ' unchecked.
                    ChkJanFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "2" Then
                    ChkFebFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "3" Then
                    ChkMarFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "4" Then
                    ChkAprFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "5" Then
                    ChkMayFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "6" Then
                    ChkJunFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "7" Then
                    ChkJulFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "8" Then
                    ChkAugFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "9" Then
                    ChkSepFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "10" Then
                    ChkOctFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "11" Then
                    ChkNovFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                ElseIf strMonth = "12" Then
                    ChkDecFac.Checked = IIf(rs("LOCK_FLAG").ToString = "*", True, False)
                End If
                TbxUpdateUser.Text = rs("USER_ID").ToString
                TbxUpdateTime.Text = rs("UPDATE_DATE").ToString
            End While
            rs.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves all twelve account-lock checkbox states for the selected year. A checked box stores
    ''' "*" and an unchecked box stores NULL, so the same click both locks and unlocks months.
    ''' </summary>
    Private Sub BtnUNLOCK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUNLOCK.Click
        If CboYear.SelectedIndex > -1 Then
            Try

                sqlconn.Open()

                Dim sqlTrans As SqlTransaction
                Dim sqlCmd As SqlCommand
                ' All twelve upserts share one transaction. If any statement throws, Commit is
                ' never reached and none of the month changes are kept.
                sqlTrans = sqlconn.BeginTransaction
                sqlCmd = sqlconn.CreateCommand
                sqlCmd.Transaction = sqlTrans
                ' Each execution updates the year/month row if it exists and inserts it otherwise.
                ' Only ACCOUNT_LOCK_FLAG, USER_ID and UPDATE_DATE are written, so LOCK_FLAG keeps
                ' its value.
                sqlCmd.CommandText = _
                " IF EXISTS(select [LOCK_YEAR], [LOCK_MONTH] from CS_YEARMONTH_LOCK where [LOCK_YEAR] = @YEAR and [LOCK_MONTH] = @MONTH) " _
                & " BEGIN " & _
                " 	UPDATE CS_YEARMONTH_LOCK " & _
                " 	SET ACCOUNT_LOCK_FLAG = @LOCK_FLAG " & _
                " 	, USER_ID = @P_USER_ID " & _
                " 	, UPDATE_DATE = GETDATE() " & _
                " 	WHERE [LOCK_YEAR] = @YEAR and [LOCK_MONTH] = @MONTH " & _
                " END " & _
                " ELSE " & _
                " BEGIN " & _
                " 	INSERT INTO CS_YEARMONTH_LOCK ([LOCK_YEAR], [LOCK_MONTH], ACCOUNT_LOCK_FLAG, USER_ID, UPDATE_DATE) " & _
                " 	VALUES (@YEAR, @MONTH, @LOCK_FLAG, @P_USER_ID, GETDATE()) " & _
                " END "

                sqlCmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
                sqlCmd.Parameters.AddWithValue("@YEAR", CboYear.EditValue)
                ' These two parameters are created with an enum value as their first value. The
                ' code replaces that value before every ExecuteNonQuery, so each run sends a month
                ' number and a flag.
                sqlCmd.Parameters.AddWithValue("@MONTH", SqlDbType.Int)
                sqlCmd.Parameters.AddWithValue("@LOCK_FLAG", SqlDbType.VarChar)
                ' The same command object is reused for each month; only the two parameter values
                ' change between executions.
                sqlCmd.Parameters("@MONTH").Value = 1
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkJan.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 2
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkFeb.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 3
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkMar.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 4
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkApr.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 5
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkMay.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 6
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkJun.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 7
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkJul.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 8
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkAug.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 9
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkSep.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 10
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkOct.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 11
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkNov.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 12
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkDec.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()

                sqlTrans.Commit()
                MsgBox("บันทึกข้อมูลเรียบร้อย")
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
            ' Reloading runs after success and after failure alike, so the checkboxes always end
            ' up matching what is stored.
            getLockData(CboYear.Text)
        End If

    End Sub

    ''' <summary>
    ''' This is the Fac counterpart of BtnUNLOCK_Click. It writes all twelve Fac checkbox states to
    ''' LOCK_FLAG in one transaction and leaves ACCOUNT_LOCK_FLAG untouched.
    ''' </summary>
    Private Sub BtnUnlockFac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnUnlockFac.Click
        If CboYearFac.SelectedIndex > -1 Then
            Try
                sqlconn.Open()

                Dim sqlTrans As SqlTransaction
                Dim sqlCmd As SqlCommand
                sqlTrans = sqlconn.BeginTransaction
                sqlCmd = sqlconn.CreateCommand
                sqlCmd.Transaction = sqlTrans
                sqlCmd.CommandText = _
                " IF EXISTS(select [LOCK_YEAR], [LOCK_MONTH] from CS_YEARMONTH_LOCK where [LOCK_YEAR] = @YEAR and [LOCK_MONTH] = @MONTH) " _
                & " BEGIN " & _
                " 	UPDATE CS_YEARMONTH_LOCK " & _
                " 	SET LOCK_FLAG = @LOCK_FLAG " & _
                " 	, USER_ID = @P_USER_ID " & _
                " 	, UPDATE_DATE = GETDATE() " & _
                " 	WHERE [LOCK_YEAR] = @YEAR and [LOCK_MONTH] = @MONTH " & _
                " END " & _
                " ELSE " & _
                " BEGIN " & _
                " 	INSERT INTO CS_YEARMONTH_LOCK ([LOCK_YEAR], [LOCK_MONTH], LOCK_FLAG, USER_ID, UPDATE_DATE) " & _
                " 	VALUES (@YEAR, @MONTH, @LOCK_FLAG, @P_USER_ID, GETDATE()) " & _
                " END "

                sqlCmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
                ' The year comes from the Fac year list, which can differ from the year chosen in
                ' the other section.
                sqlCmd.Parameters.AddWithValue("@YEAR", CboYearFac.EditValue)
                sqlCmd.Parameters.AddWithValue("@MONTH", SqlDbType.Int)
                sqlCmd.Parameters.AddWithValue("@LOCK_FLAG", SqlDbType.VarChar)
                sqlCmd.Parameters("@MONTH").Value = 1
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkJanFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 2
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkFebFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 3
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkMarFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 4
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkAprFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 5
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkMayFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 6
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkJunFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 7
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkJulFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 8
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkAugFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 9
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkSepFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 10
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkOctFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 11
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkNovFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Parameters("@MONTH").Value = 12
                sqlCmd.Parameters("@LOCK_FLAG").Value = IIf(ChkDecFac.Checked, "*", DBNull.Value)
                sqlCmd.ExecuteNonQuery()

                sqlTrans.Commit()
                MsgBox("บันทึกข้อมูลเรียบร้อย")
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                sqlconn.Close()
            End Try
            ' Rereads the stored LOCK_FLAG values so the checkboxes show the committed state, or
            ' the unchanged state if the save failed.
            getLockDataFac(CboYearFac.Text)
        End If
    End Sub

    Private Sub CboYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboYear.SelectedIndexChanged
        ' The guard skips loading when no item is selected, for example while the list is empty.
        If CboYear.SelectedIndex > -1 Then
            getLockData(CboYear.Text)
        End If
    End Sub

    Private Sub CboYearFac_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboYearFac.SelectedIndexChanged
        If CboYearFac.SelectedIndex > -1 Then
            getLockDataFac(CboYearFac.Text)
        End If
    End Sub

    ''' <summary>
    ''' Locks one month: it sets ACCOUNT_LOCK_FLAG to '*' for the typed year and the chosen month.
    ''' It inserts the row when none exists yet, so a year not in the list can be added this way.
    ''' </summary>
    Private Sub BtnLock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLock.Click
        ' This flag becomes True only after the write and the success message; the refresh below
        ' depends on it.
        Dim isYearMonthExist As Boolean = False
        Try
            sqlconn.Open()
            Dim sqlCmd As SqlCommand
            sqlCmd = sqlconn.CreateCommand
            sqlCmd.CommandText = _
            " IF EXISTS(select [LOCK_YEAR], [LOCK_MONTH] from CS_YEARMONTH_LOCK where [LOCK_YEAR] = @YEAR and [LOCK_MONTH] = @MONTH) " _
            & " BEGIN " & _
            " 	UPDATE CS_YEARMONTH_LOCK " & _
            " 	SET ACCOUNT_LOCK_FLAG = '*' " & _
            " 	, USER_ID = @P_USER_ID " & _
            " 	, UPDATE_DATE = GETDATE() " & _
            " 	WHERE [LOCK_YEAR] = @YEAR and [LOCK_MONTH] = @MONTH " & _
            " END " & _
            " ELSE " & _
            " BEGIN " & _
            " 	INSERT INTO CS_YEARMONTH_LOCK ([LOCK_YEAR], [LOCK_MONTH], ACCOUNT_LOCK_FLAG, USER_ID, UPDATE_DATE) " & _
            " 	VALUES (@YEAR, @MONTH, '*', @P_USER_ID, GETDATE()) " & _
            " END "

            ' The year is sent as trimmed text from the text box and is not checked against the
            ' year list.
            sqlCmd.Parameters.AddWithValue("@YEAR", TbxYear.Text.Trim)
            ' The month number is the combo index plus one; for example, "OCT" at index 9 is
            ' stored as month 10.
            sqlCmd.Parameters.AddWithValue("@MONTH", CboMonth.SelectedIndex + 1)
            sqlCmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
            sqlCmd.ExecuteNonQuery()
            MsgBox("ล็อคเรียบร้อยแล้ว")
            isYearMonthExist = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        If isYearMonthExist Then
            ' The list is rebuilt so that a newly inserted year appears. genYearList itself
            ' selects index 0 and loads that year, and the two lines after it then switch the
            ' display to the typed year.
            genYearList()
            CboYear.Text = TbxYear.Text.Trim
            ' getLockData is called explicitly because setting Text may not change SelectedIndex,
            ' for example when the year is already selected.
            getLockData(CboYear.Text)
        End If

    End Sub

    ''' <summary>
    ''' This is the Fac counterpart of BtnLock_Click. It sets LOCK_FLAG to '*' for the typed year
    ''' and the chosen Fac month, then refreshes the Fac year list and checkboxes.
    ''' </summary>
    Private Sub BtnLockFac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLockFac.Click
        Dim isYearMonthExist As Boolean = False
        Try
            sqlconn.Open()
            Dim sqlCmd As SqlCommand
            sqlCmd = sqlconn.CreateCommand
            sqlCmd.CommandText = _
            " IF EXISTS(select [LOCK_YEAR], [LOCK_MONTH] from CS_YEARMONTH_LOCK where [LOCK_YEAR] = @YEAR and [LOCK_MONTH] = @MONTH) " _
            & " BEGIN " & _
            " 	UPDATE CS_YEARMONTH_LOCK " & _
            " 	SET LOCK_FLAG = '*' " & _
            " 	, USER_ID = @P_USER_ID " & _
            " 	, UPDATE_DATE = GETDATE() " & _
            " 	WHERE [LOCK_YEAR] = @YEAR and [LOCK_MONTH] = @MONTH " & _
            " END " & _
            " ELSE " & _
            " BEGIN " & _
            " 	INSERT INTO CS_YEARMONTH_LOCK ([LOCK_YEAR], [LOCK_MONTH], LOCK_FLAG, USER_ID, UPDATE_DATE) " & _
            " 	VALUES (@YEAR, @MONTH, '*', @P_USER_ID, GETDATE()) " & _
            " END "

            sqlCmd.Parameters.AddWithValue("@YEAR", TbxYearFac.Text.Trim)
            ' The month number is taken from the CboMonthFac index plus one, matching the
            ' calendar-order labels added in Load.
            sqlCmd.Parameters.AddWithValue("@MONTH", CboMonthFac.SelectedIndex + 1)
            sqlCmd.Parameters.AddWithValue("@P_USER_ID", LoginUser)
            sqlCmd.ExecuteNonQuery()
            MsgBox("ล็อคเรียบร้อยแล้ว")
            isYearMonthExist = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sqlconn.Close()
        End Try

        ' The refresh is skipped when the write failed, so the Fac year list and checkboxes keep
        ' their previous state.
        If isYearMonthExist Then
            genYearList()
            CboYearFac.Text = TbxYearFac.Text.Trim
            getLockDataFac(CboYearFac.Text)
        End If
    End Sub
End Class
