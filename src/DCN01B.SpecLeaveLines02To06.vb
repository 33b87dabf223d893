#Region " Import "
Imports System.Data.SqlClient
#End Region

Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

#Region " SEARCH MAT CODE "

    ' PUR INVOICE : A02
    Private Sub CboA02_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA02_Spec.Leave
        ' The free-invoice test gets the trimmed invoice number and returns at once, so for such
        ' an invoice the size list, the line's figures and the totals stay as they were.
        If (Me.IsFreeInvoice(Me.TbxA02_INVNO.Text.Trim)) Then
            ' Returning here also skips the three total recalculations, so totals that already
            ' include this line are kept as they are.
            Exit Sub
        End If

        ' Only this branch clears or restores the line's values. For other invoices the final Else
        ' just reloads the size choices.
        If (Me.IsNotGenInvoice(Me.TbxA02_INVNO.Text)) Then
            ' The earlier size is kept by its text, with or without a note number.
            If (Me.TbxDC_NO.Text = "") Then
                ' This is an exact, case-sensitive match on the untrimmed text, so any other
                ' spelling of NONE takes the reload path below.
                If (Me.CboA02_Spec.Text = "NONE") Then
                    ' The prompt ends with the line number (2 to 6) so the user can tell which
                    ' line lacks a spec.
                    MsgBox("กรุณาเลือก Mat Spec 2")
                    ' The size, quantity, weight, prices and the three amounts are cleared
                    ' together. Clearing only the size would leave figures that belong to no size.
                    Me.CboA02_Size.Text = ""
                    ' Emptying the item list as well as the text means the size box offers none of
                    ' the old spec's sizes until a real spec is chosen and this handler runs
                    ' again.
                    Me.CboA02_Size.Properties.Items.Clear()
                    Me.TbxA02_QTY.Text = ""
                    Me.TbxA02_WT.Text = ""
                    Me.TbxA02_PRC.Text = ""
                    Me.TbxA02_PRICE.Text = ""
                    Me.TbxA02_OAMT.Text = ""
                    Me.TbxA02_NAMT.Text = ""
                    Me.TbxA02_CAMT.Text = ""
                    ' The totals are rebuilt after the line is blanked so they drop this line's
                    ' old figures. Every path that changes the line's values ends with these three
                    ' calls.
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    ' When TbxDC_NO is empty, the earlier size survives only if two things hold:
                    ' it had been picked from the list, and the rebuilt list still holds the same
                    ' text. The index serves as the flag for the first of these.
                    Dim index As Integer, code As String
                    ' Read the index before the next two lines run, because clearing the text and
                    ' the items resets the selection.
                    index = Me.CboA02_Size.SelectedIndex
                    ' The text is what gets searched for after the rebuild, since the old position
                    ' means nothing in a list built for another spec.
                    Dim sizeText As String = Me.CboA02_Size.Text
                    Me.CboA02_Size.Text = ""
                    Me.CboA02_Size.Properties.Items.Clear()
                    ' The size box was emptied two lines above, so the size handed to this lookup
                    ' is always empty here, while the invoice and spec are trimmed.
                    code = Me.FindMatCode(Me.TbxA02_INVNO.Text.Trim, Me.CboA02_Spec.Text.Trim, Me.CboA02_Size.Text.Trim)
                    ' The size choices are rebuilt from the invoice number and the newly chosen
                    ' spec into the now-empty list.
                    Me.GenMatSizeForNewData(Me.TbxA02_INVNO.Text.Trim, Me.CboA02_Spec.Text.Trim, Me.CboA02_Size)
                    ' Example: the old size was item 2, 4x8, and the new list is 3x6, 4x8, so
                    ' IndexOf returns 1 and that item is selected. Had the new list no 4x8, or had
                    ' nothing been selected (index -1), index stays -1 and the line is blanked.
                    If index <> -1 Then index = Me.CboA02_Size.Properties.Items.IndexOf(sizeText)
                    If (index <> -1) Then
                        ' Setting the index puts back the same size text. The quantity, weight,
                        ' price and amount boxes are not touched on this path, so the totals are
                        ' recomputed from their earlier contents.
                        Me.CboA02_Size.SelectedIndex = index
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        ' With no earlier selection there is nothing to keep, so the line's
                        ' quantity, weight and amounts are blanked rather than left from the old
                        ' spec.
                        Me.TbxA02_QTY.Text = ""
                        Me.TbxA02_WT.Text = ""
                        Me.TbxA02_PRC.Text = ""
                        Me.TbxA02_PRICE.Text = ""
                        Me.TbxA02_OAMT.Text = ""
                        Me.TbxA02_NAMT.Text = ""
                        Me.TbxA02_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            Else
                ' With TbxDC_NO filled, a NONE spec gets the same message, clearing and
                ' recalculation as in the branch above.
                If (Me.CboA02_Spec.Text = "NONE") Then
                    MsgBox("กรุณาเลือก Mat Spec 2")
                    Me.CboA02_Size.Text = ""
                    Me.CboA02_Size.Properties.Items.Clear()
                    Me.TbxA02_QTY.Text = ""
                    Me.TbxA02_WT.Text = ""
                    Me.TbxA02_PRC.Text = ""
                    Me.TbxA02_PRICE.Text = ""
                    Me.TbxA02_OAMT.Text = ""
                    Me.TbxA02_NAMT.Text = ""
                    Me.TbxA02_CAMT.Text = ""
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim text As String, code As String
                    ' Save the size text before clearing, for the same reason the index is read
                    ' above.
                    text = Me.CboA02_Size.Text
                    ' Clearing the items empties the list that GenMatSizeForNewData then fills for
                    ' the new spec.
                    Me.CboA02_Size.Text = ""
                    Me.CboA02_Size.Properties.Items.Clear()
                    ' Here too the lookup runs after the size text is emptied, so it receives the
                    ' new spec with an empty size.
                    code = Me.FindMatCode(Me.TbxA02_INVNO.Text.Trim, Me.CboA02_Spec.Text.Trim, Me.CboA02_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA02_INVNO.Text.Trim, Me.CboA02_Spec.Text.Trim, Me.CboA02_Size)
                    ' No check against the rebuilt list is made. Any non-empty saved text, even a
                    ' size the new spec does not offer, is written back into the box.
                    If (text <> "") Then
                        ' Restoring by text keeps the same size even if the new list orders its
                        ' choices differently.
                        Me.CboA02_Size.Text = text
                        ' The quantity, weight and amount boxes were not cleared on this path, so
                        ' the totals are rebuilt from the values the line held before the spec
                        ' changed.
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        ' An empty saved size means nothing to restore, so the line is blanked as
                        ' in the NONE case.
                        Me.TbxA02_QTY.Text = ""
                        Me.TbxA02_WT.Text = ""
                        Me.TbxA02_PRC.Text = ""
                        Me.TbxA02_PRICE.Text = ""
                        Me.TbxA02_OAMT.Text = ""
                        Me.TbxA02_NAMT.Text = ""
                        Me.TbxA02_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            End If
        Else
            ' For these invoices only the size choices are reloaded. The current size, the line's
            ' values and the totals are left unchanged.
            Dim code As String
            ' Neither the size text nor the item list is cleared first on this path, so the lookup
            ' gets the size currently shown.
            code = Me.FindMatCode(Me.TbxA02_INVNO.Text.Trim, Me.CboA02_Spec.Text.Trim, Me.CboA02_Size.Text.Trim)
            Me.GenMatSizeForNewData(Me.TbxA02_INVNO.Text.Trim, Me.CboA02_Spec.Text.Trim, Me.CboA02_Size)
        End If
    End Sub
    ' PUR INVOICE : A03
    Private Sub CboA03_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA03_Spec.Leave
        If (Me.IsFreeInvoice(Me.TbxA03_INVNO.Text.Trim)) Then
            Exit Sub
        End If

        ' The generated-invoice test gets the invoice number untrimmed, while the free-invoice
        ' test above gets it trimmed.
        If (Me.IsNotGenInvoice(Me.TbxA03_INVNO.Text)) Then
            If (Me.TbxDC_NO.Text = "") Then
                If (Me.CboA03_Spec.Text = "NONE") Then
                    ' MsgBox waits until the user closes it, so the clearing below happens only
                    ' after the message is dismissed.
                    MsgBox("กรุณาเลือก Mat Spec 3")
                    Me.CboA03_Size.Text = ""
                    Me.CboA03_Size.Properties.Items.Clear()
                    Me.TbxA03_QTY.Text = ""
                    Me.TbxA03_WT.Text = ""
                    Me.TbxA03_PRC.Text = ""
                    Me.TbxA03_PRICE.Text = ""
                    Me.TbxA03_OAMT.Text = ""
                    Me.TbxA03_NAMT.Text = ""
                    Me.TbxA03_CAMT.Text = ""
                    ' Quantity and weight totals are recomputed as well as the amounts, since the
                    ' blanked line held both.
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim index As Integer, code As String
                    ' Read the index before the box is cleared, or it would always be lost.
                    index = Me.CboA03_Size.SelectedIndex
                    Dim sizeText As String = Me.CboA03_Size.Text
                    ' Both the text and the list are emptied before the rebuild, so no size of the
                    ' old spec remains.
                    Me.CboA03_Size.Text = ""
                    Me.CboA03_Size.Properties.Items.Clear()
                    ' The size argument is empty here because the box was cleared just above.
                    code = Me.FindMatCode(Me.TbxA03_INVNO.Text.Trim, Me.CboA03_Spec.Text.Trim, Me.CboA03_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA03_INVNO.Text.Trim, Me.CboA03_Spec.Text.Trim, Me.CboA03_Size)
                    ' A size that was typed rather than picked leaves SelectedIndex at -1. The
                    ' lookup is then skipped and the typed text is dropped, even if the new list
                    ' holds it.
                    If index <> -1 Then index = Me.CboA03_Size.Properties.Items.IndexOf(sizeText)
                    If (index <> -1) Then
                        Me.CboA03_Size.SelectedIndex = index
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        ' Reached when no size had been picked or when the old size is missing
                        ' from the new spec's list.
                        Me.TbxA03_QTY.Text = ""
                        Me.TbxA03_WT.Text = ""
                        Me.TbxA03_PRC.Text = ""
                        Me.TbxA03_PRICE.Text = ""
                        Me.TbxA03_OAMT.Text = ""
                        Me.TbxA03_NAMT.Text = ""
                        Me.TbxA03_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            Else
                ' NONE with TbxDC_NO filled gets the same clearing and totals as in the branch
                ' above.
                If (Me.CboA03_Spec.Text = "NONE") Then
                    MsgBox("กรุณาเลือก Mat Spec 3")
                    Me.CboA03_Size.Text = ""
                    Me.CboA03_Size.Properties.Items.Clear()
                    Me.TbxA03_QTY.Text = ""
                    Me.TbxA03_WT.Text = ""
                    Me.TbxA03_PRC.Text = ""
                    Me.TbxA03_PRICE.Text = ""
                    Me.TbxA03_OAMT.Text = ""
                    Me.TbxA03_NAMT.Text = ""
                    Me.TbxA03_CAMT.Text = ""
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim text As String, code As String
                    ' Save the text before the box is cleared. It is restored by value after the
                    ' reload.
                    text = Me.CboA03_Size.Text
                    ' Emptying the box first means the later write of the saved text is the only
                    ' thing that restores the size.
                    Me.CboA03_Size.Text = ""
                    Me.CboA03_Size.Properties.Items.Clear()
                    code = Me.FindMatCode(Me.TbxA03_INVNO.Text.Trim, Me.CboA03_Spec.Text.Trim, Me.CboA03_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA03_INVNO.Text.Trim, Me.CboA03_Spec.Text.Trim, Me.CboA03_Size)
                    ' Example: a saved size 4x8 is written back as 4x8 whether or not the rebuilt
                    ' list holds it. An empty saved size goes to the Else branch and blanks the
                    ' line.
                    If (text <> "") Then
                        Me.CboA03_Size.Text = text
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        Me.TbxA03_QTY.Text = ""
                        Me.TbxA03_WT.Text = ""
                        Me.TbxA03_PRC.Text = ""
                        Me.TbxA03_PRICE.Text = ""
                        Me.TbxA03_OAMT.Text = ""
                        Me.TbxA03_NAMT.Text = ""
                        Me.TbxA03_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            End If
        Else
            ' Size choices are reloaded without touching the current size, the line's values or
            ' the totals.
            Dim code As String
            ' No NONE check is made on this path, so the size list is rebuilt for whatever spec
            ' text is in the box.
            code = Me.FindMatCode(Me.TbxA03_INVNO.Text.Trim, Me.CboA03_Spec.Text.Trim, Me.CboA03_Size.Text.Trim)
            Me.GenMatSizeForNewData(Me.TbxA03_INVNO.Text.Trim, Me.CboA03_Spec.Text.Trim, Me.CboA03_Size)
        End If
    End Sub
    ' PUR INVOICE : A04
    Private Sub CboA04_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA04_Spec.Leave
        If (Me.IsFreeInvoice(Me.TbxA04_INVNO.Text.Trim)) Then
            Exit Sub
        End If

        If (Me.IsNotGenInvoice(Me.TbxA04_INVNO.Text)) Then
            If (Me.TbxDC_NO.Text = "") Then
                ' Any text other than exactly "NONE" is treated as a real spec and reloads the
                ' sizes.
                If (Me.CboA04_Spec.Text = "NONE") Then
                    MsgBox("กรุณาเลือก Mat Spec 4")
                    ' The size text is cleared before the item list, leaving the box empty with no
                    ' choices to fall back on.
                    Me.CboA04_Size.Text = ""
                    Me.CboA04_Size.Properties.Items.Clear()
                    Me.TbxA04_QTY.Text = ""
                    Me.TbxA04_WT.Text = ""
                    Me.TbxA04_PRC.Text = ""
                    Me.TbxA04_PRICE.Text = ""
                    Me.TbxA04_OAMT.Text = ""
                    Me.TbxA04_NAMT.Text = ""
                    Me.TbxA04_CAMT.Text = ""
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim index As Integer, code As String
                    ' Read the index before the box is cleared below, which would reset it.
                    index = Me.CboA04_Size.SelectedIndex
                    Dim sizeText As String = Me.CboA04_Size.Text
                    Me.CboA04_Size.Text = ""
                    Me.CboA04_Size.Properties.Items.Clear()
                    ' Its size argument is empty, since the box was cleared before this call.
                    code = Me.FindMatCode(Me.TbxA04_INVNO.Text.Trim, Me.CboA04_Spec.Text.Trim, Me.CboA04_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA04_INVNO.Text.Trim, Me.CboA04_Spec.Text.Trim, Me.CboA04_Size)
                    ' Two conditions must both hold to keep the size: a size had been picked
                    ' before, and the same text is an item of the rebuilt list.
                    If index <> -1 Then index = Me.CboA04_Size.Properties.Items.IndexOf(sizeText)
                    If (index <> -1) Then
                        ' Choosing the item by position restores the size as a list item, not as
                        ' free text.
                        Me.CboA04_Size.SelectedIndex = index
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        Me.TbxA04_QTY.Text = ""
                        Me.TbxA04_WT.Text = ""
                        Me.TbxA04_PRC.Text = ""
                        Me.TbxA04_PRICE.Text = ""
                        Me.TbxA04_OAMT.Text = ""
                        Me.TbxA04_NAMT.Text = ""
                        Me.TbxA04_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            Else
                ' When TbxDC_NO holds a value, NONE is treated exactly as in the branch above.
                If (Me.CboA04_Spec.Text = "NONE") Then
                    MsgBox("กรุณาเลือก Mat Spec 4")
                    Me.CboA04_Size.Text = ""
                    Me.CboA04_Size.Properties.Items.Clear()
                    Me.TbxA04_QTY.Text = ""
                    Me.TbxA04_WT.Text = ""
                    Me.TbxA04_PRC.Text = ""
                    Me.TbxA04_PRICE.Text = ""
                    Me.TbxA04_OAMT.Text = ""
                    Me.TbxA04_NAMT.Text = ""
                    Me.TbxA04_CAMT.Text = ""
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim text As String, code As String
                    ' Save the size text before clearing. The value, not its position, is put back
                    ' after the reload.
                    text = Me.CboA04_Size.Text
                    ' The list is emptied here so that only the sizes the rebuild adds for the new
                    ' spec remain.
                    Me.CboA04_Size.Text = ""
                    Me.CboA04_Size.Properties.Items.Clear()
                    code = Me.FindMatCode(Me.TbxA04_INVNO.Text.Trim, Me.CboA04_Spec.Text.Trim, Me.CboA04_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA04_INVNO.Text.Trim, Me.CboA04_Spec.Text.Trim, Me.CboA04_Size)
                    ' Only emptiness is tested before the text is written back; whether the new
                    ' spec offers that size is not checked.
                    If (text <> "") Then
                        Me.CboA04_Size.Text = text
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        Me.TbxA04_QTY.Text = ""
                        Me.TbxA04_WT.Text = ""
                        Me.TbxA04_PRC.Text = ""
                        Me.TbxA04_PRICE.Text = ""
                        Me.TbxA04_OAMT.Text = ""
                        Me.TbxA04_NAMT.Text = ""
                        Me.TbxA04_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            End If
        Else
            Dim code As String
            ' The lookup gets the size currently shown, since nothing on this path clears the box
            ' before it.
            code = Me.FindMatCode(Me.TbxA04_INVNO.Text.Trim, Me.CboA04_Spec.Text.Trim, Me.CboA04_Size.Text.Trim)
            Me.GenMatSizeForNewData(Me.TbxA04_INVNO.Text.Trim, Me.CboA04_Spec.Text.Trim, Me.CboA04_Size)
        End If
    End Sub
    ' PUR INVOICE : A05
    Private Sub CboA05_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA05_Spec.Leave
        If (Me.IsFreeInvoice(Me.TbxA05_INVNO.Text.Trim)) Then
            Exit Sub
        End If

        If (Me.IsNotGenInvoice(Me.TbxA05_INVNO.Text)) Then
            ' An empty TbxDC_NO selects the position-lookup path. Any text there, even spaces,
            ' selects the text-restore path, because the test is not trimmed.
            If (Me.TbxDC_NO.Text = "") Then
                ' The match is exact and untrimmed, so surrounding spaces make the spec count as
                ' chosen.
                If (Me.CboA05_Spec.Text = "NONE") Then
                    MsgBox("กรุณาเลือก Mat Spec 5")
                    Me.CboA05_Size.Text = ""
                    Me.CboA05_Size.Properties.Items.Clear()
                    Me.TbxA05_QTY.Text = ""
                    Me.TbxA05_WT.Text = ""
                    Me.TbxA05_PRC.Text = ""
                    Me.TbxA05_PRICE.Text = ""
                    Me.TbxA05_OAMT.Text = ""
                    Me.TbxA05_NAMT.Text = ""
                    Me.TbxA05_CAMT.Text = ""
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim index As Integer, code As String
                    ' Read the index before the box is cleared, which resets the selection.
                    index = Me.CboA05_Size.SelectedIndex
                    Dim sizeText As String = Me.CboA05_Size.Text
                    Me.CboA05_Size.Text = ""
                    Me.CboA05_Size.Properties.Items.Clear()
                    ' As in the other lines, the size box is empty by the time this lookup runs.
                    code = Me.FindMatCode(Me.TbxA05_INVNO.Text.Trim, Me.CboA05_Spec.Text.Trim, Me.CboA05_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA05_INVNO.Text.Trim, Me.CboA05_Spec.Text.Trim, Me.CboA05_Size)
                    ' Example: with nothing picked before, SelectedIndex is -1, IndexOf is never
                    ' called, and the Else branch blanks all seven figure boxes.
                    If index <> -1 Then index = Me.CboA05_Size.Properties.Items.IndexOf(sizeText)
                    If (index <> -1) Then
                        Me.CboA05_Size.SelectedIndex = index
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        ' Blanking here keeps the previous spec's size figures out of the totals
                        ' computed just below.
                        Me.TbxA05_QTY.Text = ""
                        Me.TbxA05_WT.Text = ""
                        Me.TbxA05_PRC.Text = ""
                        Me.TbxA05_PRICE.Text = ""
                        Me.TbxA05_OAMT.Text = ""
                        Me.TbxA05_NAMT.Text = ""
                        Me.TbxA05_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            Else
                If (Me.CboA05_Spec.Text = "NONE") Then
                    MsgBox("กรุณาเลือก Mat Spec 5")
                    Me.CboA05_Size.Text = ""
                    Me.CboA05_Size.Properties.Items.Clear()
                    Me.TbxA05_QTY.Text = ""
                    Me.TbxA05_WT.Text = ""
                    Me.TbxA05_PRC.Text = ""
                    Me.TbxA05_PRICE.Text = ""
                    Me.TbxA05_OAMT.Text = ""
                    Me.TbxA05_NAMT.Text = ""
                    Me.TbxA05_CAMT.Text = ""
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim text As String, code As String
                    ' Save the text before clearing so the same size can be put back by value.
                    text = Me.CboA05_Size.Text
                    ' After this line the size box is empty until the saved text is written back
                    ' or the line is blanked.
                    Me.CboA05_Size.Text = ""
                    Me.CboA05_Size.Properties.Items.Clear()
                    code = Me.FindMatCode(Me.TbxA05_INVNO.Text.Trim, Me.CboA05_Spec.Text.Trim, Me.CboA05_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA05_INVNO.Text.Trim, Me.CboA05_Spec.Text.Trim, Me.CboA05_Size)
                    If (text <> "") Then
                        ' The earlier text is restored as typed text, so a size absent from the
                        ' new list still shows here.
                        Me.CboA05_Size.Text = text
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        Me.TbxA05_QTY.Text = ""
                        Me.TbxA05_WT.Text = ""
                        Me.TbxA05_PRC.Text = ""
                        Me.TbxA05_PRICE.Text = ""
                        Me.TbxA05_OAMT.Text = ""
                        Me.TbxA05_NAMT.Text = ""
                        Me.TbxA05_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            End If
        Else
            Dim code As String
            code = Me.FindMatCode(Me.TbxA05_INVNO.Text.Trim, Me.CboA05_Spec.Text.Trim, Me.CboA05_Size.Text.Trim)
            Me.GenMatSizeForNewData(Me.TbxA05_INVNO.Text.Trim, Me.CboA05_Spec.Text.Trim, Me.CboA05_Size)
        End If
    End Sub
    ' PUR INVOICE : A06
    Private Sub CboA06_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA06_Spec.Leave
        If (Me.IsFreeInvoice(Me.TbxA06_INVNO.Text.Trim)) Then
            Exit Sub
        End If

        ' Only the generated-invoice test gets the untrimmed number; every lookup below trims it.
        If (Me.IsNotGenInvoice(Me.TbxA06_INVNO.Text)) Then
            If (Me.TbxDC_NO.Text = "") Then
                If (Me.CboA06_Spec.Text = "NONE") Then
                    MsgBox("กรุณาเลือก Mat Spec 6")
                    Me.CboA06_Size.Text = ""
                    Me.CboA06_Size.Properties.Items.Clear()
                    Me.TbxA06_QTY.Text = ""
                    Me.TbxA06_WT.Text = ""
                    Me.TbxA06_PRC.Text = ""
                    Me.TbxA06_PRICE.Text = ""
                    Me.TbxA06_OAMT.Text = ""
                    Me.TbxA06_NAMT.Text = ""
                    Me.TbxA06_CAMT.Text = ""
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim index As Integer, code As String
                    ' Read the index before the box is cleared, which resets it.
                    index = Me.CboA06_Size.SelectedIndex
                    Dim sizeText As String = Me.CboA06_Size.Text
                    ' The size text and the list are reset together so the rebuild starts from an
                    ' empty box.
                    Me.CboA06_Size.Text = ""
                    Me.CboA06_Size.Properties.Items.Clear()
                    code = Me.FindMatCode(Me.TbxA06_INVNO.Text.Trim, Me.CboA06_Spec.Text.Trim, Me.CboA06_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA06_INVNO.Text.Trim, Me.CboA06_Spec.Text.Trim, Me.CboA06_Size)
                    ' If the old size text had been picked and appears again for the new spec, its
                    ' new position is used. Otherwise index ends as -1.
                    If index <> -1 Then index = Me.CboA06_Size.Properties.Items.IndexOf(sizeText)
                    If (index <> -1) Then
                        Me.CboA06_Size.SelectedIndex = index
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        ' Clearing the seven boxes before the totals keeps the old spec's
                        ' quantity, weight and money out of the form totals.
                        Me.TbxA06_QTY.Text = ""
                        Me.TbxA06_WT.Text = ""
                        Me.TbxA06_PRC.Text = ""
                        Me.TbxA06_PRICE.Text = ""
                        Me.TbxA06_OAMT.Text = ""
                        Me.TbxA06_NAMT.Text = ""
                        Me.TbxA06_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            Else
                ' Same NONE handling as in the branch with TbxDC_NO empty.
                If (Me.CboA06_Spec.Text = "NONE") Then
                    MsgBox("กรุณาเลือก Mat Spec 6")
                    Me.CboA06_Size.Text = ""
                    Me.CboA06_Size.Properties.Items.Clear()
                    Me.TbxA06_QTY.Text = ""
                    Me.TbxA06_WT.Text = ""
                    Me.TbxA06_PRC.Text = ""
                    Me.TbxA06_PRICE.Text = ""
                    Me.TbxA06_OAMT.Text = ""
                    Me.TbxA06_NAMT.Text = ""
                    Me.TbxA06_CAMT.Text = ""
                    Me.CalAllTotalAmt()
                    Me.CalTotalQty()
                    Me.CalTotalWt()
                Else
                    Dim text As String, code As String
                    ' Save the text before clearing so the earlier size is restored by value.
                    text = Me.CboA06_Size.Text
                    Me.CboA06_Size.Text = ""
                    Me.CboA06_Size.Properties.Items.Clear()
                    code = Me.FindMatCode(Me.TbxA06_INVNO.Text.Trim, Me.CboA06_Spec.Text.Trim, Me.CboA06_Size.Text.Trim)
                    Me.GenMatSizeForNewData(Me.TbxA06_INVNO.Text.Trim, Me.CboA06_Spec.Text.Trim, Me.CboA06_Size)
                    ' Example: a saved size 4x8 with TbxDC_NO filled comes back as 4x8 and the
                    ' totals are rebuilt. A saved empty size blanks the line.
                    If (text <> "") Then
                        Me.CboA06_Size.Text = text
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    Else
                        Me.TbxA06_QTY.Text = ""
                        Me.TbxA06_WT.Text = ""
                        Me.TbxA06_PRC.Text = ""
                        Me.TbxA06_PRICE.Text = ""
                        Me.TbxA06_OAMT.Text = ""
                        Me.TbxA06_NAMT.Text = ""
                        Me.TbxA06_CAMT.Text = ""
                        Me.CalAllTotalAmt()
                        Me.CalTotalQty()
                        Me.CalTotalWt()
                    End If
                End If
            End If
        Else
            Dim code As String
            ' Nothing is cleared before this lookup, so it receives the size still shown in the
            ' box.
            code = Me.FindMatCode(Me.TbxA06_INVNO.Text.Trim, Me.CboA06_Spec.Text.Trim, Me.CboA06_Size.Text.Trim)
            Me.GenMatSizeForNewData(Me.TbxA06_INVNO.Text.Trim, Me.CboA06_Spec.Text.Trim, Me.CboA06_Size)
        End If
    End Sub

#End Region

End Class
