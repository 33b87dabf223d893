Imports System.Reflection
Imports System.Data.SqlClient
Imports TALRAZO

' TEMPORARY (replaced by tests/Support once it lands).
Friend Class Boxes
    Implements IDisposable
    Private WithEvents T As New Windows.Forms.Timer With {.Interval = 50}
    Public ReadOnly Texts As New List(Of String)
    Public Answer As DialogResult = DialogResult.Yes
    Public Sub New()
        T.Start()
    End Sub
    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles T.Tick
        For Each f As Form In New ArrayList(Application.OpenForms)
            If f.Modal AndAlso f.GetType().Name = "MessageBoxForm" Then
                Texts.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = Answer
            ElseIf f.Modal AndAlso f.GetType().Name = "DialogForm" Then
                For Each c As Control In f.Controls
                    If TypeOf c Is Button AndAlso c.Text = "Save" Then CType(c, Button).PerformClick()
                Next
            End If
        Next
    End Sub
    Public ReadOnly Property Last As String
        Get
            Return If(Texts.Count = 0, Nothing, Texts(Texts.Count - 1))
        End Get
    End Property
    Public Sub Dispose() Implements IDisposable.Dispose
        T.Stop() : T.Dispose()
    End Sub
End Class

Friend Module Db
    Public Sub Setup()
        Configuration.ConfigLoader(Environment.GetEnvironmentVariable("J_INI"))
        Configuration.LoginUser = "00001"
    End Sub
    Public Function Exec(ByVal sql As String, ParamArray args() As Object) As Integer
        Using c As New SqlConnection(Configuration.GetSqlConnString())
            c.Open()
            Dim cmd = c.CreateCommand()
            cmd.CommandText = sql
            For i As Integer = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function
    Public Function Scalar(ByVal sql As String, ParamArray args() As Object) As Object
        Using c As New SqlConnection(Configuration.GetSqlConnString())
            c.Open()
            Dim cmd = c.CreateCommand()
            cmd.CommandText = sql
            For i As Integer = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(args(i), DBNull.Value))
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
