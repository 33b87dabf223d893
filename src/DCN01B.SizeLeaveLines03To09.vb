' Handles focus leaving the size combo boxes of rows A03 to A09 on the invoice form, filling or
' clearing that row's quantity, weight, price and amount boxes. Each handler first passes the
' row's trimmed invoice number to IsNotGenInvoice and takes one of two paths. When it returns
' True, a material code is built with FindMatCode from invoice, spec and size and handed to
' InvNoBoxCheck. When it returns False, the size box goes straight to GetDetailForGenInvoice, or a
' "NONE" size clears the row and reruns the form totals. Each row keeps the last size it left with
' in its own aNN_size_text field, and that field decides whether a later leave repeats the lookup.
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs each time focus leaves the row 03 size box. A lookup happens only when the price box is
    ''' blank or the size differs from a03_size_text, so tabbing through a priced row whose size is
    ''' unchanged leaves its values alone.
    ''' </summary>
    Private Sub CboA03_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA03_Size.Leave
        If IsNotGenInvoice(TbxA03_INVNO.Text.Trim) Then
            ' On this path, a blank invoice number or a spec that is blank or "NONE" ends the
            ' handler before any lookup.
            If TbxA03_INVNO.Text = "" Or CboA03_Spec.Text = "" Or CboA03_Spec.Text = "" Or CboA03_Spec.Text = "NONE" Then
                Exit Sub
            ElseIf CboA03_Size.Text = "" Then
                ' Every Exit Sub skips the assignment at the end, so a03_size_text keeps the size
                ' from the last pass that ran to completion.
                Exit Sub
            ElseIf TbxA03_PRICE.Text.Trim = "" Or a03_size_text <> CboA03_Size.Text Then
                Dim cr As String
                ' Spec and size are trimmed for the code lookup, but InvNoBoxCheck below receives
                ' the untrimmed size text.
                cr = FindMatCode(TbxA03_INVNO.Text.Trim, CboA03_Spec.Text.Trim, CboA03_Size.Text.Trim)
                Try
                    InvNoBoxCheck(TbxA03_INVNO, TbxA03_DONO, cr, CboA03_Size.Text, TbxA03_QTY, TbxA03_WT, TbxA03_PRC, TbxA03_PRICE, TbxA03_OAMT, TbxA03_NAMT, TbxA03_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            ' This path never examines the spec box, and it does not screen out an empty size. An
            ' empty size therefore reaches GetDetailForGenInvoice whenever the price is blank or
            ' the size has changed.
            If TbxA03_INVNO.Text = "" Then
                Exit Sub
            ElseIf CboA03_Size.Text = "NONE" Then
                ' "NONE" is treated as no selection. The user is told, and all seven value boxes
                ' of the row are emptied, so no stale amounts remain.
                MsgBox("Please select Mat Size 03" & Chr(13) & "กรุณาเลือก Mat Size 03")
                TbxA03_QTY.Text = ""
                TbxA03_WT.Text = ""
                TbxA03_PRC.Text = ""
                TbxA03_PRICE.Text = ""
                TbxA03_OAMT.Text = ""
                TbxA03_NAMT.Text = ""
                TbxA03_CAMT.Text = ""

                ' The three total routines are rerun after the clearing, so the form totals no
                ' longer include this row's old values.
                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            ElseIf TbxA03_PRICE.Text.Trim = "" Or a03_size_text <> CboA03_Size.Text Then
                Try
                    ' Unlike InvNoBoxCheck, this call gets the size combo box itself and no weight
                    ' box, so on this path the weight box changes here only through the "NONE"
                    ' branch.
                    GetDetailForGenInvoice(TbxA03_INVNO, TbxA03_DONO, CboA03_Size, TbxA03_QTY, TbxA03_PRC, TbxA03_PRICE, TbxA03_OAMT, TbxA03_NAMT, TbxA03_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If

        ' Recorded even after a failed lookup, so leaving again with the same size and a filled
        ' price box does not retry.
        a03_size_text = CboA03_Size.Text
    End Sub

    ''' <summary>
    ''' Same flow as the row 03 handler, applied to the A04 controls and a04_size_text. It touches
    ''' only row 04 boxes, plus the form totals in the "NONE" branch.
    ''' </summary>
    Private Sub CboA04_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA04_Size.Leave
        If IsNotGenInvoice(TbxA04_INVNO.Text.Trim) Then
            If TbxA04_INVNO.Text = "" Or CboA04_Spec.Text = "" Or CboA04_Spec.Text = "" Or CboA04_Spec.Text = "NONE" Then
                Exit Sub
            ElseIf CboA04_Size.Text = "" Then
                Exit Sub
            ElseIf TbxA04_PRICE.Text.Trim = "" Or a04_size_text <> CboA04_Size.Text Then
                Dim cr As String
                cr = FindMatCode(TbxA04_INVNO.Text.Trim, CboA04_Spec.Text.Trim, CboA04_Size.Text.Trim)
                Try
                    InvNoBoxCheck(TbxA04_INVNO, TbxA04_DONO, cr, CboA04_Size.Text, TbxA04_QTY, TbxA04_WT, TbxA04_PRC, TbxA04_PRICE, TbxA04_OAMT, TbxA04_NAMT, TbxA04_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            If TbxA04_INVNO.Text = "" Then
                Exit Sub
            ElseIf CboA04_Size.Text = "NONE" Then
                ' The prompt names the row in English and Thai, separated by Chr(13).
                MsgBox("Please select Mat Size 04" & Chr(13) & "กรุณาเลือก Mat Size 04")
                TbxA04_QTY.Text = ""
                TbxA04_WT.Text = ""
                TbxA04_PRC.Text = ""
                TbxA04_PRICE.Text = ""
                TbxA04_OAMT.Text = ""
                TbxA04_NAMT.Text = ""
                TbxA04_CAMT.Text = ""

                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            ElseIf TbxA04_PRICE.Text.Trim = "" Or a04_size_text <> CboA04_Size.Text Then
                Try
                    GetDetailForGenInvoice(TbxA04_INVNO, TbxA04_DONO, CboA04_Size, TbxA04_QTY, TbxA04_PRC, TbxA04_PRICE, TbxA04_OAMT, TbxA04_NAMT, TbxA04_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
        ' The raw combo text is stored untrimmed, so "B " and "B" count as different sizes in the
        ' next comparison and would trigger a refetch.
        a04_size_text = CboA04_Size.Text
    End Sub

    ''' <summary>
    ''' Row 05 counterpart of the row 03 handler. Its state lives in a05_size_text, and it writes
    ''' only to A05 boxes apart from the shared totals.
    ''' </summary>
    Private Sub CboA05_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA05_Size.Leave
        If IsNotGenInvoice(TbxA05_INVNO.Text.Trim) Then
            If TbxA05_INVNO.Text = "" Or CboA05_Spec.Text = "" Or CboA05_Spec.Text = "" Or CboA05_Spec.Text = "NONE" Then
                Exit Sub
            ElseIf CboA05_Size.Text = "" Then
                Exit Sub
            ElseIf TbxA05_PRICE.Text.Trim = "" Or a05_size_text <> CboA05_Size.Text Then
                Dim cr As String
                ' The returned code is passed on as is; this handler does not test it before
                ' InvNoBoxCheck.
                cr = FindMatCode(TbxA05_INVNO.Text.Trim, CboA05_Spec.Text.Trim, CboA05_Size.Text.Trim)
                Try
                    InvNoBoxCheck(TbxA05_INVNO, TbxA05_DONO, cr, CboA05_Size.Text, TbxA05_QTY, TbxA05_WT, TbxA05_PRC, TbxA05_PRICE, TbxA05_OAMT, TbxA05_NAMT, TbxA05_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            If TbxA05_INVNO.Text = "" Then
                Exit Sub
            ElseIf CboA05_Size.Text = "NONE" Then
                MsgBox("Please select Mat Size 05" & Chr(13) & "กรุณาเลือก Mat Size 05")
                TbxA05_QTY.Text = ""
                TbxA05_WT.Text = ""
                TbxA05_PRC.Text = ""
                TbxA05_PRICE.Text = ""
                TbxA05_OAMT.Text = ""
                TbxA05_NAMT.Text = ""
                TbxA05_CAMT.Text = ""

                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            ElseIf TbxA05_PRICE.Text.Trim = "" Or a05_size_text <> CboA05_Size.Text Then
                Try
                    GetDetailForGenInvoice(TbxA05_INVNO, TbxA05_DONO, CboA05_Size, TbxA05_QTY, TbxA05_PRC, TbxA05_PRICE, TbxA05_OAMT, TbxA05_NAMT, TbxA05_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
        a05_size_text = CboA05_Size.Text
    End Sub

    ''' <summary>
    ''' Row 06 counterpart of the row 03 handler, keyed on a06_size_text.
    ''' </summary>
    Private Sub CboA06_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA06_Size.Leave
        If IsNotGenInvoice(TbxA06_INVNO.Text.Trim) Then
            If TbxA06_INVNO.Text = "" Or CboA06_Spec.Text = "" Or CboA06_Spec.Text = "" Or CboA06_Spec.Text = "NONE" Then
                Exit Sub
            ElseIf CboA06_Size.Text = "" Then
                Exit Sub
            ElseIf TbxA06_PRICE.Text.Trim = "" Or a06_size_text <> CboA06_Size.Text Then
                Dim cr As String
                cr = FindMatCode(TbxA06_INVNO.Text.Trim, CboA06_Spec.Text.Trim, CboA06_Size.Text.Trim)
                Try
                    ' InvNoBoxCheck receives the invoice and DO number boxes and the seven value
                    ' boxes of row 06 as controls rather than their text.
                    InvNoBoxCheck(TbxA06_INVNO, TbxA06_DONO, cr, CboA06_Size.Text, TbxA06_QTY, TbxA06_WT, TbxA06_PRC, TbxA06_PRICE, TbxA06_OAMT, TbxA06_NAMT, TbxA06_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            If TbxA06_INVNO.Text = "" Then
                Exit Sub
            ElseIf CboA06_Size.Text = "NONE" Then
                MsgBox("Please select Mat Size 06" & Chr(13) & "กรุณาเลือก Mat Size 06")
                TbxA06_QTY.Text = ""
                TbxA06_WT.Text = ""
                TbxA06_PRC.Text = ""
                TbxA06_PRICE.Text = ""
                TbxA06_OAMT.Text = ""
                TbxA06_NAMT.Text = ""
                TbxA06_CAMT.Text = ""

                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            ElseIf TbxA06_PRICE.Text.Trim = "" Or a06_size_text <> CboA06_Size.Text Then
                Try
                    GetDetailForGenInvoice(TbxA06_INVNO, TbxA06_DONO, CboA06_Size, TbxA06_QTY, TbxA06_PRC, TbxA06_PRICE, TbxA06_OAMT, TbxA06_NAMT, TbxA06_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
        a06_size_text = CboA06_Size.Text
    End Sub

    ''' <summary>
    ''' Row 07 counterpart of the row 03 handler, keyed on a07_size_text.
    ''' </summary>
    Private Sub CboA07_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA07_Size.Leave
        If IsNotGenInvoice(TbxA07_INVNO.Text.Trim) Then
            If TbxA07_INVNO.Text = "" Or CboA07_Spec.Text = "" Or CboA07_Spec.Text = "" Or CboA07_Spec.Text = "NONE" Then
                Exit Sub
            ElseIf CboA07_Size.Text = "" Then
                Exit Sub
            ElseIf TbxA07_PRICE.Text.Trim = "" Or a07_size_text <> CboA07_Size.Text Then
                Dim cr As String
                cr = FindMatCode(TbxA07_INVNO.Text.Trim, CboA07_Spec.Text.Trim, CboA07_Size.Text.Trim)
                Try
                    InvNoBoxCheck(TbxA07_INVNO, TbxA07_DONO, cr, CboA07_Size.Text, TbxA07_QTY, TbxA07_WT, TbxA07_PRC, TbxA07_PRICE, TbxA07_OAMT, TbxA07_NAMT, TbxA07_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            If TbxA07_INVNO.Text = "" Then
                Exit Sub
            ElseIf CboA07_Size.Text = "NONE" Then
                MsgBox("Please select Mat Size 07" & Chr(13) & "กรุณาเลือก Mat Size 07")
                TbxA07_QTY.Text = ""
                TbxA07_WT.Text = ""
                TbxA07_PRC.Text = ""
                TbxA07_PRICE.Text = ""
                TbxA07_OAMT.Text = ""
                TbxA07_NAMT.Text = ""
                TbxA07_CAMT.Text = ""

                ' Totals are recomputed only in this "NONE" branch. After the lookup calls on
                ' either path, this handler does not call them itself.
                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            ElseIf TbxA07_PRICE.Text.Trim = "" Or a07_size_text <> CboA07_Size.Text Then
                Try
                    GetDetailForGenInvoice(TbxA07_INVNO, TbxA07_DONO, CboA07_Size, TbxA07_QTY, TbxA07_PRC, TbxA07_PRICE, TbxA07_OAMT, TbxA07_NAMT, TbxA07_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
        a07_size_text = CboA07_Size.Text
    End Sub

    ''' <summary>
    ''' Row 08 counterpart of the row 03 handler, keyed on a08_size_text.
    ''' </summary>
    Private Sub CboA08_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA08_Size.Leave
        If IsNotGenInvoice(TbxA08_INVNO.Text.Trim) Then
            If TbxA08_INVNO.Text = "" Or CboA08_Spec.Text = "" Or CboA08_Spec.Text = "" Or CboA08_Spec.Text = "NONE" Then
                Exit Sub
            ElseIf CboA08_Size.Text = "" Then
                Exit Sub
            ElseIf TbxA08_PRICE.Text.Trim = "" Or a08_size_text <> CboA08_Size.Text Then
                Dim cr As String
                cr = FindMatCode(TbxA08_INVNO.Text.Trim, CboA08_Spec.Text.Trim, CboA08_Size.Text.Trim)
                Try
                    ' An exception here is reported and swallowed like the others, and the row may
                    ' be left partly filled by whatever the call wrote before failing.
                    InvNoBoxCheck(TbxA08_INVNO, TbxA08_DONO, cr, CboA08_Size.Text, TbxA08_QTY, TbxA08_WT, TbxA08_PRC, TbxA08_PRICE, TbxA08_OAMT, TbxA08_NAMT, TbxA08_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            If TbxA08_INVNO.Text = "" Then
                Exit Sub
            ElseIf CboA08_Size.Text = "NONE" Then
                MsgBox("Please select Mat Size 08" & Chr(13) & "กรุณาเลือก Mat Size 08")
                TbxA08_QTY.Text = ""
                TbxA08_WT.Text = ""
                TbxA08_PRC.Text = ""
                TbxA08_PRICE.Text = ""
                TbxA08_OAMT.Text = ""
                TbxA08_NAMT.Text = ""
                TbxA08_CAMT.Text = ""

                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            ElseIf TbxA08_PRICE.Text.Trim = "" Or a08_size_text <> CboA08_Size.Text Then
                Try
                    GetDetailForGenInvoice(TbxA08_INVNO, TbxA08_DONO, CboA08_Size, TbxA08_QTY, TbxA08_PRC, TbxA08_PRICE, TbxA08_OAMT, TbxA08_NAMT, TbxA08_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
        a08_size_text = CboA08_Size.Text
    End Sub

    ''' <summary>
    ''' Row 09 counterpart of the row 03 handler, keyed on a09_size_text.
    ''' </summary>
    Private Sub CboA09_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA09_Size.Leave
        If IsNotGenInvoice(TbxA09_INVNO.Text.Trim) Then
            If TbxA09_INVNO.Text = "" Or CboA09_Spec.Text = "" Or CboA09_Spec.Text = "" Or CboA09_Spec.Text = "NONE" Then
                Exit Sub
            ElseIf CboA09_Size.Text = "" Then
                Exit Sub
            ElseIf TbxA09_PRICE.Text.Trim = "" Or a09_size_text <> CboA09_Size.Text Then
                Dim cr As String
                cr = FindMatCode(TbxA09_INVNO.Text.Trim, CboA09_Spec.Text.Trim, CboA09_Size.Text.Trim)
                Try
                    InvNoBoxCheck(TbxA09_INVNO, TbxA09_DONO, cr, CboA09_Size.Text, TbxA09_QTY, TbxA09_WT, TbxA09_PRC, TbxA09_PRICE, TbxA09_OAMT, TbxA09_NAMT, TbxA09_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            If TbxA09_INVNO.Text = "" Then
                Exit Sub
            ElseIf CboA09_Size.Text = "NONE" Then
                MsgBox("Please select Mat Size 09" & Chr(13) & "กรุณาเลือก Mat Size 09")
                TbxA09_QTY.Text = ""
                TbxA09_WT.Text = ""
                TbxA09_PRC.Text = ""
                TbxA09_PRICE.Text = ""
                TbxA09_OAMT.Text = ""
                TbxA09_NAMT.Text = ""
                TbxA09_CAMT.Text = ""

                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            ElseIf TbxA09_PRICE.Text.Trim = "" Or a09_size_text <> CboA09_Size.Text Then
                Try
                    GetDetailForGenInvoice(TbxA09_INVNO, TbxA09_DONO, CboA09_Size, TbxA09_QTY, TbxA09_PRC, TbxA09_PRICE, TbxA09_OAMT, TbxA09_NAMT, TbxA09_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
        End If
        ' As in the other rows, this assignment is reached only when no Exit Sub fired, including
        ' after the "NONE" branch and after a caught exception.
        a09_size_text = CboA09_Size.Text
    End Sub

End Class
