' Message boxes (MsgBox, MessageBox.Show) are modal and would block a test. Capture runs the code
' under test with a Windows Forms timer that keeps ticking inside a box's modal loop: each tick
' records the text of every open message box and closes it, answering Yes or OK (or the given
' answer). Usage: Dim texts = Dialogs.Capture(Sub() form.BtnSave.PerformClick())
Public Module Dialogs

    Public Function Capture(ByVal action As Action, Optional ByVal answer As DialogResult = DialogResult.None) As List(Of String)
        Dim texts As New List(Of String)
        Dim closed As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If box.GetType().Name <> "MessageBoxForm" OrElse Not closed.Add(box) Then Continue For
                        texts.Add(CStr(Field(box, "msgbox_text")))
                        box.DialogResult = If(answer <> DialogResult.None, answer, Accept(CType(Field(box, "msgbox_buttons"), MessageBoxButtons)))
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return texts
    End Function

    Private Function Accept(ByVal buttons As MessageBoxButtons) As DialogResult
        Select Case buttons
            Case MessageBoxButtons.YesNo, MessageBoxButtons.YesNoCancel : Return DialogResult.Yes
            Case MessageBoxButtons.RetryCancel : Return DialogResult.Retry
            Case MessageBoxButtons.AbortRetryIgnore : Return DialogResult.Ignore
            Case Else : Return DialogResult.OK
        End Select
    End Function

    ' Mono's message box form keeps its text and buttons in private fields.
    Private Function Field(ByVal box As Form, ByVal name As String) As Object
        Return box.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
    End Function

End Module
