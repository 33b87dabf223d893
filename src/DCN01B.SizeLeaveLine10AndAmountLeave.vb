Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    Private Sub CboA10_Size_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboA10_Size.Leave

        Dim mat_code As String

        ' The invoice number decides the route: the first branch needs a spec to build a material
        ' code, and the gen-invoice branch reads details from the invoice using the size combo
        ' itself.
        If IsNotGenInvoice(TbxA10_INVNO.Text.Trim) Then 'not gen invoice
            ' Nothing is loaded until an invoice number and a real spec (not blank, not "NONE")
            ' are present, because FindMatCode needs both.
            If TbxA10_INVNO.Text = "" Or CboA10_Spec.Text = "" Or CboA10_Spec.Text = "" Or CboA10_Spec.Text = "NONE" Then
                Exit Sub
            End If

            If CboA10_Size.Text = "" Then
                Exit Sub
            Else
                ' Example: if the last run saw size "A", the combo still reads "A" and the price
                ' box holds a value, the lookup is skipped; changing the combo to "B" forces a
                ' reload.
                If TbxA10_PRICE.Text.Trim = "" Or a10_size_text <> CboA10_Size.Text Then
                    mat_code = FindMatCode(TbxA10_INVNO.Text.Trim, CboA10_Spec.Text.Trim, CboA10_Size.Text.Trim)
                    Try
                        InvNoBoxCheck(TbxA10_INVNO, TbxA10_DONO, mat_code, CboA10_Size.Text, TbxA10_QTY, TbxA10_WT, TbxA10_PRC, TbxA10_PRICE, TbxA10_OAMT, TbxA10_NAMT, TbxA10_CAMT)
                    Catch ex As Exception
                        ' A failed lookup only shows the message, so the boxes keep whatever
                        ' InvNoBoxCheck had written before the exception.
                        MsgBox(ex.Message)
                    End Try
                End If
            End If
        Else 'gen invoice
            If TbxA10_INVNO.Text = "" Then
                Exit Sub
            Else
                ' "NONE" counts as no size on this route: the line's value boxes are emptied and
                ' the form totals are recomputed.
                If CboA10_Size.Text = "NONE" Then
                    MsgBox("Please select Mat Size 10" & vbCr & "กรุณาเลือก Mat Size 10")
                    TbxA10_QTY.Text = ""
                    TbxA10_WT.Text = ""
                    TbxA10_PRC.Text = ""
                    TbxA10_PRICE.Text = ""
                    TbxA10_OAMT.Text = ""
                    TbxA10_NAMT.Text = ""
                    TbxA10_CAMT.Text = ""
                    ' The totals must be recomputed after the boxes are cleared, or they would
                    ' still include this line's old amounts, quantity and weight.
                    CalAllTotalAmt()
                    CalTotalQty()
                    CalTotalWt()
                Else
                    If TbxA10_PRICE.Text.Trim = "" Or a10_size_text <> CboA10_Size.Text Then
                        Try
                            ' This route passes no weight box, so TbxA10_WT is left as it was when
                            ' details are loaded from the invoice.
                            GetDetailForGenInvoice(TbxA10_INVNO, TbxA10_DONO, CboA10_Size, TbxA10_QTY, TbxA10_PRC, TbxA10_PRICE, TbxA10_OAMT, TbxA10_NAMT, TbxA10_CAMT)
                        Catch ex As Exception
                            MsgBox(ex.Message)
                        End Try
                    End If
                End If

            End If
        End If

        ' Reached only when no Exit Sub ran, so an early exit keeps the previously remembered size
        ' and the next leave still compares against it.
        a10_size_text = CboA10_Size.Text

    End Sub

    ''' <summary>
    ''' Each line's handler also listens to TbxVAT_RATE.Leave, so leaving the VAT rate box runs all
    ''' ten handlers and recalculates every line, with the VAT box passed as the control left.
    ''' </summary>
    Private Sub TbxA01_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA01_QTY.Leave, TbxA01_PRC.Leave, TbxA01_WT.Leave, TbxVAT_RATE.Leave, TbxA01_PRICE.Leave
        ' The cast requires each handled control to be a DevExpress TextEdit; any other sender
        ' throws InvalidCastException here.
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA01_QTY, TbxA01_WT, TbxA01_PRC, TbxA01_PRICE, TbxA01_OAMT, TbxA01_NAMT, TbxA01_CAMT, ctrlA)
    End Sub
    Private Sub TbxA02_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA02_QTY.Leave, TbxA02_PRC.Leave, TbxA02_WT.Leave, TbxVAT_RATE.Leave, TbxA02_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA02_QTY, TbxA02_WT, TbxA02_PRC, TbxA02_PRICE, TbxA02_OAMT, TbxA02_NAMT, TbxA02_CAMT, ctrlA)
    End Sub
    Private Sub TbxA03_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA03_QTY.Leave, TbxA03_PRC.Leave, TbxA03_WT.Leave, TbxVAT_RATE.Leave, TbxA03_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA03_QTY, TbxA03_WT, TbxA03_PRC, TbxA03_PRICE, TbxA03_OAMT, TbxA03_NAMT, TbxA03_CAMT, ctrlA)
    End Sub
    Private Sub TbxA04_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA04_QTY.Leave, TbxA04_PRC.Leave, TbxA04_WT.Leave, TbxVAT_RATE.Leave, TbxA04_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA04_QTY, TbxA04_WT, TbxA04_PRC, TbxA04_PRICE, TbxA04_OAMT, TbxA04_NAMT, TbxA04_CAMT, ctrlA)
    End Sub
    Private Sub TbxA05_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA05_QTY.Leave, TbxA05_PRC.Leave, TbxA05_WT.Leave, TbxVAT_RATE.Leave, TbxA05_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA05_QTY, TbxA05_WT, TbxA05_PRC, TbxA05_PRICE, TbxA05_OAMT, TbxA05_NAMT, TbxA05_CAMT, ctrlA)
    End Sub
    Private Sub TbxA06_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA06_QTY.Leave, TbxA06_PRC.Leave, TbxA06_WT.Leave, TbxVAT_RATE.Leave, TbxA06_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA06_QTY, TbxA06_WT, TbxA06_PRC, TbxA06_PRICE, TbxA06_OAMT, TbxA06_NAMT, TbxA06_CAMT, ctrlA)
    End Sub
    Private Sub TbxA07_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA07_QTY.Leave, TbxA07_PRC.Leave, TbxA07_WT.Leave, TbxVAT_RATE.Leave, TbxA07_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA07_QTY, TbxA07_WT, TbxA07_PRC, TbxA07_PRICE, TbxA07_OAMT, TbxA07_NAMT, TbxA07_CAMT, ctrlA)
    End Sub
    Private Sub TbxA08_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA08_QTY.Leave, TbxA08_PRC.Leave, TbxA08_WT.Leave, TbxVAT_RATE.Leave, TbxA08_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA08_QTY, TbxA08_WT, TbxA08_PRC, TbxA08_PRICE, TbxA08_OAMT, TbxA08_NAMT, TbxA08_CAMT, ctrlA)
    End Sub
    Private Sub TbxA09_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA09_QTY.Leave, TbxA09_PRC.Leave, TbxA09_WT.Leave, TbxVAT_RATE.Leave, TbxA09_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA09_QTY, TbxA09_WT, TbxA09_PRC, TbxA09_PRICE, TbxA09_OAMT, TbxA09_NAMT, TbxA09_CAMT, ctrlA)
    End Sub
    Private Sub TbxA10_QTY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA10_QTY.Leave, TbxA10_PRC.Leave, TbxA10_WT.Leave, TbxVAT_RATE.Leave, TbxA10_PRICE.Leave
        Dim ctrlA As DevExpress.XtraEditors.TextEdit = CType(sender, DevExpress.XtraEditors.TextEdit)
        CalPrice1(TbxA10_QTY, TbxA10_WT, TbxA10_PRC, TbxA10_PRICE, TbxA10_OAMT, TbxA10_NAMT, TbxA10_CAMT, ctrlA)
    End Sub

    'OAMT
    Private Sub TbxA01_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA01_OAMT.Leave
        ' The box that lost focus is passed again as the last argument, here OAMT, alongside the
        ' line's OAMT, NAMT and CAMT boxes.
        CalPrice2(TbxA01_OAMT, TbxA01_NAMT, TbxA01_CAMT, TbxA01_OAMT)
    End Sub
    Private Sub TbxA02_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA02_OAMT.Leave
        CalPrice2(TbxA02_OAMT, TbxA02_NAMT, TbxA02_CAMT, TbxA02_OAMT)
    End Sub
    Private Sub TbxA03_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA03_OAMT.Leave
        CalPrice2(TbxA03_OAMT, TbxA03_NAMT, TbxA03_CAMT, TbxA03_OAMT)
    End Sub
    Private Sub TbxA04_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA04_OAMT.Leave
        CalPrice2(TbxA04_OAMT, TbxA04_NAMT, TbxA04_CAMT, TbxA04_OAMT)
    End Sub
    Private Sub TbxA05_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA05_OAMT.Leave
        CalPrice2(TbxA05_OAMT, TbxA05_NAMT, TbxA05_CAMT, TbxA05_OAMT)
    End Sub
    Private Sub TbxA06_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA06_OAMT.Leave
        CalPrice2(TbxA06_OAMT, TbxA06_NAMT, TbxA06_CAMT, TbxA06_OAMT)
    End Sub
    Private Sub TbxA07_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA07_OAMT.Leave
        CalPrice2(TbxA07_OAMT, TbxA07_NAMT, TbxA07_CAMT, TbxA07_OAMT)
    End Sub
    Private Sub TbxA08_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA08_OAMT.Leave
        CalPrice2(TbxA08_OAMT, TbxA08_NAMT, TbxA08_CAMT, TbxA08_OAMT)
    End Sub
    Private Sub TbxA09_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA09_OAMT.Leave
        CalPrice2(TbxA09_OAMT, TbxA09_NAMT, TbxA09_CAMT, TbxA09_OAMT)
    End Sub
    Private Sub TbxA10_OAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA10_OAMT.Leave
        CalPrice2(TbxA10_OAMT, TbxA10_NAMT, TbxA10_CAMT, TbxA10_OAMT)
    End Sub

    'NAMT
    Private Sub TbxA01_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA01_NAMT.Leave
        ' Same call as the OAMT handler except that NAMT is passed as the box left, so CalPrice2
        ' receives which amount was edited.
        CalPrice2(TbxA01_OAMT, TbxA01_NAMT, TbxA01_CAMT, TbxA01_NAMT)
    End Sub
    Private Sub TbxA02_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA02_NAMT.Leave
        CalPrice2(TbxA02_OAMT, TbxA02_NAMT, TbxA02_CAMT, TbxA02_NAMT)
    End Sub
    Private Sub TbxA03_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA03_NAMT.Leave
        CalPrice2(TbxA03_OAMT, TbxA03_NAMT, TbxA03_CAMT, TbxA03_NAMT)
    End Sub
    Private Sub TbxA04_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA04_NAMT.Leave
        CalPrice2(TbxA04_OAMT, TbxA04_NAMT, TbxA04_CAMT, TbxA04_NAMT)
    End Sub
    Private Sub TbxA05_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA05_NAMT.Leave
        CalPrice2(TbxA05_OAMT, TbxA05_NAMT, TbxA05_CAMT, TbxA05_NAMT)
    End Sub
    Private Sub TbxA06_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA06_NAMT.Leave
        CalPrice2(TbxA06_OAMT, TbxA06_NAMT, TbxA06_CAMT, TbxA06_NAMT)
    End Sub
    Private Sub TbxA07_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA07_NAMT.Leave
        CalPrice2(TbxA07_OAMT, TbxA07_NAMT, TbxA07_CAMT, TbxA07_NAMT)
    End Sub
    Private Sub TbxA08_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA08_NAMT.Leave
        CalPrice2(TbxA08_OAMT, TbxA08_NAMT, TbxA08_CAMT, TbxA08_NAMT)
    End Sub
    Private Sub TbxA09_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA09_NAMT.Leave
        CalPrice2(TbxA09_OAMT, TbxA09_NAMT, TbxA09_CAMT, TbxA09_NAMT)
    End Sub
    Private Sub TbxA10_NAMT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TbxA10_NAMT.Leave
        CalPrice2(TbxA10_OAMT, TbxA10_NAMT, TbxA10_CAMT, TbxA10_NAMT)
    End Sub

    ''' <summary>
    ''' Resets the form for a new document: clears the screen, drops the DN/CN choice, re-enables
    ''' the update button and empties the document number.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        ClearScreen()
        RdbDN.Checked = False
        RdbCN.Checked = False
        BtnUpdate.Enabled = True
        TbxDC_NO.Text = ""
        ' Focus returns to the document number box so the next entry starts there.
        TbxDC_NO.Focus()
    End Sub

End Class
