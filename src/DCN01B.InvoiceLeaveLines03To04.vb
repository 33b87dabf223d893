' Handles focus leaving the invoice-number box of rows A03 and A04, and the two handlers mirror
' each other control for control. Each handler sorts the number with IsFreeInvoice, then
' IsNotGenInvoice, and treats everything else as the remaining kind. For each kind it resets the
' row's DO number, spec and size lists, quantity, weight, price and amount boxes, then fills them
' from the lookups. An empty number, or one not matched to the customer in TbxCUST_CODE, clears
' the row. Each path that rewrites the row ends with CalAllTotalAmt, CalTotalQty and CalTotalWt,
' and both rows share Label3, so the row left last decides whether it shows.
Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on Leave, so the lookup happens once per exit from the box rather than on every
    ''' keystroke. The outcome depends both on the text and on whether it was edited since it was
    ''' last set, as IsModified reports.
    ''' </summary>
    Private Sub TbxA03_INVNO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA03_INVNO.Leave
        ' An empty number, compared untrimmed, puts row A03 back in its spec/size layout, blanks
        ' every value box, re-enables spec and weight entry and refreshes the totals. Exit Sub
        ' then stops the classification below from running on an empty string.
        If TbxA03_INVNO.Text = "" Then
            Label3.Visible = False
            TbxA03_Desc.Visible = False
            CboA03_Spec.Visible = True
            CboA03_Size.Visible = True

            TbxA03_DONO.Text = ""
            CboA03_Spec.Text = ""
            CboA03_Spec.Properties.Items.Clear()
            CboA03_Size.Text = ""
            CboA03_Size.Properties.Items.Clear()
            TbxA03_QTY.Text = ""
            TbxA03_WT.Text = ""
            TbxA03_PRC.Text = ""
            TbxA03_PRICE.Text = ""
            TbxA03_OAMT.Text = ""
            TbxA03_NAMT.Text = ""
            TbxA03_CAMT.Text = ""
            CboA03_Spec.Enabled = True
            TbxA03_WT.Enabled = True

            ' Totals are recomputed only after the row is blanked, so they are based on the
            ' cleared values.
            CalAllTotalAmt()

            CalTotalQty()
            CalTotalWt()

            Exit Sub
        End If

        ' IsFreeInvoice is tested before IsNotGenInvoice, so a number that both helpers accept
        ' takes the free-invoice path. Both classifications receive the trimmed text.
        If IsFreeInvoice(TbxA03_INVNO.Text.Trim) Then
            ' Only an edited number rebuilds a free-invoice row. Leaving the box again without
            ' editing keeps the typed description, quantity and weight, and leaves the controls'
            ' visibility as it was.
            If TbxA03_INVNO.IsModified Then
                ' Free invoices swap the spec and size combos for the free-text description box
                ' and show the shared Label3.
                Label3.Visible = True
                TbxA03_Desc.Visible = True
                CboA03_Spec.Visible = False
                CboA03_Size.Visible = False

                ' For this kind the DO number is the invoice number itself, not a GetVatNO lookup.
                TbxA03_DONO.Text = TbxA03_INVNO.Text

                CboA03_Spec.Text = ""
                CboA03_Spec.Properties.Items.Clear()
                CboA03_Size.Text = ""
                CboA03_Size.Properties.Items.Clear()
                ' The PRC box gets the fixed value "PCS" and OAMT gets "0.00", while description,
                ' quantity, weight, price and the other amounts are blanked for entry.
                TbxA03_PRC.Text = "PCS"
                TbxA03_OAMT.Text = "0.00"

                TbxA03_Desc.Text = ""
                TbxA03_QTY.Text = ""
                TbxA03_WT.Text = ""

                TbxA03_PRICE.Text = ""
                TbxA03_NAMT.Text = ""
                TbxA03_CAMT.Text = ""
                ' Weight stays editable. The spec combo is hidden here, so its Enabled state is
                ' left untouched.
                TbxA03_WT.Enabled = True

                CalAllTotalAmt()

                CalTotalQty()
                CalTotalWt()
            End If
        ElseIf IsNotGenInvoice(TbxA03_INVNO.Text.Trim) Then
            ' The row reloads when no spec has been chosen yet or the number was edited, so
            ' leaving an unchanged, already-loaded row keeps its selections.
            If CboA03_Spec.Text = "" Or TbxA03_INVNO.IsModified Then
                If TbxA03_INVNO.Text <> "" Then
                    ' The customer check and GetVatNO receive the number as typed, untrimmed,
                    ' while the classification above used the trimmed text.
                    If IsCustInvoice(TbxCUST_CODE.Text, TbxA03_INVNO.Text) Then
                        ' The DO box is filled before the spec lookup because the test below
                        ' depends on its text.
                        TbxA03_DONO.Text = GetVatNO(TbxA03_INVNO.Text).ToString

                        ' Every value box is cleared before repopulating, so nothing from the
                        ' previous invoice survives into the new one.
                        CboA03_Spec.Text = ""
                        CboA03_Spec.Properties.Items.Clear()
                        CboA03_Size.Text = ""
                        CboA03_Size.Properties.Items.Clear()
                        TbxA03_QTY.Text = ""
                        TbxA03_WT.Text = ""
                        TbxA03_PRC.Text = ""
                        TbxA03_PRICE.Text = ""
                        TbxA03_OAMT.Text = ""
                        TbxA03_NAMT.Text = ""
                        TbxA03_CAMT.Text = ""
                        ' Spec choices load only when GetVatNO produced a non-empty DO number;
                        ' otherwise both combos stay empty. The size list is not filled for this
                        ' kind, unlike the general branch.
                        If TbxA03_DONO.Text <> "" And IsNotGenInvoice(TbxA03_INVNO.Text) Then
                            GenMatSpecForNewData(TbxA03_INVNO.Text, CboA03_Spec)
                        Else
                            CboA03_Spec.Text = ""
                            CboA03_Spec.Properties.Items.Clear()
                            CboA03_Size.Text = ""
                            CboA03_Size.Properties.Items.Clear()
                        End If

                        CalAllTotalAmt()

                        CalTotalQty()
                        CalTotalWt()

                    Else
                        ' A number not matched to the entered customer shows a message with the
                        ' customer code appended. It then blanks the invoice box itself and the
                        ' whole row, and returns focus so the number must be entered again.
                        MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                        TbxA03_INVNO.Text = ""
                        TbxA03_DONO.Text = ""
                        CboA03_Spec.Text = ""
                        CboA03_Spec.Properties.Items.Clear()
                        CboA03_Size.Text = ""
                        CboA03_Size.Properties.Items.Clear()
                        TbxA03_QTY.Text = ""
                        TbxA03_WT.Text = ""
                        TbxA03_PRC.Text = ""
                        TbxA03_PRICE.Text = ""
                        TbxA03_OAMT.Text = ""
                        TbxA03_NAMT.Text = ""
                        TbxA03_CAMT.Text = ""

                        CalAllTotalAmt()

                        CalTotalQty()
                        CalTotalWt()

                        TbxA03_INVNO.Focus()

                    End If
                Else
                    TbxA03_DONO.Text = ""
                    CboA03_Spec.Text = ""
                    CboA03_Spec.Properties.Items.Clear()
                    CboA03_Size.Text = ""
                    CboA03_Size.Properties.Items.Clear()
                    TbxA03_QTY.Text = ""
                    TbxA03_WT.Text = ""
                    TbxA03_PRC.Text = ""
                    TbxA03_PRICE.Text = ""
                    TbxA03_OAMT.Text = ""
                    TbxA03_NAMT.Text = ""
                    TbxA03_CAMT.Text = ""
                    CboA03_Spec.Enabled = True
                    TbxA03_WT.Enabled = True

                    CalAllTotalAmt()

                    CalTotalQty()
                    CalTotalWt()

                End If
                ' Runs after any of the inner outcomes, so spec and weight are editable again for
                ' this kind even after a not-found reset.
                CboA03_Spec.Enabled = True
                TbxA03_WT.Enabled = True
            End If
            ' Runs whether or not the row was reloaded, restoring the spec/size layout in case an
            ' earlier free invoice had swapped in the description box. Label3 is hidden regardless
            ' of what row A04 shows.
            Label3.Visible = False
            TbxA03_Desc.Visible = False
            CboA03_Spec.Visible = True
            CboA03_Size.Visible = True
        Else
            ' Numbers that are neither free nor not-gen reload when the size combo is empty or the
            ' number was edited. The trigger checks size here because this branch is the one that
            ' fills the size list.
            If CboA03_Size.Text = "" Or TbxA03_INVNO.IsModified Then
                If TbxA03_INVNO.Text <> "" Then
                    If IsCustInvoice(TbxCUST_CODE.Text, TbxA03_INVNO.Text) Then
                        TbxA03_DONO.Text = GetVatNO(TbxA03_INVNO.Text).ToString

                        CboA03_Spec.Text = ""
                        CboA03_Spec.Properties.Items.Clear()
                        CboA03_Size.Text = ""
                        CboA03_Size.Properties.Items.Clear()
                        TbxA03_QTY.Text = ""
                        TbxA03_WT.Text = ""
                        TbxA03_PRC.Text = ""
                        TbxA03_PRICE.Text = ""
                        TbxA03_OAMT.Text = ""
                        TbxA03_NAMT.Text = ""
                        TbxA03_CAMT.Text = ""

                        ' Both lists are filled for this kind. GenDescForGenInvoice gets the
                        ' trimmed number for the size combo, and GenMatSpecForNewData gets the
                        ' untrimmed one for the spec combo.
                        GenDescForGenInvoice(TbxA03_INVNO.Text.Trim, CboA03_Size)
                        GenMatSpecForNewData(TbxA03_INVNO.Text, CboA03_Spec)

                        CalAllTotalAmt()

                        CalTotalQty()
                        CalTotalWt()
                        ' After a successful load, spec and weight are locked, leaving size and
                        ' the remaining boxes for the user. The not-found and reset paths below
                        ' unlock them again.
                        CboA03_Spec.Enabled = False
                        TbxA03_WT.Enabled = False

                    Else
                        MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                        TbxA03_INVNO.Text = ""
                        TbxA03_DONO.Text = ""
                        CboA03_Spec.Text = ""
                        CboA03_Spec.Properties.Items.Clear()
                        CboA03_Size.Text = ""
                        CboA03_Size.Properties.Items.Clear()
                        TbxA03_QTY.Text = ""
                        TbxA03_WT.Text = ""
                        TbxA03_PRC.Text = ""
                        TbxA03_PRICE.Text = ""
                        TbxA03_OAMT.Text = ""
                        TbxA03_NAMT.Text = ""
                        TbxA03_CAMT.Text = ""

                        CalAllTotalAmt()

                        CalTotalQty()
                        CalTotalWt()
                        ' Unlocks spec and weight in case an earlier successful load of this kind
                        ' had disabled them.
                        CboA03_Spec.Enabled = True
                        TbxA03_WT.Enabled = True

                        TbxA03_INVNO.Focus()
                    End If
                Else
                    TbxA03_DONO.Text = ""
                    CboA03_Spec.Text = ""
                    CboA03_Spec.Properties.Items.Clear()
                    CboA03_Size.Text = ""
                    CboA03_Size.Properties.Items.Clear()
                    TbxA03_QTY.Text = ""
                    TbxA03_WT.Text = ""
                    TbxA03_PRC.Text = ""
                    TbxA03_PRICE.Text = ""
                    TbxA03_OAMT.Text = ""
                    TbxA03_NAMT.Text = ""
                    TbxA03_CAMT.Text = ""
                    CboA03_Spec.Enabled = True
                    TbxA03_WT.Enabled = True

                    CalAllTotalAmt()

                    CalTotalQty()
                    CalTotalWt()
                End If

            End If
            ' Same layout restore as the not-gen branch, run whether or not a reload happened.
            Label3.Visible = False
            TbxA03_Desc.Visible = False
            CboA03_Spec.Visible = True
            CboA03_Size.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Mirror of the A03 handler for row A04, with the same branch order, reload triggers and
    ''' control states. Keeping the rows consistent means editing both handlers together.
    ''' </summary>
    Private Sub TbxA04_INVNO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA04_INVNO.Leave
        If TbxA04_INVNO.Text = "" Then
            ' Hides the shared Label3 exactly as row A03 does, so leaving an empty A04 hides it
            ' even when row A03 holds a free invoice.
            Label3.Visible = False
            TbxA04_Desc.Visible = False
            CboA04_Spec.Visible = True
            CboA04_Size.Visible = True


            TbxA04_DONO.Text = ""
            CboA04_Spec.Text = ""
            CboA04_Spec.Properties.Items.Clear()
            CboA04_Size.Text = ""
            CboA04_Size.Properties.Items.Clear()
            TbxA04_QTY.Text = ""
            TbxA04_WT.Text = ""
            TbxA04_PRC.Text = ""
            TbxA04_PRICE.Text = ""
            TbxA04_OAMT.Text = ""
            TbxA04_NAMT.Text = ""
            TbxA04_CAMT.Text = ""
            CboA04_Spec.Enabled = True
            TbxA04_WT.Enabled = True

            CalAllTotalAmt()

            CalTotalQty()
            CalTotalWt()
            Exit Sub
        End If


        ' The free-invoice test again comes first, and only an edited number rebuilds the row. An
        ' unedited free number leaves A04 untouched.
        If IsFreeInvoice(TbxA04_INVNO.Text.Trim) Then
            If TbxA04_INVNO.IsModified Then
                Label3.Visible = True
                TbxA04_Desc.Visible = True
                CboA04_Spec.Visible = False
                CboA04_Size.Visible = False


                ' As in A03, the DO number copies the invoice number instead of being looked up.
                TbxA04_DONO.Text = TbxA04_INVNO.Text

                CboA04_Spec.Text = ""
                CboA04_Spec.Properties.Items.Clear()
                CboA04_Size.Text = ""
                CboA04_Size.Properties.Items.Clear()
                ' Same defaults as row A03: "PCS" in PRC and "0.00" in OAMT.
                TbxA04_PRC.Text = "PCS"
                TbxA04_OAMT.Text = "0.00"

                TbxA04_Desc.Text = ""
                TbxA04_QTY.Text = ""
                TbxA04_WT.Text = ""
                TbxA04_PRICE.Text = ""
                TbxA04_NAMT.Text = ""
                TbxA04_CAMT.Text = ""
                TbxA04_WT.Enabled = True

                CalAllTotalAmt()

                CalTotalQty()
                CalTotalWt()
            End If
        ElseIf IsNotGenInvoice(TbxA04_INVNO.Text.Trim) Then
            ' Comparing IsModified to True behaves the same as the bare test used in row A03.
            If CboA04_Spec.Text = "" Or TbxA04_INVNO.IsModified = True Then
                If TbxA04_INVNO.Text <> "" Then
                    If IsCustInvoice(TbxCUST_CODE.Text, TbxA04_INVNO.Text) Then
                        ' The DO number must be set before the check below, which decides whether
                        ' spec choices are loaded.
                        TbxA04_DONO.Text = GetVatNO(TbxA04_INVNO.Text).ToString

                        CboA04_Spec.Text = ""
                        CboA04_Spec.Properties.Items.Clear()
                        CboA04_Size.Text = ""
                        CboA04_Size.Properties.Items.Clear()
                        TbxA04_QTY.Text = ""
                        TbxA04_WT.Text = ""
                        TbxA04_PRC.Text = ""
                        TbxA04_PRICE.Text = ""
                        TbxA04_OAMT.Text = ""
                        TbxA04_NAMT.Text = ""
                        TbxA04_CAMT.Text = ""
                        ' Spec choices load only for a non-empty DO number, and the size list
                        ' stays empty for this kind.
                        If TbxA04_DONO.Text <> "" And IsNotGenInvoice(TbxA04_INVNO.Text) Then
                            GenMatSpecForNewData(TbxA04_INVNO.Text, CboA04_Spec)
                        Else
                            CboA04_Spec.Text = ""
                            CboA04_Spec.Properties.Items.Clear()
                            CboA04_Size.Text = ""
                            CboA04_Size.Properties.Items.Clear()
                        End If
                        CalAllTotalAmt()

                        CalTotalQty()
                        CalTotalWt()

                    Else
                        ' Not matched to the customer: shows the message, blanks the number and
                        ' the row, refreshes totals and refocuses the box.
                        MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                        TbxA04_INVNO.Text = ""
                        TbxA04_DONO.Text = ""
                        CboA04_Spec.Text = ""
                        CboA04_Spec.Properties.Items.Clear()
                        CboA04_Size.Text = ""
                        CboA04_Size.Properties.Items.Clear()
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
                        TbxA04_INVNO.Focus()
                    End If
                Else
                    TbxA04_DONO.Text = ""

                    CboA04_Spec.Text = ""
                    CboA04_Spec.Properties.Items.Clear()
                    CboA04_Size.Text = ""
                    CboA04_Size.Properties.Items.Clear()
                    TbxA04_QTY.Text = ""
                    TbxA04_WT.Text = ""
                    TbxA04_PRC.Text = ""
                    TbxA04_PRICE.Text = ""
                    TbxA04_OAMT.Text = ""
                    TbxA04_NAMT.Text = ""
                    TbxA04_CAMT.Text = ""
                    CboA04_Spec.Enabled = True
                    TbxA04_WT.Enabled = True
                    CalAllTotalAmt()

                    CalTotalQty()
                    CalTotalWt()
                End If
                ' Re-enables spec and weight after every inner outcome of the not-gen branch.
                CboA04_Spec.Enabled = True
                TbxA04_WT.Enabled = True
            End If
            ' Restores the spec/size layout and hides the shared Label3, whatever row A03
            ' currently shows.
            Label3.Visible = False
            TbxA04_Desc.Visible = False
            CboA04_Spec.Visible = True
            CboA04_Size.Visible = True
        Else
            ' As in A03, the general kind reloads on an empty size combo or an edited number.
            If CboA04_Size.Text = "" Or TbxA04_INVNO.IsModified = True Then
                If TbxA04_INVNO.Text <> "" Then
                    If IsCustInvoice(TbxCUST_CODE.Text, TbxA04_INVNO.Text) Then
                        TbxA04_DONO.Text = GetVatNO(TbxA04_INVNO.Text).ToString
                        CboA04_Spec.Text = ""
                        CboA04_Spec.Properties.Items.Clear()
                        CboA04_Size.Text = ""
                        CboA04_Size.Properties.Items.Clear()
                        TbxA04_QTY.Text = ""
                        TbxA04_WT.Text = ""
                        TbxA04_PRC.Text = ""
                        TbxA04_PRICE.Text = ""
                        TbxA04_OAMT.Text = ""
                        TbxA04_NAMT.Text = ""
                        TbxA04_CAMT.Text = ""
                        ' GenDescForGenInvoice fills the size combo from the trimmed number, and
                        ' GenMatSpecForNewData fills the spec combo from the untrimmed one.
                        GenDescForGenInvoice(TbxA04_INVNO.Text.Trim, CboA04_Size)
                        GenMatSpecForNewData(TbxA04_INVNO.Text, CboA04_Spec)

                        CalAllTotalAmt()

                        CalTotalQty()
                        CalTotalWt()
                        ' Locks spec and weight only after a successful general-invoice load.
                        CboA04_Spec.Enabled = False
                        TbxA04_WT.Enabled = False
                    Else
                        MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                        TbxA04_INVNO.Text = ""
                        TbxA04_DONO.Text = ""
                        CboA04_Spec.Text = ""
                        CboA04_Spec.Properties.Items.Clear()
                        CboA04_Size.Text = ""
                        CboA04_Size.Properties.Items.Clear()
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
                        ' Unlocks spec and weight so a rejected number does not leave them
                        ' disabled from an earlier load.
                        CboA04_Spec.Enabled = True
                        TbxA04_WT.Enabled = True
                        TbxA04_INVNO.Focus()
                    End If
                Else
                    TbxA04_DONO.Text = ""
                    CboA04_Spec.Text = ""
                    CboA04_Spec.Properties.Items.Clear()
                    CboA04_Size.Text = ""
                    CboA04_Size.Properties.Items.Clear()
                    TbxA04_QTY.Text = ""
                    TbxA04_WT.Text = ""
                    TbxA04_PRC.Text = ""
                    TbxA04_PRICE.Text = ""
                    TbxA04_OAMT.Text = ""
                    TbxA04_NAMT.Text = ""
                    TbxA04_CAMT.Text = ""
                    ' The reset path also unlocks spec and weight before refreshing totals.
                    CboA04_Spec.Enabled = True
                    TbxA04_WT.Enabled = True
                    CalAllTotalAmt()
                    CalTotalQty()
                    CalTotalWt()

                End If
            End If

            ' Restores the spec/size layout for the general kind, matching the A03 handler.
            Label3.Visible = False
            TbxA04_Desc.Visible = False
            CboA04_Spec.Visible = True
            CboA04_Size.Visible = True

        End If

    End Sub

End Class
