Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data.OleDb

Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    Private Sub CboA07_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA07_Spec.Leave
        ' Free invoices are left as they are, with no size reload and no clearing.
        If IsFreeInvoice(TbxA07_INVNO.Text.Trim) Then Exit Sub

        If IsNotGenInvoice(TbxA07_INVNO.Text) Then 'Not generate invoice
            ' TbxDC_NO is a single box for the whole form, so the choice between restoring by
            ' position and restoring by text is made once per document.
            If TbxDC_NO.Text = "" Then
                ' "NONE" means no spec was picked, so the size and every figure on the line are
                ' emptied; keeping them would leave amounts for a material that is no longer
                ' chosen.
                If CboA07_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 7")
                    CboA07_Size.Text = ""
                    ' Emptying the list too keeps the size box from offering sizes of the spec
                    ' that was just dropped.
                    CboA07_Size.Properties.Items.Clear()
                    TbxA07_QTY.Text = ""
                    TbxA07_WT.Text = ""
                    TbxA07_PRC.Text = ""
                    TbxA07_PRICE.Text = ""
                    TbxA07_OAMT.Text = ""
                    TbxA07_NAMT.Text = ""
                    TbxA07_CAMT.Text = ""
                    ' Runs after the fields are cleared so the totals drop this line's quantity,
                    ' weight and amounts.
                    CalAllTotalAmt()
                    CalTotalQty()
                    CalTotalWt()
                Else
                    ' Read before the list is cleared, because clearing the items loses the
                    ' selection.
                    Dim c As Integer = CboA07_Size.SelectedIndex
                    ' cText is what IndexOf looks for after the rebuild. c is only compared with
                    ' -1 before it is replaced by the new position.
                    Dim cText As String = CboA07_Size.Text
                    ' The old sizes belonged to the previous spec, so the text and the list are
                    ' emptied before the new list is built.
                    CboA07_Size.Text = ""
                    CboA07_Size.Properties.Items.Clear()
                    ' The size box was cleared just above, so the size passed to this lookup is
                    ' empty.
                    Dim tmp_CodeA07_AMT As String = FindMatCode(TbxA07_INVNO.Text.Trim, CboA07_Spec.Text.Trim, CboA07_Size.Text.Trim)
                    GenMatSizeForNewData(TbxA07_INVNO.Text.Trim, CboA07_Spec.Text.Trim, CboA07_Size)
                    ' The chosen size is looked up by its text in the rebuilt list. -1 means no
                    ' size was chosen or the new spec has no such size, so the line's figures
                    ' are cleared instead.
                    If c <> -1 Then c = CboA07_Size.Properties.Items.IndexOf(cText)
                    ' Example: before, item 0 was 4x8, and the new spec's list is 4x8, 5x10, so
                    ' IndexOf gives 0 and 4x8 is selected again. A spec with no 4x8 gives -1, and
                    ' the Else branch clears the line.
                    If c <> -1 Then
                        ' Only the selection changes here. The quantity, weight and amount boxes
                        ' keep their values, and the totals are recomputed from them.
                        CboA07_Size.SelectedIndex = c
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        TbxA07_QTY.Text = ""
                        TbxA07_WT.Text = ""
                        TbxA07_PRC.Text = ""
                        TbxA07_PRICE.Text = ""
                        TbxA07_OAMT.Text = ""
                        TbxA07_NAMT.Text = ""
                        TbxA07_CAMT.Text = ""
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    End If
                End If
            Else
                ' Same clearing as for a new document when the spec is "NONE".
                If CboA07_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 7")
                    CboA07_Size.Text = ""
                    CboA07_Size.Properties.Items.Clear()
                    TbxA07_QTY.Text = ""
                    TbxA07_WT.Text = ""
                    TbxA07_PRC.Text = ""
                    TbxA07_PRICE.Text = ""
                    TbxA07_OAMT.Text = ""
                    TbxA07_NAMT.Text = ""
                    TbxA07_CAMT.Text = ""
                    CalAllTotalAmt()
                    CalTotalQty()
                    CalTotalWt()
                Else
                    ' With a DC number the size is kept as text too, so a saved size is put back
                    ' even if the rebuilt list orders its items differently.
                    Dim c As String = CboA07_Size.Text
                    ' The text and list are cleared so the rebuild starts from an empty box; the
                    ' saved value c is what gets written back.
                    CboA07_Size.Text = ""
                    CboA07_Size.Properties.Items.Clear()
                    Dim tmp_CodeA07_AMT As String = FindMatCode(TbxA07_INVNO.Text.Trim, CboA07_Spec.Text.Trim, CboA07_Size.Text.Trim)
                    GenMatSizeForNewData(TbxA07_INVNO.Text.Trim, CboA07_Spec.Text.Trim, CboA07_Size)
                    ' An empty saved size means none was chosen, so the figures are cleared rather
                    ' than left from the old spec.
                    If c <> "" Then
                        ' There is no check that the rebuilt list contains c, so a size the new
                        ' spec lacks is still shown as text.
                        CboA07_Size.Text = c
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        TbxA07_QTY.Text = ""
                        TbxA07_WT.Text = ""
                        TbxA07_PRC.Text = ""
                        TbxA07_PRICE.Text = ""
                        TbxA07_OAMT.Text = ""
                        TbxA07_NAMT.Text = ""
                        TbxA07_CAMT.Text = ""
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    End If
                End If
            End If
        Else
            'generate invoice
            Dim tmp_CodeA07_AMT As String = FindMatCode(TbxA07_INVNO.Text.Trim, CboA07_Spec.Text.Trim, CboA07_Size.Text.Trim)
            ' For a generated invoice this handler only rebuilds the size list; the size text and
            ' the figures are not cleared here.
            GenMatSizeForNewData(TbxA07_INVNO.Text.Trim, CboA07_Spec.Text.Trim, CboA07_Size)
        End If
    End Sub

    Private Sub CboA08_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA08_Spec.Leave
        If IsFreeInvoice(TbxA08_INVNO.Text.Trim) Then Exit Sub

        If IsNotGenInvoice(TbxA08_INVNO.Text) Then 'Not generate invoice
            If TbxDC_NO.Text = "" Then
                If CboA08_Spec.Text = "NONE" Then
                    ' The prompt is shown first, and the clearing runs once the user closes it.
                    MsgBox("กรุณาเลือก Mat Spec 8")
                    CboA08_Size.Text = ""
                    CboA08_Size.Properties.Items.Clear()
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
                Else
                    Dim c As Integer = CboA08_Size.SelectedIndex
                    ' The text is kept alongside the index because only the text can be matched in
                    ' the new list.
                    Dim cText As String = CboA08_Size.Text
                    CboA08_Size.Text = ""
                    CboA08_Size.Properties.Items.Clear()
                    ' With the size already blanked, this lookup receives the new spec and an
                    ' empty size.
                    Dim tmp_CodeA08_AMT As String = FindMatCode(TbxA08_INVNO.Text.Trim, CboA08_Spec.Text.Trim, CboA08_Size.Text.Trim)

                    GenMatSizeForNewData(TbxA08_INVNO.Text.Trim, CboA08_Spec.Text.Trim, CboA08_Size)

                    ' A typed size that was never picked leaves c at -1, so it is dropped here
                    ' even when the rebuilt list holds the same text.
                    If c <> -1 Then c = CboA08_Size.Properties.Items.IndexOf(cText)
                    If c <> -1 Then
                        CboA08_Size.SelectedIndex = c

                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        ' Reached when no size was picked or the new spec lacks the old size. All
                        ' seven figure boxes are reset before the totals.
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
                    End If
                End If
            Else
                If CboA08_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 8")
                    CboA08_Size.Text = ""
                    CboA08_Size.Properties.Items.Clear()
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
                Else
                    ' Saved as text, not as a position, because the rebuilt list may not hold the
                    ' size at the same place.
                    Dim c As String = CboA08_Size.Text
                    CboA08_Size.Text = ""
                    CboA08_Size.Properties.Items.Clear()
                    ' As on the other path, the size box is already empty when this lookup runs.
                    Dim tmp_CodeA08_AMT As String = FindMatCode(TbxA08_INVNO.Text.Trim, CboA08_Spec.Text.Trim, CboA08_Size.Text.Trim)

                    GenMatSizeForNewData(TbxA08_INVNO.Text.Trim, CboA08_Spec.Text.Trim, CboA08_Size)

                    ' Example: c is 5x10, so 5x10 goes back into the box and the totals use the
                    ' line's unchanged figures. An empty c blanks the line.
                    If c <> "" Then
                        ' No membership check is made, so the saved text appears even if the
                        ' rebuilt list lacks it.
                        CboA08_Size.Text = c

                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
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
                    End If

                End If
            End If
        Else
            'generate invoice
            Dim tmp_CodeA08_AMT As String = FindMatCode(TbxA08_INVNO.Text.Trim, CboA08_Spec.Text.Trim, CboA08_Size.Text.Trim)
            ' On a generated invoice neither the text nor the list is cleared before this rebuild,
            ' and no NONE check is made.
            GenMatSizeForNewData(TbxA08_INVNO.Text.Trim, CboA08_Spec.Text.Trim, CboA08_Size)
        End If
    End Sub

    Private Sub CboA09_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA09_Spec.Leave
        If IsFreeInvoice(TbxA09_INVNO.Text.Trim) Then Exit Sub

        ' The generated test gets the untrimmed invoice number, while the free-invoice test above
        ' and every lookup below trim it.
        If IsNotGenInvoice(TbxA09_INVNO.Text) Then 'Not generate invoice
            If TbxDC_NO.Text = "" Then
                If CboA09_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 9")
                    CboA09_Size.Text = ""
                    ' The list is emptied as well as the text so that no size of the dropped spec
                    ' can be picked.
                    CboA09_Size.Properties.Items.Clear()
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
                Else
                    Dim c As Integer = CboA09_Size.SelectedIndex
                    Dim cText As String = CboA09_Size.Text
                    CboA09_Size.Text = ""
                    CboA09_Size.Properties.Items.Clear()
                    ' This lookup receives an empty size, since the box was blanked two lines
                    ' above.
                    Dim tmp_CodeA09_AMT As String = FindMatCode(TbxA09_INVNO.Text.Trim, CboA09_Spec.Text.Trim, CboA09_Size.Text.Trim)
                    GenMatSizeForNewData(TbxA09_INVNO.Text.Trim, CboA09_Spec.Text.Trim, CboA09_Size)
                    ' Both conditions must hold to keep the size: it had been picked, and its text
                    ' is an item of the new list.
                    If c <> -1 Then c = CboA09_Size.Properties.Items.IndexOf(cText)
                    If c <> -1 Then
                        CboA09_Size.SelectedIndex = c
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        ' The figure boxes are cleared before the totals so the form totals no
                        ' longer include this line.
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
                    End If
                End If
            Else
                If CboA09_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 9")
                    CboA09_Size.Text = ""
                    CboA09_Size.Properties.Items.Clear()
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
                Else
                    ' With TbxDC_NO filled, the size is kept as its text and written back after
                    ' the rebuild if it is not empty.
                    Dim c As String = CboA09_Size.Text
                    CboA09_Size.Text = ""
                    CboA09_Size.Properties.Items.Clear()
                    Dim tmp_CodeA09_AMT As String = FindMatCode(TbxA09_INVNO.Text.Trim, CboA09_Spec.Text.Trim, CboA09_Size.Text.Trim)
                    GenMatSizeForNewData(TbxA09_INVNO.Text.Trim, CboA09_Spec.Text.Trim, CboA09_Size)
                    If c <> "" Then
                        CboA09_Size.Text = c
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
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
                    End If
                End If
            End If
        Else
            'generate invoice
            Dim tmp_CodeA09_AMT As String = FindMatCode(TbxA09_INVNO.Text.Trim, CboA09_Spec.Text.Trim, CboA09_Size.Text.Trim)
            GenMatSizeForNewData(TbxA09_INVNO.Text.Trim, CboA09_Spec.Text.Trim, CboA09_Size)
        End If
    End Sub

    Private Sub CboA10_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA10_Spec.Leave
        If IsFreeInvoice(TbxA10_INVNO.Text.Trim) Then Exit Sub

        If IsNotGenInvoice(TbxA10_INVNO.Text) Then 'Not generate invoice
            If TbxDC_NO.Text = "" Then
                If CboA10_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 10")
                    CboA10_Size.Text = ""
                    CboA10_Size.Properties.Items.Clear()
                    TbxA10_QTY.Text = ""
                    TbxA10_WT.Text = ""
                    TbxA10_PRC.Text = ""
                    TbxA10_PRICE.Text = ""
                    TbxA10_OAMT.Text = ""
                    TbxA10_NAMT.Text = ""
                    TbxA10_CAMT.Text = ""
                    CalAllTotalAmt()
                    CalTotalQty()
                    CalTotalWt()
                Else
                    Dim c As Integer = CboA10_Size.SelectedIndex
                    Dim cText As String = CboA10_Size.Text
                    CboA10_Size.Text = ""
                    CboA10_Size.Properties.Items.Clear()

                    Dim tmp_CodeA10_AMT As String = FindMatCode(TbxA10_INVNO.Text.Trim, CboA10_Spec.Text.Trim, CboA10_Size.Text.Trim)

                    ' The rebuilt list for the new spec is what IndexOf searches on the next line.
                    GenMatSizeForNewData(TbxA10_INVNO.Text.Trim, CboA10_Spec.Text.Trim, CboA10_Size)

                    ' Example: with nothing picked, c is -1 from the start, IndexOf is skipped,
                    ' and the Else branch blanks the line.
                    If c <> -1 Then c = CboA10_Size.Properties.Items.IndexOf(cText)
                    If c <> -1 Then
                        CboA10_Size.SelectedIndex = c
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        TbxA10_QTY.Text = ""
                        TbxA10_WT.Text = ""
                        TbxA10_PRC.Text = ""
                        TbxA10_PRICE.Text = ""
                        TbxA10_OAMT.Text = ""
                        TbxA10_NAMT.Text = ""
                        TbxA10_CAMT.Text = ""
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    End If
                End If
            Else
                If CboA10_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 10")
                    CboA10_Size.Text = ""
                    CboA10_Size.Properties.Items.Clear()
                    TbxA10_QTY.Text = ""
                    TbxA10_WT.Text = ""
                    TbxA10_PRC.Text = ""
                    TbxA10_PRICE.Text = ""
                    TbxA10_OAMT.Text = ""
                    TbxA10_NAMT.Text = ""
                    TbxA10_CAMT.Text = ""
                    CalAllTotalAmt()
                    CalTotalQty()
                    CalTotalWt()

                Else
                    ' The size is saved as text, so the restore does not depend on where it sits
                    ' in the new list.
                    Dim c As String = CboA10_Size.Text
                    CboA10_Size.Text = ""
                    CboA10_Size.Properties.Items.Clear()

                    Dim tmp_CodeA10_AMT As String = FindMatCode(TbxA10_INVNO.Text.Trim, CboA10_Spec.Text.Trim, CboA10_Size.Text.Trim)

                    GenMatSizeForNewData(TbxA10_INVNO.Text.Trim, CboA10_Spec.Text.Trim, CboA10_Size)
                    ' Only emptiness of the saved text is tested before it is written back.
                    If c <> "" Then
                        CboA10_Size.Text = c
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        TbxA10_QTY.Text = ""
                        TbxA10_WT.Text = ""
                        TbxA10_PRC.Text = ""
                        TbxA10_PRICE.Text = ""
                        TbxA10_OAMT.Text = ""
                        TbxA10_NAMT.Text = ""
                        TbxA10_CAMT.Text = ""
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    End If
                End If
            End If
        Else
            'generate invoice
            Dim tmp_CodeA10_AMT As String = FindMatCode(TbxA10_INVNO.Text.Trim, CboA10_Spec.Text.Trim, CboA10_Size.Text.Trim)
            ' No clearing precedes this rebuild, so the lookup above received the size still
            ' shown.
            GenMatSizeForNewData(TbxA10_INVNO.Text.Trim, CboA10_Spec.Text.Trim, CboA10_Size)
        End If
    End Sub

    Private Sub CboA01_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA01_Size.Leave
        ' The invoice number is trimmed for the generated test here, and unlike the spec handlers
        ' there is no free-invoice test first.
        If IsNotGenInvoice(TbxA01_INVNO.Text.Trim) Then 'Not generate invoice
            ' Without an invoice number or a real spec there is nothing to look up, so the line is
            ' left unchanged.
            If TbxA01_INVNO.Text = "" Or CboA01_Spec.Text = "" Or CboA01_Spec.Text = "" Or CboA01_Spec.Text = "NONE" Then
                Exit Sub
            End If

            ' An empty size cannot match any material code, so no lookup is made.
            If CboA01_Size.Text = "" Then
                Exit Sub
            End If

            ' Reload only when there is no price yet or the size changed since the last leave.
            ' Tabbing through an unchanged size keeps any figures already on the line, including
            ' edited ones.
            If TbxA01_PRICE.Text.Trim = "" Or (a01_size_text <> CboA01_Size.Text) Then
                Dim tmp_CodeA01_AMT As String = FindMatCode(TbxA01_INVNO.Text.Trim, CboA01_Spec.Text.Trim, CboA01_Size.Text.Trim)

                ' A failed lookup is shown to the user and swallowed so focus can still move on.
                Try
                    ' The size text is passed untrimmed here, while the code lookup above used the
                    ' trimmed size.
                    InvNoBoxCheck(TbxA01_INVNO, TbxA01_DONO, tmp_CodeA01_AMT, CboA01_Size.Text, TbxA01_QTY, TbxA01_WT, TbxA01_PRC, TbxA01_PRICE, TbxA01_OAMT, TbxA01_NAMT, TbxA01_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try

            End If
        Else
            'generate invoice
            If TbxA01_INVNO.Text = "" Then Exit Sub

            ' "NONE" here means no size was picked. The figures are cleared and the totals
            ' recalculated so they exclude this line.
            If CboA01_Size.Text = "NONE" Then
                ' The prompt is shown in English and Thai, and the clearing runs after the user
                ' closes it.
                MsgBox("Please select Mat Size 1" & vbCr & "กรุณาเลือก Mat Size 1")
                TbxA01_QTY.Text = ""
                TbxA01_WT.Text = ""
                TbxA01_PRC.Text = ""
                TbxA01_PRICE.Text = ""
                TbxA01_OAMT.Text = ""
                TbxA01_NAMT.Text = ""
                TbxA01_CAMT.Text = ""
                ' Unlike the NONE spec case, the size list is not cleared here, only the seven
                ' figure boxes.
                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()

            Else
                ' Same reload rule as for an invoice that is not generated: only when the price is
                ' empty or the size changed.
                If TbxA01_PRICE.Text.Trim = "" Or (a01_size_text <> CboA01_Size.Text) Then
                    Try
                        ' This path passes the size box itself rather than its text, with no
                        ' material code and no weight box.
                        GetDetailForGenInvoice(TbxA01_INVNO, TbxA01_DONO, CboA01_Size, TbxA01_QTY, TbxA01_PRC, TbxA01_PRICE, TbxA01_OAMT, TbxA01_NAMT, TbxA01_CAMT)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If

            End If
        End If

        ' Remembered for the change test above. It is stored even after a failed lookup, so
        ' leaving again with the same size retries only if the price is still empty. The early
        ' exits skip this line and keep the previous value.
        a01_size_text = CboA01_Size.Text
    End Sub

    Private Sub CboA02_Size_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA02_Size.Leave
        If IsNotGenInvoice(TbxA02_INVNO.Text.Trim) Then 'Not generate invoice
            ' Unlike the generated path, this path also needs a spec other than empty or NONE
            ' before anything is passed on.
            If TbxA02_INVNO.Text = "" Or CboA02_Spec.Text = "" Or CboA02_Spec.Text = "" Or CboA02_Spec.Text = "NONE" Then
                Exit Sub
            End If

            If CboA02_Size.Text = "" Then
                Exit Sub
            End If

            ' Example: a price of 120.00 with a02_size_text equal to the current size means no
            ' call. Changing the size, or clearing the price, makes the next leave call again.
            If TbxA02_PRICE.Text.Trim = "" Or (a02_size_text <> CboA02_Size.Text) Then
                Dim tmp_CodeA02_AMT As String = FindMatCode(TbxA02_INVNO.Text.Trim, CboA02_Spec.Text.Trim, CboA02_Size.Text.Trim)
                Try
                    InvNoBoxCheck(TbxA02_INVNO, TbxA02_DONO, tmp_CodeA02_AMT, CboA02_Size.Text, TbxA02_QTY, TbxA02_WT, TbxA02_PRC, TbxA02_PRICE, TbxA02_OAMT, TbxA02_NAMT, TbxA02_CAMT)
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If

        Else
            'generate invoice
            If TbxA02_INVNO.Text = "" Then Exit Sub

            ' NONE on a generated invoice blanks the figures and recomputes the totals but leaves
            ' the size list as it is.
            If CboA02_Size.Text = "NONE" Then
                MsgBox("Please select Mat Size 02" & vbCr & "กรุณาเลือก Mat Size 02")
                TbxA02_QTY.Text = ""
                TbxA02_WT.Text = ""
                TbxA02_PRC.Text = ""
                TbxA02_PRICE.Text = ""
                TbxA02_OAMT.Text = ""
                TbxA02_NAMT.Text = ""
                TbxA02_CAMT.Text = ""
                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            Else
                If TbxA02_PRICE.Text.Trim = "" Or (a02_size_text <> CboA02_Size.Text) Then
                    Try
                        GetDetailForGenInvoice(TbxA02_INVNO, TbxA02_DONO, CboA02_Size, TbxA02_QTY, TbxA02_PRC, TbxA02_PRICE, TbxA02_OAMT, TbxA02_NAMT, TbxA02_CAMT)
                    Catch ex As Exception
                        MsgBox(ex.Message)
                    End Try
                End If

            End If
        End If

        ' Remembered for the change test; see the Mat Size 1 handler.
        a02_size_text = CboA02_Size.Text

    End Sub

End Class
