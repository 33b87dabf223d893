' Handles focus leaving the customer code box and the invoice number boxes of the two invoice
' lines, A01 and A02, on the DCN01B form. Leaving the customer box looks the code up in
' CS_CUSTOMER through the form's shared sqlconn, fills the name and address boxes, turns away
' cancelled or unknown codes, and then refreshes the VAT rate. Leaving an invoice box sorts the
' typed number into one of four cases: empty, free (IsFreeInvoice), accepted by IsNotGenInvoice,
' or any other invoice. Except for the empty and free cases, the number is checked against the
' current customer code with IsCustInvoice, and the DO number and the spec and size lists are
' filled. Each path that changes a line's fields then recomputes the form totals with
' CalAllTotalAmt, CalTotalQty and CalTotalWt. The customer code is read as it stands when an
' invoice box is left, so a customer must be entered before any invoice can be accepted.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient

Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Clears the customer details, then reloads them from CS_CUSTOMER for the typed code. The VAT
    ''' rate is refreshed only when a usable customer row was found.
    ''' </summary>
    Private Sub TbxCUST_CODE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxCUST_CODE.Leave
        ' The details are blanked before the lookup, so an empty, unknown, cancelled or failing
        ' code never leaves the previous customer's name and address on screen.
        TbxCUST_NAME.Text = ""
        TbxTNAME.Text = ""
        TbxADDRESS1.Text = ""
        TbxADDRESS2.Text = ""
        '18/7/2007----SELECT CUST_CODE, CUST_NAME, ADDRESS1, ADDRESS2, CANCEL_FLAG  FROM CS_CUSTOMER 
        If TbxCUST_CODE.Text = "" Then Exit Sub
        ' Every Exit Sub inside this Try still runs the Finally block, so the connection is
        ' closed. Those exits skip the GetVAT_Rate call after End Try, which leaves TbxVAT_RATE
        ' unchanged for cancelled, unknown or failing codes.
        Try

            ' sqlconn is a form-level connection shared with the rest of the form. It is opened
            ' here and closed again in Finally on every path.
            sqlconn.Open()
            Dim sqlcmd   As SqlCommand = sqlconn.CreateCommand
            sqlcmd.CommandText = " SELECT CUST_CODE, CUST_NAME, CUST_NAME_THA, ADDRESS1, ADDRESS2, CANCEL_FLAG, CPO_FLAG  " & _
                "		FROM CS_CUSTOMER  " & _
                "		WHERE CUST_CODE = @CUST_CODE"
            ' The code goes in as a parameter, not spliced into the SQL text, so quotes or other
            ' characters in the box cannot change the query.
            sqlcmd.Parameters.AddWithValue("@CUST_CODE", TbxCUST_CODE.Text)

            ' Only the first row returned is read. CUST_CODE is matched by equality, so any
            ' further rows with the same code are ignored.
            Dim dr As SqlDataReader = sqlcmd.ExecuteReader
            If dr.Read = True Then
                ' Any non-null CANCEL_FLAG value counts as cancelled, whatever its content. Only a
                ' database NULL lets the customer through.
                If IsDBNull(dr("CANCEL_FLAG")) = False Then '"สถานะ Cancel --->ใช้ได้แต่เลิกใช่ไหม ??????????????????
                    ' The details were already cleared and stay blank. Focus goes back to the code
                    ' box so the user can correct it.
                    MsgBox("CUST-CODE นี้ได้ถูกยกเลิกแล้ว")
                    TbxCUST_CODE.Focus()
                    Exit Sub
                Else
                    ' The code box is rewritten with the stored CUST_CODE. The shown value
                    ' therefore matches the database spelling, which later IsCustInvoice checks
                    ' read.
                    TbxCUST_CODE.Text = dr("CUST_CODE").ToString          '"รหัสลูกค้า
                    TbxCUST_NAME.Text = dr("CUST_NAME").ToString          '"ชื่อลูกค้า
                    ' CUST_NAME_THA is selected alongside CUST_NAME and is shown in the separate
                    ' Thai-name box. CPO_FLAG is selected but not read here.
                    TbxTNAME.Text = dr("CUST_NAME_THA").ToString          '"ชื่อลูกค้า Thai
                    TbxADDRESS1.Text = dr("ADDRESS1").ToString   '"ทีอยู่บรรทัด 1
                    TbxADDRESS2.Text = dr("ADDRESS2").ToString   '"ทีอยู่บรรทัด 2

                End If
            Else
                ' No row means the code is unknown. The cleared details stay blank and focus
                ' returns to the code box.
                MsgBox("ไม่พบ CUST-CODE นี้")
                TbxCUST_CODE.Focus()
                Exit Sub
            End If
        Catch ex As Exception
            ' Any database error is shown as its message text. Finally still closes the
            ' connection, and the VAT rate is not refreshed.
            MsgBox(ex.Message)
            TbxCUST_CODE.Focus()
            Exit Sub
        Finally
            sqlconn.Close()
        End Try

        '18/7/2007----SELECT  VAT_RATE -> FORMAT  AS FORMAT
        TbxVAT_RATE.Text = GetVAT_Rate()
    End Sub

    ''' <summary>
    ''' Rebuilds line A01 from its invoice number whenever the box loses focus. The order of the
    ''' checks matters: an empty box first, then a free invoice, then IsNotGenInvoice, and otherwise
    ''' the invoice kind that uses a generated size description with spec and weight locked.
    ''' </summary>
    Private Sub TbxA01_INVNO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA01_INVNO.Leave
        '18/7/2007
        If TbxA01_INVNO.Text = "" Then
            ' Label3 is also toggled by the A02 handler, so its visibility follows whichever
            ' line's invoice box was left last.
            Label3.Visible = False
            TbxA01_Desc.Visible = False
            CboA01_Spec.Visible = True
            CboA01_Size.Visible = True

            ' An empty invoice resets the whole line and unlocks spec and weight, whichever
            ' invoice kind was loaded before.
            TbxA01_DONO.Text = ""
            CboA01_Spec.Text = ""
            CboA01_Spec.Properties.Items.Clear()
            CboA01_Size.Text = ""
            CboA01_Size.Properties.Items.Clear()

            TbxA01_QTY.Text = ""
            TbxA01_WT.Text = ""
            TbxA01_PRC.Text = ""
            TbxA01_PRICE.Text = ""
            TbxA01_OAMT.Text = ""
            TbxA01_NAMT.Text = ""
            TbxA01_CAMT.Text = ""

            CboA01_Spec.Enabled = True
            TbxA01_WT.Enabled = True
            '-----------------------------------------------------
            CalAllTotalAmt()
            CalTotalQty()
            CalTotalWt()
            ' Exit Sub skips the shared visibility reset at the end, which this branch has already
            ' done itself.
            Exit Sub
        ElseIf IsFreeInvoice(TbxA01_INVNO.Text.Trim) = True Then
            '2/9/2007
            If TbxA01_INVNO.IsModified Then  'จะทำาเมือ่มีการแก้ไขค่าใน textbox INVNO เท่ัน้
                ' A free invoice has no spec or size to pick, so the line switches to a free-text
                ' description. The DO number is the invoice number itself, the unit is PCS and the
                ' original amount is 0.00, and the totals are recalculated. The block
                ' runs only when the invoice box was modified, so leaving it unchanged keeps the
                ' typed description.
                Label3.Visible = True
                TbxA01_Desc.Visible = True
                CboA01_Spec.Visible = False
                CboA01_Size.Visible = False

                TbxA01_DONO.Text = TbxA01_INVNO.Text
                CboA01_Spec.Text = ""
                CboA01_Spec.Properties.Items.Clear()
                CboA01_Size.Text = ""
                CboA01_Size.Properties.Items.Clear()

                TbxA01_PRC.Text = "PCS"
                TbxA01_OAMT.Text = "0.00"
                TbxA01_Desc.Text = ""

                TbxA01_QTY.Text = ""
                TbxA01_WT.Text = ""
                TbxA01_PRICE.Text = ""
                TbxA01_NAMT.Text = ""
                TbxA01_CAMT.Text = ""
                ' Only weight is unlocked here. The spec combo is hidden for free invoices, so its
                ' Enabled state is left as it was.
                TbxA01_WT.Enabled = True
                '-----------------------------------------------------
                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            End If

        Else
            ' IsNotGenInvoice decides which combo drives the reload test. In this branch an empty
            ' spec triggers a reload. In the other branch an empty size does.
            If IsNotGenInvoice(TbxA01_INVNO.Text.Trim) = True Then
                ' Example: if the user tabs through an unchanged invoice while a spec is already
                ' chosen, both tests are false. Nothing is reloaded, and the chosen spec and the
                ' typed amounts are kept.
                If CboA01_Spec.Text = "" Or TbxA01_INVNO.IsModified Then
                    ' Text was already found non-empty at the top of the handler, so in practice
                    ' the lookup below is what runs.
                    If TbxA01_INVNO.Text = "" Then
                        TbxA01_DONO.Text = ""
                        CboA01_Spec.Text = ""
                        CboA01_Spec.Properties.Items.Clear()
                        CboA01_Size.Text = ""
                        CboA01_Size.Properties.Items.Clear()

                        TbxA01_QTY.Text = ""
                        TbxA01_WT.Text = ""
                        TbxA01_PRC.Text = ""
                        TbxA01_PRICE.Text = ""
                        TbxA01_OAMT.Text = ""
                        TbxA01_NAMT.Text = ""
                        TbxA01_CAMT.Text = ""

                        CboA01_Spec.Enabled = True
                        TbxA01_WT.Enabled = True
                        '-----------------------------------------------------
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        '**ตรวจในตาราง IC_TRAN ให้เห็นเลยชัดเจน
                        '**เพราะกรณีมี GROUP BY INV_TYPE, INV_NO, ITEM_CODE, PRICE >>> จะทำให้เป็น 2 รายการ
                        '**เช็คตาม CS_SALES (INV_TYPE, INV_NO, CUST_CODE)
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA01_INVNO.Text) = True Then
                            ' The DO number is taken from GetVatNO for this invoice. It is blanked
                            ' first only if GetVatNO returns something whose ToString is empty.
                            TbxA01_DONO.Text = GetVatNO(TbxA01_INVNO.Text).ToString
                            CboA01_Spec.Text = ""
                            CboA01_Spec.Properties.Items.Clear()
                            CboA01_Size.Text = ""
                            CboA01_Size.Properties.Items.Clear()

                            TbxA01_QTY.Text = ""
                            TbxA01_WT.Text = ""
                            TbxA01_PRC.Text = ""
                            TbxA01_PRICE.Text = ""
                            TbxA01_OAMT.Text = ""
                            TbxA01_NAMT.Text = ""
                            TbxA01_CAMT.Text = ""

                            ' The spec list is filled only when a DO number came back. The
                            ' untrimmed invoice text is passed here, while the test above used the
                            ' trimmed text.
                            If TbxA01_DONO.Text <> "" And IsNotGenInvoice(TbxA01_INVNO.Text) = True Then
                                ' GenMatSpecForNewData receives the combo itself and fills its
                                ' item list for this invoice.
                                GenMatSpecForNewData(TbxA01_INVNO.Text, CboA01_Spec)
                            Else
                                CboA01_Spec.Text = ""
                                CboA01_Spec.Properties.Items.Clear()

                                CboA01_Size.Text = ""
                                CboA01_Size.Properties.Items.Clear()
                            End If

                            '-----------------------------------------------------
                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()
                        Else
                            ' Rejection shows a message that names the customer code and clears
                            ' the invoice box too. The next leave then takes the empty-invoice
                            ' path.
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA01_INVNO.Text = ""
                            TbxA01_DONO.Text = ""
                            CboA01_Spec.Text = ""
                            CboA01_Spec.Properties.Items.Clear()
                            CboA01_Size.Text = ""
                            CboA01_Size.Properties.Items.Clear()

                            TbxA01_QTY.Text = ""
                            TbxA01_WT.Text = ""
                            TbxA01_PRC.Text = ""
                            TbxA01_PRICE.Text = ""
                            TbxA01_OAMT.Text = ""
                            TbxA01_NAMT.Text = ""
                            TbxA01_CAMT.Text = ""

                            '-----------------------------------------------------
                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                            ' Focus is returned to the now-empty invoice box so the user can type
                            ' another number for this customer.
                            TbxA01_INVNO.Focus()
                        End If
                    End If
                    ' This runs after both the accepted and the rejected outcome, so this invoice
                    ' kind always leaves spec and weight editable.
                    CboA01_Spec.Enabled = True
                    TbxA01_WT.Enabled = True
                End If

            Else
                ' For the other invoice kind, the size combo is the test. An empty size, or an
                ' edited invoice number, forces the size and spec lists to be rebuilt.
                If CboA01_Size.Text = "" Or TbxA01_INVNO.IsModified Then
                    If TbxA01_INVNO.Text = "" Then
                        TbxA01_DONO.Text = ""
                        CboA01_Spec.Text = ""
                        CboA01_Spec.Properties.Items.Clear()
                        CboA01_Size.Text = ""
                        CboA01_Size.Properties.Items.Clear()

                        TbxA01_QTY.Text = ""
                        TbxA01_WT.Text = ""
                        TbxA01_PRC.Text = ""
                        TbxA01_PRICE.Text = ""
                        TbxA01_OAMT.Text = ""
                        TbxA01_NAMT.Text = ""
                        TbxA01_CAMT.Text = ""

                        CboA01_Spec.Enabled = True
                        TbxA01_WT.Enabled = True
                        '-----------------------------------------------------
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        '**ตรวจในตาราง IC_TRAN ให้เห็นเลยชัดเจน
                        '**เพราะกรณีมี GROUP BY INV_TYPE, INV_NO, ITEM_CODE, PRICE >>> จะทำให้เป็น 2 รายการ
                        '**เช็คตาม CS_SALES (INV_TYPE, INV_NO, CUST_CODE)
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA01_INVNO.Text) = True Then
                            ' Same DO number lookup as the branch above. Here, though, the spec
                            ' list is filled without checking whether a DO number came back.
                            TbxA01_DONO.Text = GetVatNO(TbxA01_INVNO.Text).ToString
                            CboA01_Spec.Text = ""
                            CboA01_Spec.Properties.Items.Clear()
                            CboA01_Size.Text = ""
                            CboA01_Size.Properties.Items.Clear()

                            TbxA01_QTY.Text = ""
                            TbxA01_WT.Text = ""
                            TbxA01_PRC.Text = ""
                            TbxA01_PRICE.Text = ""
                            TbxA01_OAMT.Text = ""
                            TbxA01_NAMT.Text = ""
                            TbxA01_CAMT.Text = ""

                            '-----------------------------------------------------
                            GenDescForGenInvoice(TbxA01_INVNO.Text.Trim, CboA01_Size)
                            ' The size description is generated first from the trimmed invoice
                            ' number, and then the spec list is built from the untrimmed text.
                            GenMatSpecForNewData(TbxA01_INVNO.Text, CboA01_Spec)

                            '-----------------------------------------------------
                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                            ' Spec and weight stay locked for this kind of invoice. They are
                            ' unlocked again only when the line is cleared, the invoice is
                            ' rejected, or a free invoice or one accepted by IsNotGenInvoice
                            ' replaces it.
                            CboA01_Spec.Enabled = False
                            TbxA01_WT.Enabled = False
                        Else
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA01_INVNO.Text = ""
                            TbxA01_DONO.Text = ""
                            CboA01_Spec.Text = ""
                            CboA01_Spec.Properties.Items.Clear()
                            CboA01_Size.Text = ""
                            CboA01_Size.Properties.Items.Clear()

                            TbxA01_QTY.Text = ""
                            TbxA01_WT.Text = ""
                            TbxA01_PRC.Text = ""
                            TbxA01_PRICE.Text = ""
                            TbxA01_OAMT.Text = ""
                            TbxA01_NAMT.Text = ""
                            TbxA01_CAMT.Text = ""

                            '-----------------------------------------------------
                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                            ' A rejected number unlocks spec and weight again, so a line locked by
                            ' an earlier invoice of this kind becomes editable.
                            CboA01_Spec.Enabled = True
                            TbxA01_WT.Enabled = True
                            TbxA01_INVNO.Focus()
                        End If
                    End If
                End If
            End If
            ' Reached for every non-empty invoice that is not free, even when both reload tests
            ' were false. Switching a line from a free invoice to a normal one therefore always
            ' brings back the spec and size combos and hides the description box.
            Label3.Visible = False
            TbxA01_Desc.Visible = False
            CboA01_Spec.Visible = True
            CboA01_Size.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Same rules as the A01 handler, applied to the A02 controls. The DO number, spec, size,
    ''' quantity, weight, price and amount boxes all belong to line A02, but Label3 is shared with
    ''' A01.
    ''' </summary>
    Private Sub TbxA02_INVNO_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA02_INVNO.Leave
        '18/7/2007
        If TbxA02_INVNO.Text = "" Then
            ' Hiding Label3 here also hides it for line A01, even if A01 still holds a free
            ' invoice with its description box visible.
            Label3.Visible = False
            TbxA02_Desc.Visible = False
            CboA02_Spec.Visible = True
            CboA02_Size.Visible = True

            TbxA02_DONO.Text = ""
            CboA02_Spec.Text = ""
            CboA02_Spec.Properties.Items.Clear()
            CboA02_Size.Text = ""
            CboA02_Size.Properties.Items.Clear()

            TbxA02_QTY.Text = ""
            TbxA02_WT.Text = ""
            TbxA02_PRC.Text = ""
            TbxA02_PRICE.Text = ""
            TbxA02_OAMT.Text = ""
            TbxA02_NAMT.Text = ""
            TbxA02_CAMT.Text = ""

            CboA02_Spec.Enabled = True
            TbxA02_WT.Enabled = True
            '-----------------------------------------------------
            CalAllTotalAmt()
            CalTotalQty()
            CalTotalWt()
            Exit Sub

        ElseIf IsFreeInvoice(TbxA02_INVNO.Text.Trim) = True Then
            '2/9/2007
            If TbxA02_INVNO.IsModified Then  'จะทำาเมือ่มีการแก้ไขค่าใน textbox INVNO เท่ัน้
                Label3.Visible = True
                TbxA02_Desc.Visible = True
                CboA02_Spec.Visible = False
                CboA02_Size.Visible = False

                ' For a free invoice the DO number is simply the invoice number, with no database
                ' lookup. Free invoices never reach IsCustInvoice, so they are not checked against
                ' the customer.
                TbxA02_DONO.Text = TbxA02_INVNO.Text
                CboA02_Spec.Text = ""
                CboA02_Spec.Properties.Items.Clear()
                CboA02_Size.Text = ""
                CboA02_Size.Properties.Items.Clear()

                TbxA02_PRC.Text = "PCS"
                ' The original amount is fixed at 0.00 for a free invoice. The new and credit
                ' amount boxes are left blank for the user to fill.
                TbxA02_OAMT.Text = "0.00"
                TbxA02_Desc.Text = ""

                TbxA02_QTY.Text = ""
                TbxA02_WT.Text = ""
                TbxA02_PRICE.Text = ""
                TbxA02_NAMT.Text = ""
                TbxA02_CAMT.Text = ""
                TbxA02_WT.Enabled = True
                '-----------------------------------------------------
                CalAllTotalAmt()
                CalTotalQty()
                CalTotalWt()
            End If

        Else
            ' Trimmed text is used for the classification, so leading or trailing spaces do not
            ' change which branch an A02 invoice takes.
            If IsNotGenInvoice(TbxA02_INVNO.Text.Trim) = True Then
                If CboA02_Spec.Text = "" Or TbxA02_INVNO.IsModified Then
                    If TbxA02_INVNO.Text = "" Then
                        TbxA02_DONO.Text = ""
                        CboA02_Spec.Text = ""
                        CboA02_Spec.Properties.Items.Clear()
                        CboA02_Size.Text = ""
                        CboA02_Size.Properties.Items.Clear()

                        TbxA02_QTY.Text = ""
                        TbxA02_WT.Text = ""
                        TbxA02_PRC.Text = ""
                        TbxA02_PRICE.Text = ""
                        TbxA02_OAMT.Text = ""
                        TbxA02_NAMT.Text = ""
                        TbxA02_CAMT.Text = ""

                        CboA02_Spec.Enabled = True
                        TbxA02_WT.Enabled = True
                        '-----------------------------------------------------
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        '**ตรวจในตาราง IC_TRAN ให้เห็นเลยชัดเจน
                        '**เพราะกรณีมี GROUP BY INV_TYPE, INV_NO, ITEM_CODE, PRICE >>> จะทำให้เป็น 2 รายการ
                        '**เช็คตาม CS_SALES (INV_TYPE, INV_NO, CUST_CODE)
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA02_INVNO.Text) = True Then
                            ' GetVatNO's result is shown as the DO number. This happens only when
                            ' IsCustInvoice has accepted the invoice for the customer code
                            ' currently in TbxCUST_CODE.
                            TbxA02_DONO.Text = GetVatNO(TbxA02_INVNO.Text).ToString
                            CboA02_Spec.Text = ""
                            CboA02_Spec.Properties.Items.Clear()
                            CboA02_Size.Text = ""
                            CboA02_Size.Properties.Items.Clear()

                            TbxA02_QTY.Text = ""
                            TbxA02_WT.Text = ""
                            TbxA02_PRC.Text = ""
                            TbxA02_PRICE.Text = ""
                            TbxA02_OAMT.Text = ""
                            TbxA02_NAMT.Text = ""
                            TbxA02_CAMT.Text = ""

                            ' A DO number must be present and the invoice must still pass
                            ' IsNotGenInvoice. Otherwise the spec and size combos stay empty, and
                            ' the user has nothing to pick from.
                            If TbxA02_DONO.Text <> "" And IsNotGenInvoice(TbxA02_INVNO.Text) = True Then
                                GenMatSpecForNewData(TbxA02_INVNO.Text, CboA02_Spec)
                            Else
                                CboA02_Spec.Text = ""
                                CboA02_Spec.Properties.Items.Clear()

                                CboA02_Size.Text = ""
                                CboA02_Size.Properties.Items.Clear()
                            End If
                            '-----------------------------------------------------
                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()
                        Else
                            ' The customer code in the message is the text currently in the box,
                            ' which the customer lookup may have rewritten to the stored spelling.
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA02_INVNO.Text = ""
                            TbxA02_DONO.Text = ""
                            CboA02_Spec.Text = ""
                            CboA02_Spec.Properties.Items.Clear()
                            CboA02_Size.Text = ""
                            CboA02_Size.Properties.Items.Clear()

                            TbxA02_QTY.Text = ""
                            TbxA02_WT.Text = ""
                            TbxA02_PRC.Text = ""
                            TbxA02_PRICE.Text = ""
                            TbxA02_OAMT.Text = ""
                            TbxA02_NAMT.Text = ""
                            TbxA02_CAMT.Text = ""

                            '-----------------------------------------------------
                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                            TbxA02_INVNO.Focus()
                        End If
                    End If
                    ' Spec and weight are unlocked after any reload in this branch, whether the
                    ' invoice was accepted or rejected.
                    CboA02_Spec.Enabled = True
                    TbxA02_WT.Enabled = True
                End If
            Else
                ' Example: an A02 invoice of this kind was loaded and a size chosen. Tabbing out
                ' unchanged keeps that size, while editing the number rebuilds both lists.
                If CboA02_Size.Text = "" Or TbxA02_INVNO.IsModified Then
                    If TbxA02_INVNO.Text = "" Then
                        TbxA02_DONO.Text = ""
                        CboA02_Spec.Text = ""
                        CboA02_Spec.Properties.Items.Clear()
                        CboA02_Size.Text = ""
                        CboA02_Size.Properties.Items.Clear()

                        TbxA02_QTY.Text = ""
                        TbxA02_WT.Text = ""
                        TbxA02_PRC.Text = ""
                        TbxA02_PRICE.Text = ""
                        TbxA02_OAMT.Text = ""
                        TbxA02_NAMT.Text = ""
                        TbxA02_CAMT.Text = ""

                        CboA02_Spec.Enabled = True
                        TbxA02_WT.Enabled = True
                        '-----------------------------------------------------
                        CalAllTotalAmt()
                        CalTotalQty()
                        CalTotalWt()
                    Else
                        '**ตรวจในตาราง IC_TRAN ให้เห็นเลยชัดเจน
                        '**เพราะกรณีมี GROUP BY INV_TYPE, INV_NO, ITEM_CODE, PRICE >>> จะทำให้เป็น 2 รายการ
                        '**เช็คตาม CS_SALES (INV_TYPE, INV_NO, CUST_CODE)
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA02_INVNO.Text) = True Then
                            TbxA02_DONO.Text = GetVatNO(TbxA02_INVNO.Text).ToString
                            CboA02_Spec.Text = ""
                            CboA02_Spec.Properties.Items.Clear()
                            CboA02_Size.Text = ""
                            CboA02_Size.Properties.Items.Clear()

                            TbxA02_QTY.Text = ""
                            TbxA02_WT.Text = ""
                            TbxA02_PRC.Text = ""
                            TbxA02_PRICE.Text = ""
                            TbxA02_OAMT.Text = ""
                            TbxA02_NAMT.Text = ""
                            TbxA02_CAMT.Text = ""
                            '-----------------------------------------------------
                            GenDescForGenInvoice(TbxA02_INVNO.Text.Trim, CboA02_Size)
                            GenMatSpecForNewData(TbxA02_INVNO.Text, CboA02_Spec)

                            '-----------------------------------------------------
                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                            ' Locked after loading, so the spec and weight that come from this
                            ' invoice cannot be edited while it stays on line A02.
                            CboA02_Spec.Enabled = False
                            TbxA02_WT.Enabled = False
                        Else
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA02_INVNO.Text = ""
                            TbxA02_DONO.Text = ""
                            CboA02_Spec.Text = ""
                            CboA02_Spec.Properties.Items.Clear()
                            CboA02_Size.Text = ""
                            CboA02_Size.Properties.Items.Clear()

                            TbxA02_QTY.Text = ""
                            TbxA02_WT.Text = ""
                            TbxA02_PRC.Text = ""
                            TbxA02_PRICE.Text = ""
                            TbxA02_OAMT.Text = ""
                            TbxA02_NAMT.Text = ""
                            TbxA02_CAMT.Text = ""

                            '-----------------------------------------------------
                            CalAllTotalAmt()
                            CalTotalQty()
                            CalTotalWt()

                            ' Unlocks spec and weight that an earlier invoice of this kind on A02
                            ' may have locked, before focus goes back to the cleared box.
                            CboA02_Spec.Enabled = True
                            TbxA02_WT.Enabled = True
                            TbxA02_INVNO.Focus()
                        End If
                    End If
                End If
            End If
            ' Restores the normal spec and size combos for line A02 on every non-empty, non-free
            ' invoice. This also hides the shared Label3 for line A01.
            Label3.Visible = False
            TbxA02_Desc.Visible = False
            CboA02_Spec.Visible = True
            CboA02_Size.Visible = True
        End If
    End Sub

End Class
