' Keeps two invoice lines, A05 and A06, in step with the invoice number typed on each line when
' focus leaves that line's invoice box. Each handler picks one of four paths: an empty box, a free
' invoice, an invoice for which IsNotGenInvoice is true, or any other invoice (the "new data"
' path). The second two paths check the invoice against the customer code, copy the number from
' GetVatNO into the line's DO box, and fill the line's combo lists through GenMatSpecForNewData,
' plus GenDescForGenInvoice on the new-data path. Every path that clears or reloads a line then
' runs CalAllTotalAmt, CalTotalQty and CalTotalWt, so the form totals match the line's new
' contents. Label3 belongs to both lines, so whichever line's box was left last decides whether it
' shows.
Imports System.Data.SqlClient
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

#Region "Leave Event"
    ''' <summary>
    ''' Handles leaving the A05 invoice box. The same text can lead to different results depending
    ''' on IsModified and on whether the Spec or Size combo is already filled, so leaving the box
    ''' again does not always reload the line.
    ''' </summary>
    Private Sub TbxA05_INVNO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA05_INVNO.Leave
        ' An empty box puts the line back to its blank layout: combos shown, the free-invoice
        ' description hidden, and every value field cleared.
        If TbxA05_INVNO.Text = "" Then
            Label3.Visible = False
            TbxA05_Desc.Visible = False
            CboA05_Spec.Visible = True
            CboA05_Size.Visible = True

            TbxA05_DONO.Text = ""
            CboA05_Spec.Text = ""
            CboA05_Spec.Properties.Items.Clear()
            CboA05_Size.Text = ""
            CboA05_Size.Properties.Items.Clear()
            TbxA05_QTY.Text = ""
            TbxA05_WT.Text = ""
            TbxA05_PRC.Text = ""
            TbxA05_PRICE.Text = ""
            TbxA05_OAMT.Text = ""
            TbxA05_NAMT.Text = ""
            TbxA05_CAMT.Text = ""
            CboA05_Spec.Enabled = True
            TbxA05_WT.Enabled = True
            ' The totals are worked out from the line fields, so they run only after those fields
            ' are blank. Otherwise the old quantity, weight and amounts of this line would stay in
            ' the form totals.
            Call CalAllTotalAmt()
            Call CalTotalQty()
            Call CalTotalWt()
            ' Leaves here because the later checks all take a non-empty invoice number.
            Exit Sub
        End If

        ' Free invoices skip the customer check and the delivery-number lookup. They are reset
        ' only when the invoice text was edited, so leaving the box again without a change keeps
        ' the typed description and quantities. Totals are recalculated after the reset.
        If IsFreeInvoice(TbxA05_INVNO.Text.Trim) = True Then
            If TbxA05_INVNO.IsModified = True Then
                ' Free invoices use a typed description in place of the Spec and Size combos.
                ' Label3 is the same label the A06 handler switches, so showing it here also
                ' affects how the form looks for A06.
                Label3.Visible = True
                TbxA05_Desc.Visible = True
                CboA05_Spec.Visible = False
                CboA05_Size.Visible = False

                ' No lookup is done for free invoices, so the DO box just copies the invoice
                ' number.
                TbxA05_DONO.Text = TbxA05_INVNO.Text
                CboA05_Spec.Text = ""
                CboA05_Spec.Properties.Items.Clear()
                CboA05_Size.Text = ""
                CboA05_Size.Properties.Items.Clear()
                ' The unit starts as "PCS" and the OAMT amount as "0.00", while quantity, price
                ' and the other amounts are left for the user to type.
                TbxA05_PRC.Text = "PCS"
                TbxA05_OAMT.Text = "0.00"
                TbxA05_Desc.Text = ""
                TbxA05_QTY.Text = ""
                TbxA05_WT.Text = ""
                TbxA05_PRICE.Text = ""
                TbxA05_NAMT.Text = ""
                TbxA05_CAMT.Text = ""
                CboA05_Spec.Enabled = True
                TbxA05_WT.Enabled = True
                Call CalAllTotalAmt()
                Call CalTotalQty()
                Call CalTotalWt()
            End If
        Else
            ' This branch rebuilds the Spec list only. The Size combo is emptied, and Spec and WT
            ' stay editable afterwards.
            If IsNotGenInvoice(TbxA05_INVNO.Text.Trim) = True Then
                ' Reloads when no spec has been picked yet, even if the invoice text is unchanged.
                ' For example, leaving with the same number while Spec is filled skips to the
                ' layout reset at the end, and the chosen values are kept. VB's Or evaluates both
                ' operands here.
                If (CboA05_Spec.Text = "" Or TbxA05_INVNO.IsModified = True) Then
                    If TbxA05_INVNO.Text <> "" Then
                        ' Looks up the invoice together with the current customer code, so a
                        ' number that exists under another customer takes the failure path below.
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA05_INVNO.Text) = True Then
                            ' GetVatNO's result is shown as text in the DO box. The check below
                            ' reads that text to decide whether the Spec list can be built.
                            TbxA05_DONO.Text = GetVatNO(TbxA05_INVNO.Text).ToString

                            ' The old selections and values are cleared before the lists are
                            ' rebuilt, so nothing from the previous invoice is left on the line.
                            CboA05_Spec.Text = ""
                            CboA05_Spec.Properties.Items.Clear()
                            CboA05_Size.Text = ""
                            CboA05_Size.Properties.Items.Clear()
                            TbxA05_QTY.Text = ""
                            TbxA05_WT.Text = ""
                            TbxA05_PRC.Text = ""
                            TbxA05_PRICE.Text = ""
                            TbxA05_OAMT.Text = ""
                            TbxA05_NAMT.Text = ""
                            TbxA05_CAMT.Text = ""

                            ' If GetVatNO gave an empty text, no Spec list is built and both
                            ' combos stay empty.
                            If (TbxA05_DONO.Text <> "") And IsNotGenInvoice(TbxA05_INVNO.Text) = True Then
                                Call GenMatSpecForNewData(TbxA05_INVNO.Text, CboA05_Spec)
                            Else
                                CboA05_Spec.Text = ""
                                CboA05_Spec.Properties.Items.Clear()
                                CboA05_Size.Text = ""
                                CboA05_Size.Properties.Items.Clear()
                            End If
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                        Else
                            ' Shows a message with the customer code, then clears the whole line,
                            ' the invoice number included.
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA05_INVNO.Text = ""
                            TbxA05_DONO.Text = ""
                            CboA05_Spec.Text = ""
                            CboA05_Spec.Properties.Items.Clear()
                            CboA05_Size.Text = ""
                            CboA05_Size.Properties.Items.Clear()
                            TbxA05_QTY.Text = ""
                            TbxA05_WT.Text = ""
                            TbxA05_PRC.Text = ""
                            TbxA05_PRICE.Text = ""
                            TbxA05_OAMT.Text = ""
                            TbxA05_NAMT.Text = ""
                            TbxA05_CAMT.Text = ""
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            ' Focus goes back to the now-empty invoice box. When it is left again,
                            ' the empty-text branch at the top of the handler runs.
                            TbxA05_INVNO.Focus()
                        End If
                    Else
                        TbxA05_DONO.Text = ""
                        CboA05_Spec.Text = ""
                        CboA05_Spec.Properties.Items.Clear()
                        CboA05_Size.Text = ""
                        CboA05_Size.Properties.Items.Clear()
                        TbxA05_QTY.Text = ""
                        TbxA05_WT.Text = ""
                        TbxA05_PRC.Text = ""
                        TbxA05_PRICE.Text = ""
                        TbxA05_OAMT.Text = ""
                        TbxA05_NAMT.Text = ""
                        TbxA05_CAMT.Text = ""
                        CboA05_Spec.Enabled = True
                        TbxA05_WT.Enabled = True
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                    ' These two are enabled on every path through the reload, so a line that was
                    ' locked by the new-data branch before becomes editable again once its invoice
                    ' changes to this kind.
                    CboA05_Spec.Enabled = True
                    TbxA05_WT.Enabled = True
                End If
            Else 'For new Data
                ' The new-data path checks the Size combo rather than Spec, because this is the
                ' path that fills Size. An unchanged invoice with a size already chosen is not
                ' reloaded.
                If (CboA05_Size.Text = "" Or TbxA05_INVNO.IsModified = True) Then
                    If TbxA05_INVNO.Text <> "" Then
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA05_INVNO.Text) = True Then
                            TbxA05_DONO.Text = GetVatNO(TbxA05_INVNO.Text).ToString

                            CboA05_Spec.Text = ""
                            CboA05_Spec.Properties.Items.Clear()
                            CboA05_Size.Text = ""
                            CboA05_Size.Properties.Items.Clear()
                            TbxA05_QTY.Text = ""
                            TbxA05_WT.Text = ""
                            TbxA05_PRC.Text = ""
                            TbxA05_PRICE.Text = ""
                            TbxA05_OAMT.Text = ""
                            TbxA05_NAMT.Text = ""
                            TbxA05_CAMT.Text = ""

                            ' Size is filled from the invoice first, then Spec. Both come from the
                            ' same invoice number, but GenDescForGenInvoice is passed the trimmed
                            ' text and GenMatSpecForNewData the text as typed.
                            Call GenDescForGenInvoice(TbxA05_INVNO.Text.Trim, CboA05_Size)
                            Call GenMatSpecForNewData(TbxA05_INVNO.Text, CboA05_Spec)

                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            ' Spec and WT are locked once the lists come from the invoice, so on
                            ' this path the user picks only the size and types the other values.
                            CboA05_Spec.Enabled = False
                            TbxA05_WT.Enabled = False
                        Else
                            ' The failure path here also enables Spec and WT again, which undoes a
                            ' lock left by an earlier successful lookup on this line.
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA05_INVNO.Text = ""
                            TbxA05_DONO.Text = ""
                            CboA05_Spec.Text = ""
                            CboA05_Spec.Properties.Items.Clear()
                            CboA05_Size.Text = ""
                            CboA05_Size.Properties.Items.Clear()
                            TbxA05_QTY.Text = ""
                            TbxA05_WT.Text = ""
                            TbxA05_PRC.Text = ""
                            TbxA05_PRICE.Text = ""
                            TbxA05_OAMT.Text = ""
                            TbxA05_NAMT.Text = ""
                            TbxA05_CAMT.Text = ""
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            CboA05_Spec.Enabled = True
                            TbxA05_WT.Enabled = True
                            TbxA05_INVNO.Focus()
                        End If
                    Else
                        TbxA05_DONO.Text = ""
                        CboA05_Spec.Text = ""
                        CboA05_Spec.Properties.Items.Clear()
                        CboA05_Size.Text = ""
                        CboA05_Size.Properties.Items.Clear()
                        TbxA05_QTY.Text = ""
                        TbxA05_WT.Text = ""
                        TbxA05_PRC.Text = ""
                        TbxA05_PRICE.Text = ""
                        TbxA05_OAMT.Text = ""
                        TbxA05_NAMT.Text = ""
                        TbxA05_CAMT.Text = ""
                        CboA05_Spec.Enabled = True
                        TbxA05_WT.Enabled = True
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                End If
            End If
            ' Runs after every non-free path, including the case where the reload was skipped. It
            ' hides the description and shows the combos again, so switching a line from a free
            ' invoice to a normal one brings back the combo layout.
            Label3.Visible = False
            TbxA05_Desc.Visible = False
            CboA05_Spec.Visible = True
            CboA05_Size.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Handles leaving the A06 invoice box. The logic matches A05 step by step but works on the A06
    ''' controls, and it shares Label3 and the three total routines with A05.
    ''' </summary>
    Private Sub TbxA06_INVNO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA06_INVNO.Leave
        ' An empty box resets A06 to its blank layout and also hides Label3, even if A05 still
        ' shows a free-invoice description.
        If TbxA06_INVNO.Text = "" Then
            Label3.Visible = False
            TbxA06_Desc.Visible = False
            CboA06_Spec.Visible = True
            CboA06_Size.Visible = True

            TbxA06_DONO.Text = ""
            CboA06_Spec.Text = ""
            CboA06_Spec.Properties.Items.Clear()
            CboA06_Size.Text = ""
            CboA06_Size.Properties.Items.Clear()
            TbxA06_QTY.Text = ""
            TbxA06_WT.Text = ""
            TbxA06_PRC.Text = ""
            TbxA06_PRICE.Text = ""
            TbxA06_OAMT.Text = ""
            TbxA06_NAMT.Text = ""
            TbxA06_CAMT.Text = ""
            CboA06_Spec.Enabled = True
            TbxA06_WT.Enabled = True
            Call CalAllTotalAmt()
            Call CalTotalQty()
            Call CalTotalWt()
            Exit Sub
        End If

        ' Same free-invoice rule as the A05 side: reset only when the invoice text was edited,
        ' with no customer check, and totals are recalculated after the reset.
        If IsFreeInvoice(TbxA06_INVNO.Text.Trim) = True Then
            If TbxA06_INVNO.IsModified = True Then
                ' Showing Label3 here is visible on A05 as well, since both lines use the one
                ' label.
                Label3.Visible = True
                TbxA06_Desc.Visible = True
                CboA06_Spec.Visible = False
                CboA06_Size.Visible = False

                ' With no lookup for a free invoice, the DO box repeats the invoice number.
                TbxA06_DONO.Text = TbxA06_INVNO.Text
                CboA06_Spec.Text = ""
                CboA06_Spec.Properties.Items.Clear()
                CboA06_Size.Text = ""
                CboA06_Size.Properties.Items.Clear()
                ' A free line starts with unit "PCS" and OAMT "0.00"; everything else is left
                ' blank for typing.
                TbxA06_PRC.Text = "PCS"
                TbxA06_OAMT.Text = "0.00"
                TbxA06_Desc.Text = ""
                TbxA06_QTY.Text = ""
                TbxA06_WT.Text = ""
                TbxA06_PRICE.Text = ""
                TbxA06_NAMT.Text = ""
                TbxA06_CAMT.Text = ""
                CboA06_Spec.Enabled = True
                TbxA06_WT.Enabled = True
                Call CalAllTotalAmt()
                Call CalTotalQty()
                Call CalTotalWt()
            End If
        Else
            ' Spec-only reload for this kind of invoice. Size stays empty, and Spec and WT are
            ' enabled at the end of the branch.
            If IsNotGenInvoice(TbxA06_INVNO.Text.Trim) = True Then
                ' Reloads when no spec is picked or the number was edited. An unchanged number
                ' with a chosen spec goes straight to the layout reset at the end.
                If (CboA06_Spec.Text = "" Or TbxA06_INVNO.IsModified = True) Then
                    If TbxA06_INVNO.Text <> "" Then
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA06_INVNO.Text) = True Then
                            ' The DO text comes from GetVatNO only after the customer check has
                            ' passed.
                            TbxA06_DONO.Text = GetVatNO(TbxA06_INVNO.Text).ToString

                            CboA06_Spec.Text = ""
                            CboA06_Spec.Properties.Items.Clear()
                            CboA06_Size.Text = ""
                            CboA06_Size.Properties.Items.Clear()
                            TbxA06_QTY.Text = ""
                            TbxA06_WT.Text = ""
                            TbxA06_PRC.Text = ""
                            TbxA06_PRICE.Text = ""
                            TbxA06_OAMT.Text = ""
                            TbxA06_NAMT.Text = ""
                            TbxA06_CAMT.Text = ""

                            ' An empty DO text means no Spec list is built and both combos are
                            ' left empty.
                            If (TbxA06_DONO.Text <> "") And IsNotGenInvoice(TbxA06_INVNO.Text) = True Then
                                Call GenMatSpecForNewData(TbxA06_INVNO.Text, CboA06_Spec)
                            Else
                                CboA06_Spec.Text = ""
                                CboA06_Spec.Properties.Items.Clear()
                                CboA06_Size.Text = ""
                                CboA06_Size.Properties.Items.Clear()
                            End If
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                        Else
                            ' When the invoice does not match the customer, the line and its
                            ' invoice number are cleared, totals are recalculated, and focus
                            ' returns to the box.
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA06_INVNO.Text = ""
                            TbxA06_DONO.Text = ""
                            CboA06_Spec.Text = ""
                            CboA06_Spec.Properties.Items.Clear()
                            CboA06_Size.Text = ""
                            CboA06_Size.Properties.Items.Clear()
                            TbxA06_QTY.Text = ""
                            TbxA06_WT.Text = ""
                            TbxA06_PRC.Text = ""
                            TbxA06_PRICE.Text = ""
                            TbxA06_OAMT.Text = ""
                            TbxA06_NAMT.Text = ""
                            TbxA06_CAMT.Text = ""
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            TbxA06_INVNO.Focus()
                        End If
                    Else
                        TbxA06_DONO.Text = ""
                        CboA06_Spec.Text = ""
                        CboA06_Spec.Properties.Items.Clear()
                        CboA06_Size.Text = ""
                        CboA06_Size.Properties.Items.Clear()
                        TbxA06_QTY.Text = ""
                        TbxA06_WT.Text = ""
                        TbxA06_PRC.Text = ""
                        TbxA06_PRICE.Text = ""
                        TbxA06_OAMT.Text = ""
                        TbxA06_NAMT.Text = ""
                        TbxA06_CAMT.Text = ""
                        CboA06_Spec.Enabled = True
                        TbxA06_WT.Enabled = True
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                    ' Enabled on every path through this reload, which undoes a lock left from an
                    ' earlier new-data invoice on A06.
                    CboA06_Spec.Enabled = True
                    TbxA06_WT.Enabled = True
                End If
            Else 'For new Data
                ' Checks Size, the combo this path fills, so an unchanged invoice with a chosen
                ' size keeps its values.
                If (CboA06_Size.Text = "" Or TbxA06_INVNO.IsModified = True) Then
                    If TbxA06_INVNO.Text <> "" Then
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA06_INVNO.Text) = True Then
                            TbxA06_DONO.Text = GetVatNO(TbxA06_INVNO.Text).ToString

                            CboA06_Spec.Text = ""
                            CboA06_Spec.Properties.Items.Clear()
                            CboA06_Size.Text = ""
                            CboA06_Size.Properties.Items.Clear()
                            TbxA06_QTY.Text = ""
                            TbxA06_WT.Text = ""
                            TbxA06_PRC.Text = ""
                            TbxA06_PRICE.Text = ""
                            TbxA06_OAMT.Text = ""
                            TbxA06_NAMT.Text = ""
                            TbxA06_CAMT.Text = ""

                            ' Fills Size before Spec from the same invoice number, as on A05.
                            Call GenDescForGenInvoice(TbxA06_INVNO.Text.Trim, CboA06_Size)
                            Call GenMatSpecForNewData(TbxA06_INVNO.Text, CboA06_Spec)

                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            ' Locks Spec and WT on A06 while its lists come from the invoice.
                            CboA06_Spec.Enabled = False
                            TbxA06_WT.Enabled = False
                        Else
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA06_INVNO.Text = ""
                            TbxA06_DONO.Text = ""
                            CboA06_Spec.Text = ""
                            CboA06_Spec.Properties.Items.Clear()
                            CboA06_Size.Text = ""
                            CboA06_Size.Properties.Items.Clear()
                            TbxA06_QTY.Text = ""
                            TbxA06_WT.Text = ""
                            TbxA06_PRC.Text = ""
                            TbxA06_PRICE.Text = ""
                            TbxA06_OAMT.Text = ""
                            TbxA06_NAMT.Text = ""
                            TbxA06_CAMT.Text = ""
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            ' The failure path unlocks Spec and WT so the cleared line can be used
                            ' for another invoice.
                            CboA06_Spec.Enabled = True
                            TbxA06_WT.Enabled = True
                            TbxA06_INVNO.Focus()
                        End If
                    Else
                        TbxA06_DONO.Text = ""
                        CboA06_Spec.Text = ""
                        CboA06_Spec.Properties.Items.Clear()
                        CboA06_Size.Text = ""
                        CboA06_Size.Properties.Items.Clear()
                        TbxA06_QTY.Text = ""
                        TbxA06_WT.Text = ""
                        TbxA06_PRC.Text = ""
                        TbxA06_PRICE.Text = ""
                        TbxA06_OAMT.Text = ""
                        TbxA06_NAMT.Text = ""
                        TbxA06_CAMT.Text = ""
                        CboA06_Spec.Enabled = True
                        TbxA06_WT.Enabled = True
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                End If
            End If
            ' Every non-free path ends by hiding the description and showing the combos. Because
            ' Label3 is shared, this also hides the label for A05.
            Label3.Visible = False
            TbxA06_Desc.Visible = False
            CboA06_Spec.Visible = True
            CboA06_Size.Visible = True
        End If
    End Sub
#End Region

End Class
