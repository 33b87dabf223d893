' Handles the moment focus leaves the invoice-number boxes of item rows 07 and 08, then clears,
' reloads or locks that row's fields based on what kind of number was typed. Both handlers use the
' same four-way branch. An empty box clears the row. Numbers that IsFreeInvoice accepts switch the
' row to a free-text description. Numbers that IsNotGenInvoice accepts are checked against the
' customer and fill the spec list. All other numbers are checked and fill both the size and spec
' lists, then lock spec and weight. Each branch that changes values then calls CalAllTotalAmt,
' CalTotalQty and CalTotalWt in that order, so the form totals match the row. The two handlers
' share Label3 and TbxCUST_CODE.
Imports TALRAZO.modFunction
Imports TALRAZO.modConstant
Imports DevExpress.XtraEditors.Controls

Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chooses the row layout and content for item 07 from the invoice number. The layout switch
    ''' (Label3/TbxA07_Desc against the two combos) comes first, then the dependent fields are reset
    ''' or reloaded. Every data path then updates the form totals. The 07 and 08 handlers have the
    ''' same structure, so a change to one branch usually needs the same change in the other
    ''' handler.
    ''' </summary>
    Private Sub TbxA07_INVNO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxA07_INVNO.Leave

        'CHECK ค่าว่าง
        If TbxA07_INVNO.Text = "" Then
            ' An empty box restores the combo layout, because an earlier free-invoice entry may
            ' have left the description box showing and the combos hidden.
            Label3.Visible = False
            TbxA07_Desc.Visible = False
            CboA07_Spec.Visible = True
            CboA07_Size.Visible = True

            ' The row's amount, quantity and weight fields are blanked, so the totals computed
            ' below no longer count this row.
            TbxA07_DONO.Text = ""
            CboA07_Spec.Text = ""
            CboA07_Spec.Properties.Items.Clear()

            CboA07_Size.Text = ""
            CboA07_Size.Properties.Items.Clear()

            TbxA07_QTY.Text = ""
            TbxA07_WT.Text = ""
            TbxA07_PRC.Text = ""
            TbxA07_PRICE.Text = ""
            TbxA07_OAMT.Text = ""
            TbxA07_NAMT.Text = ""
            TbxA07_CAMT.Text = ""

            ' These are re-enabled because the general-invoice branch disables them; without this,
            ' an emptied row would stay locked.
            CboA07_Spec.Enabled = True
            TbxA07_WT.Enabled = True


            ' The totals run after every field is cleared, so they read the blank row and not the
            ' old values.
            CalAllTotalAmt()
            CalTotalQty()
            CalTotalWt()
        Else
            'IF INVOICE = ‘0’ OR ‘1’  OR ‘2’
            If IsFreeInvoice(TbxA07_INVNO.Text.Trim) = True Then
                ' The reset runs only when the user edited the number. Tabbing through an
                ' unchanged free-invoice row keeps its description and amounts as they are.
                If TbxA07_INVNO.IsModified Then
                    Label3.Visible = True
                    TbxA07_Desc.Visible = True
                    CboA07_Spec.Visible = False
                    CboA07_Size.Visible = False

                    ' For free invoices, the DO number is the typed invoice number itself, with no
                    ' GetVatNO lookup.
                    TbxA07_DONO.Text = TbxA07_INVNO.Text
                    CboA07_Spec.Text = ""
                    CboA07_Spec.Properties.Items.Clear()
                    CboA07_Size.Text = ""
                    CboA07_Size.Properties.Items.Clear()
                    ' A free row starts with unit "PCS" and an original amount of "0.00".
                    ' Quantity, weight, price and the other amounts are blanked for the user to
                    ' fill in.
                    TbxA07_PRC.Text = "PCS"
                    TbxA07_OAMT.Text = "0.00"
                    TbxA07_Desc.Text = ""


                    TbxA07_QTY.Text = ""
                    TbxA07_WT.Text = ""
                    TbxA07_PRICE.Text = ""
                    TbxA07_NAMT.Text = ""
                    TbxA07_CAMT.Text = ""

                    CboA07_Spec.Enabled = True
                    TbxA07_WT.Enabled = True

                    CalAllTotalAmt()
                    CalTotalQty()
                    CalTotalWt()
                End If

            Else
                'IF INVOICE = ‘8%, ‘7%  OR ‘3 
                If IsNotGenInvoice(TbxA07_INVNO.Text.Trim) = True Then
                    ' The row reloads only when the spec combo is still empty or the number was
                    ' edited. For example, leaving an unchanged number whose spec combo already
                    ' shows a value takes the No Action branch and keeps the row's data.
                    If CboA07_Spec.Text = "" Or TbxA07_INVNO.IsModified Then
                        If TbxA07_INVNO.Text <> "" Then
                            ' The number must belong to the customer in TbxCUST_CODE before
                            ' anything is loaded. Otherwise the failure branch below wipes the
                            ' row.
                            If IsCustInvoice(TbxCUST_CODE.Text, TbxA07_INVNO.Text) Then
                                ' The DO number comes from GetVatNO for this invoice and is
                                ' converted to text. The test below depends on whether this text
                                ' is empty.
                                TbxA07_DONO.Text = GetVatNO(TbxA07_INVNO.Text).ToString
                                CboA07_Spec.Text = ""
                                CboA07_Spec.Properties.Items.Clear()
                                CboA07_Size.Text = ""
                                CboA07_Size.Properties.Items.Clear()

                                TbxA07_QTY.Text = ""
                                TbxA07_WT.Text = ""
                                TbxA07_PRC.Text = ""
                                TbxA07_PRICE.Text = ""
                                TbxA07_OAMT.Text = ""
                                TbxA07_NAMT.Text = ""
                                TbxA07_CAMT.Text = ""

                                ' The spec list is filled only when the DO lookup returned text.
                                ' If it is empty, both combos stay cleared, and the user has no
                                ' spec to pick for this row.
                                If TbxA07_DONO.Text <> "" And IsNotGenInvoice(TbxA07_INVNO.Text) = True Then
                                    GenMatSpecForNewData(TbxA07_INVNO.Text, CboA07_Spec)
                                Else
                                    CboA07_Spec.Text = ""
                                    CboA07_Spec.Properties.Items.Clear()
                                    CboA07_Size.Text = ""
                                    CboA07_Size.Properties.Items.Clear()
                                End If
                                ' The totals are recomputed after the reload, because the
                                ' quantity, weight and amount fields were just blanked.
                                CalAllTotalAmt()
                                CalTotalQty()
                                CalTotalWt()

                            Else
                                ' Tells the user the number was not found for the current customer
                                ' code. The message shows the code so it can be checked.
                                MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " + TbxCUST_CODE.Text)
                                ' Clearing the invoice number means the next time focus leaves
                                ' this box, the empty-input branch runs instead of this lookup.
                                TbxA07_INVNO.Text = ""
                                TbxA07_DONO.Text = ""
                                CboA07_Spec.Text = ""
                                CboA07_Spec.Properties.Items.Clear()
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

                                ' Focus goes back to the invoice box, so the user must correct the
                                ' number before moving on.
                                TbxA07_INVNO.Focus()
                            End If

                        Else
                            TbxA07_DONO.Text = ""
                            CboA07_Spec.Text = ""
                            CboA07_Spec.Properties.Items.Clear()
                            CboA07_Size.Text = ""
                            CboA07_Size.Properties.Items.Clear()

                            TbxA07_QTY.Text = ""
                            TbxA07_WT.Text = ""
                            TbxA07_PRC.Text = ""
                            TbxA07_PRICE.Text = ""
                            TbxA07_OAMT.Text = ""
                            TbxA07_NAMT.Text = ""
                            TbxA07_CAMT.Text = ""

                            CboA07_Spec.Enabled = True
                            TbxA07_WT.Enabled = True

                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                        End If
                        ' After either outcome of this branch, spec and weight end up editable.
                        ' This undoes a lock left by an earlier general-invoice entry on the same
                        ' row.
                        CboA07_Spec.Enabled = True
                        TbxA07_WT.Enabled = True
                    Else
                        '## No Action
                    End If

                Else
                    'IF Not INVOICE = ‘8%,‘7%,‘0 , ‘1, ‘2, ‘3’
                    If CboA07_Size.Text = "" Or TbxA07_INVNO.IsModified Then
                        ' For general invoices, the gate checks the size combo, not the spec
                        ' combo. A row whose size list is already filled and whose number is
                        ' unchanged is left alone.
                        If TbxA07_INVNO.Text <> "" Then

                            ' The same customer check as the branch above, followed by a full
                            ' reset of the row before the lists are loaded.
                            If IsCustInvoice(TbxCUST_CODE.Text, TbxA07_INVNO.Text) Then
                                TbxA07_DONO.Text = GetVatNO(TbxA07_INVNO.Text).ToString
                                CboA07_Spec.Text = ""
                                CboA07_Spec.Properties.Items.Clear()
                                CboA07_Size.Text = ""
                                CboA07_Size.Properties.Items.Clear()

                                TbxA07_QTY.Text = ""
                                TbxA07_WT.Text = ""
                                TbxA07_PRC.Text = ""
                                TbxA07_PRICE.Text = ""
                                TbxA07_OAMT.Text = ""
                                TbxA07_NAMT.Text = ""
                                TbxA07_CAMT.Text = ""

                                ' The size combo is filled from the trimmed number, then the spec
                                ' combo from the untrimmed text. Both lists come from the invoice,
                                ' not from user choice.
                                GenDescForGenInvoice(TbxA07_INVNO.Text.Trim, CboA07_Size)
                                GenMatSpecForNewData(TbxA07_INVNO.Text, CboA07_Spec)

                                CalAllTotalAmt()
                                CalTotalQty()
                                CalTotalWt()

                                ' Spec and weight are locked after a successful general-invoice
                                ' load, so those values cannot be edited on this row. Every other
                                ' path in this handler re-enables them.
                                CboA07_Spec.Enabled = False
                                TbxA07_WT.Enabled = False
                            Else
                                MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " + TbxCUST_CODE.Text)
                                TbxA07_INVNO.Text = ""
                                TbxA07_DONO.Text = ""
                                CboA07_Spec.Text = ""
                                CboA07_Spec.Properties.Items.Clear()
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

                                ' A failed lookup unlocks spec and weight, so a row that was
                                ' earlier locked by a valid general invoice becomes editable
                                ' again.
                                CboA07_Spec.Enabled = True
                                TbxA07_WT.Enabled = True

                                TbxA07_INVNO.Focus()
                            End If

                        Else
                            TbxA07_DONO.Text = ""
                            CboA07_Spec.Text = ""
                            CboA07_Spec.Properties.Items.Clear()
                            CboA07_Size.Text = ""
                            CboA07_Size.Properties.Items.Clear()

                            TbxA07_QTY.Text = ""
                            TbxA07_WT.Text = ""
                            TbxA07_PRC.Text = ""
                            TbxA07_PRICE.Text = ""
                            TbxA07_OAMT.Text = ""
                            TbxA07_NAMT.Text = ""
                            TbxA07_CAMT.Text = ""

                            CboA07_Spec.Enabled = True
                            TbxA07_WT.Enabled = True

                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()
                        End If
                    Else
                        '## No Action
                    End If
                End If
                ' Runs after every non-free branch, including No Action, so a row that earlier
                ' showed the free-text description goes back to the combo layout.
                Label3.Visible = False
                TbxA07_Desc.Visible = False
                CboA07_Spec.Visible = True
                CboA07_Size.Visible = True
            End If
        End If


    End Sub

    ''' <summary>
    ''' Does the same work as the item 07 handler, on the 08 controls: DONO, the Spec/Size combos,
    ''' QTY, WT, PRC, PRICE, OAMT, NAMT and CAMT. It shares Label3 and the customer code box with
    ''' the 07 row.
    ''' </summary>
    Private Sub TbxA08_INVNO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxA08_INVNO.Leave
        'CHECK ค่าว่าง
        If TbxA08_INVNO.Text = "" Then
            ' Label3 is shared with row 07. Leaving an empty 08 box hides it even when row 07 is
            ' still in description mode.
            Label3.Visible = False
            TbxA08_Desc.Visible = False
            CboA08_Spec.Visible = True
            CboA08_Size.Visible = True


            ' Clearing every value field on the row comes before the totals below, so row 08 adds
            ' nothing to them.
            TbxA08_DONO.Text = ""
            CboA08_Spec.Text = ""
            CboA08_Spec.Properties.Items.Clear()

            CboA08_Size.Text = ""
            CboA08_Size.Properties.Items.Clear()

            TbxA08_QTY.Text = ""
            TbxA08_WT.Text = ""
            TbxA08_PRC.Text = ""
            TbxA08_PRICE.Text = ""
            TbxA08_OAMT.Text = ""
            TbxA08_NAMT.Text = ""
            TbxA08_CAMT.Text = ""

            ' These are re-enabled in case a general-invoice load earlier locked them on this row.
            CboA08_Spec.Enabled = True
            TbxA08_WT.Enabled = True

            CalAllTotalAmt()
            CalTotalQty()
            CalTotalWt()
        Else
            'IF INVOICE = ‘0’ OR ‘1’  OR ‘2’
            If IsFreeInvoice(TbxA08_INVNO.Text.Trim) = True Then
                ' As in row 07, an unchanged free-invoice number leaves the row's typed
                ' description and amounts as they are.
                If TbxA08_INVNO.IsModified Then
                    ' Shows the shared Label3 and row 08's description box, and hides the size and
                    ' spec combos, which free rows do not use.
                    Label3.Visible = True
                    TbxA08_Desc.Visible = True
                    CboA08_Spec.Visible = False
                    CboA08_Size.Visible = False

                    ' The DO number copies the invoice number directly.
                    TbxA08_DONO.Text = TbxA08_INVNO.Text
                    CboA08_Spec.Text = ""
                    CboA08_Spec.Properties.Items.Clear()
                    CboA08_Size.Text = ""
                    CboA08_Size.Properties.Items.Clear()
                    ' Free rows default to unit "PCS" and original amount "0.00". The rest of the
                    ' value fields start blank.
                    TbxA08_PRC.Text = "PCS"
                    TbxA08_OAMT.Text = "0.00"
                    TbxA08_Desc.Text = ""


                    TbxA08_QTY.Text = ""
                    TbxA08_WT.Text = ""
                    TbxA08_PRICE.Text = ""
                    TbxA08_NAMT.Text = ""
                    TbxA08_CAMT.Text = ""

                    CboA08_Spec.Enabled = True
                    TbxA08_WT.Enabled = True

                    CalAllTotalAmt()
                    CalTotalQty()
                    CalTotalWt()
                End If

            Else
                'IF INVOICE = ‘8%, ‘7%  OR ‘3 
                If IsNotGenInvoice(TbxA08_INVNO.Text.Trim) = True Then
                    ' A reload happens only if the spec list is empty or the number was edited.
                    ' This stops a leave event from wiping a row that is already loaded.
                    If CboA08_Spec.Text = "" Or TbxA08_INVNO.IsModified Then
                        If TbxA08_INVNO.Text <> "" Then
                            ' The invoice must match the customer code, otherwise the row is wiped
                            ' and focus returns to the box.
                            If IsCustInvoice(TbxCUST_CODE.Text, TbxA08_INVNO.Text) Then
                                ' The DO number comes from GetVatNO, and its text decides whether
                                ' the spec list is loaded below.
                                TbxA08_DONO.Text = GetVatNO(TbxA08_INVNO.Text).ToString
                                CboA08_Spec.Text = ""
                                CboA08_Spec.Properties.Items.Clear()
                                CboA08_Size.Text = ""
                                CboA08_Size.Properties.Items.Clear()

                                TbxA08_QTY.Text = ""
                                TbxA08_WT.Text = ""
                                TbxA08_PRC.Text = ""
                                TbxA08_PRICE.Text = ""
                                TbxA08_OAMT.Text = ""
                                TbxA08_NAMT.Text = ""
                                TbxA08_CAMT.Text = ""

                                ' With an empty DO number, the combos stay cleared instead of
                                ' being filled by GetMatSpec loading.
                                If TbxA08_DONO.Text <> "" And IsNotGenInvoice(TbxA08_INVNO.Text) = True Then
                                    GenMatSpecForNewData(TbxA08_INVNO.Text, CboA08_Spec)
                                Else
                                    CboA08_Spec.Text = ""
                                    CboA08_Spec.Properties.Items.Clear()
                                    CboA08_Size.Text = ""
                                    CboA08_Size.Properties.Items.Clear()
                                End If
                                CalAllTotalAmt()
                                CalTotalQty()
                                CalTotalWt()

                            Else
                                ' The message names the customer code the number was checked
                                ' against.
                                MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " + TbxCUST_CODE.Text)
                                ' Blanking the number makes the next leave take the empty-input
                                ' path.
                                TbxA08_INVNO.Text = ""
                                TbxA08_DONO.Text = ""
                                CboA08_Spec.Text = ""
                                CboA08_Spec.Properties.Items.Clear()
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

                                ' Focus goes back to the invoice box after the failed lookup.
                                TbxA08_INVNO.Focus()
                            End If

                        Else
                            TbxA08_DONO.Text = ""
                            CboA08_Spec.Text = ""
                            CboA08_Spec.Properties.Items.Clear()
                            CboA08_Size.Text = ""
                            CboA08_Size.Properties.Items.Clear()

                            TbxA08_QTY.Text = ""
                            TbxA08_WT.Text = ""
                            TbxA08_PRC.Text = ""
                            TbxA08_PRICE.Text = ""
                            TbxA08_OAMT.Text = ""
                            TbxA08_NAMT.Text = ""
                            TbxA08_CAMT.Text = ""

                            CboA08_Spec.Enabled = True
                            TbxA08_WT.Enabled = True

                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                        End If
                        ' Spec and weight are made editable whatever the outcome of this branch.
                        CboA08_Spec.Enabled = True
                        TbxA08_WT.Enabled = True
                    Else
                        '## No Action
                    End If

                Else
                    'IF Not INVOICE = ‘8%,‘7%,‘0 , ‘1, ‘2, ‘3’
                    If CboA08_Size.Text = "" Or TbxA08_INVNO.IsModified Then
                        ' This path runs when the size list is empty or the number changed. For
                        ' example, a re-typed general invoice reloads both lists from the new
                        ' number.
                        If TbxA08_INVNO.Text <> "" Then

                            If IsCustInvoice(TbxCUST_CODE.Text, TbxA08_INVNO.Text) Then
                                ' The DO number is taken from GetVatNO before the row is cleared
                                ' and the lists are loaded.
                                TbxA08_DONO.Text = GetVatNO(TbxA08_INVNO.Text).ToString
                                CboA08_Spec.Text = ""
                                CboA08_Spec.Properties.Items.Clear()
                                CboA08_Size.Text = ""
                                CboA08_Size.Properties.Items.Clear()

                                TbxA08_QTY.Text = ""
                                TbxA08_WT.Text = ""
                                TbxA08_PRC.Text = ""
                                TbxA08_PRICE.Text = ""
                                TbxA08_OAMT.Text = ""
                                TbxA08_NAMT.Text = ""
                                TbxA08_CAMT.Text = ""

                                ' Size options come first from the trimmed number, then the spec
                                ' options, mirroring row 07.
                                GenDescForGenInvoice(TbxA08_INVNO.Text.Trim, CboA08_Size)
                                GenMatSpecForNewData(TbxA08_INVNO.Text, CboA08_Spec)

                                CalAllTotalAmt()
                                CalTotalQty()
                                CalTotalWt()

                                ' Locks spec and weight after a successful load. The empty, failed
                                ' and other-invoice paths unlock them.
                                CboA08_Spec.Enabled = False
                                TbxA08_WT.Enabled = False
                            Else
                                ' An invalid number for this customer clears the whole row and
                                ' asks the user to correct it.
                                MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " + TbxCUST_CODE.Text)
                                TbxA08_INVNO.Text = ""
                                TbxA08_DONO.Text = ""
                                CboA08_Spec.Text = ""
                                CboA08_Spec.Properties.Items.Clear()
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

                                ' Unlocks the fields a previous valid general-invoice load may
                                ' have disabled.
                                CboA08_Spec.Enabled = True
                                TbxA08_WT.Enabled = True

                                TbxA08_INVNO.Focus()
                            End If

                        Else
                            TbxA08_DONO.Text = ""
                            CboA08_Spec.Text = ""
                            CboA08_Spec.Properties.Items.Clear()
                            CboA08_Size.Text = ""
                            CboA08_Size.Properties.Items.Clear()

                            TbxA08_QTY.Text = ""
                            TbxA08_WT.Text = ""
                            TbxA08_PRC.Text = ""
                            TbxA08_PRICE.Text = ""
                            TbxA08_OAMT.Text = ""
                            TbxA08_NAMT.Text = ""
                            TbxA08_CAMT.Text = ""

                            CboA08_Spec.Enabled = True
                            TbxA08_WT.Enabled = True

                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                        End If
                    Else
                        '## No Action
                    End If
                End If
                ' Restores the combo layout after every non-free path. This hides the shared
                ' Label3 even if row 07 is showing its description.
                Label3.Visible = False
                TbxA08_Desc.Visible = False
                CboA08_Spec.Visible = True
                CboA08_Size.Visible = True
            End If

        End If

    End Sub

End Class
