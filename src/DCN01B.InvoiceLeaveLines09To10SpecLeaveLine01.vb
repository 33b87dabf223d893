Imports System.Data.OleDb
Imports TALRAZO.ClsConnDB
Imports TALRAZO.ClsFncDisp
Imports TALRAZO.ClsCheckData
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors.TextEdit
Imports DevExpress.XtraEditors
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Partial Public Class DCN01B
    Inherits System.Windows.Forms.Form

    Private Sub TbxA09_INVNO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxA09_INVNO.Leave
        ' A blank number puts the line back to its plain layout (spec and size combos shown,
        ' description hidden), unlocks spec and weight and leaves before any lookup. The compare
        ' is exact, so a number of only spaces skips this and goes on, trimmed, to the checks
        ' below.
        If TbxA09_INVNO.Text = "" Then
            Label3.Visible = False
            TbxA09_Desc.Visible = False
            CboA09_Spec.Visible = True
            CboA09_Size.Visible = True
            TbxA09_DONO.Text = ""
            CboA09_Spec.Text = ""
            CboA09_Spec.Properties.Items.Clear()
            CboA09_Size.Text = ""
            CboA09_Size.Properties.Items.Clear()
            TbxA09_QTY.Text = ""
            TbxA09_WT.Text = ""
            TbxA09_PRC.Text = ""
            TbxA09_PRICE.Text = ""
            TbxA09_OAMT.Text = ""
            TbxA09_NAMT.Text = ""
            TbxA09_CAMT.Text = ""
            CboA09_Spec.Enabled = True
            TbxA09_WT.Enabled = True
            Call CalAllTotalAmt()
            Call CalTotalQty()
            Call CalTotalWt()
            Exit Sub
        End If

        ' Free invoices are tested first, so a number that IsFreeInvoice accepts never reaches the
        ' customer check or the spec and size loaders.
        If IsFreeInvoice(TbxA09_INVNO.Text.Trim) Then
            ' IsModified gates the reset, so tabbing through a free number that was not edited
            ' keeps the description, quantity and price the user already typed.
            If TbxA09_INVNO.IsModified Then
                Label3.Visible = True
                TbxA09_Desc.Visible = True
                CboA09_Spec.Visible = False
                CboA09_Size.Visible = False
                ' On this path the DO box copies the invoice number as typed instead of taking a
                ' value from GetVatNO.
                TbxA09_DONO.Text = TbxA09_INVNO.Text

                CboA09_Spec.Text = ""
                CboA09_Spec.Properties.Items.Clear()
                CboA09_Size.Text = ""
                CboA09_Size.Properties.Items.Clear()
                ' The unit defaults to PCS and the original amount starts at 0.00. The totals
                ' are then recalculated.
                TbxA09_PRC.Text = "PCS"
                TbxA09_OAMT.Text = "0.00"
                TbxA09_Desc.Text = ""
                TbxA09_QTY.Text = ""
                TbxA09_WT.Text = ""
                TbxA09_PRICE.Text = ""
                TbxA09_NAMT.Text = ""
                TbxA09_CAMT.Text = ""
                ' Only weight is unlocked here. The spec combo is hidden instead, and its Enabled
                ' state is left as it was.
                TbxA09_WT.Enabled = True
                Call CalAllTotalAmt()
                Call CalTotalQty()
                Call CalTotalWt()
            End If
        Else
            ' IsNotGenInvoice gets the trimmed number here, but the later calls on this path pass
            ' the text untrimmed.
            If IsNotGenInvoice(TbxA09_INVNO.Text.Trim) Then
                ' The line is rebuilt when no spec is chosen yet or the number was edited. Leaving
                ' an unchanged number whose spec is already set keeps the line as it is, so a
                ' return visit to the box does not wipe what was entered.
                If CboA09_Spec.Text = "" Or TbxA09_INVNO.IsModified Then
                    If Not TbxA09_INVNO.Text = "" Then
                        ' The number must belong to the customer in TbxCUST_CODE before anything
                        ' is loaded. Otherwise the not-found branch below blanks the line.
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA09_INVNO.Text) Then
                            ' GetVatNO's result becomes the DO text, and the test below loads
                            ' specs only if that text is not empty.
                            TbxA09_DONO.Text = GetVatNO(TbxA09_INVNO.Text).ToString
                            CboA09_Spec.Text = ""
                            CboA09_Spec.Properties.Items.Clear()
                            CboA09_Size.Text = ""
                            CboA09_Size.Properties.Items.Clear()
                            TbxA09_QTY.Text = ""
                            TbxA09_WT.Text = ""
                            TbxA09_PRC.Text = ""
                            TbxA09_PRICE.Text = ""
                            TbxA09_OAMT.Text = ""
                            TbxA09_NAMT.Text = ""
                            TbxA09_CAMT.Text = ""
                            ' Specs are loaded only when a DO number came back. With an empty DO,
                            ' both combos stay empty and the user has no spec or size to choose.
                            If Not TbxA09_DONO.Text = "" And IsNotGenInvoice(TbxA09_INVNO.Text) Then
                                GenMatSpecForNewData(TbxA09_INVNO.Text, CboA09_Spec)
                            Else
                                CboA09_Spec.Text = ""
                                CboA09_Spec.Properties.Items.Clear()
                                CboA09_Size.Text = ""
                                CboA09_Size.Properties.Items.Clear()
                            End If
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                        Else
                            ' The message says this invoice number was not found for the shown
                            ' customer. The box is then blanked and given focus again, so the line
                            ' stays empty until a number that passes IsCustInvoice is entered.
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA09_INVNO.Text = ""
                            TbxA09_DONO.Text = ""
                            CboA09_Spec.Text = ""
                            CboA09_Spec.Properties.Items.Clear()
                            CboA09_Size.Text = ""
                            CboA09_Size.Properties.Items.Clear()
                            TbxA09_QTY.Text = ""
                            TbxA09_WT.Text = ""
                            TbxA09_PRC.Text = ""
                            TbxA09_PRICE.Text = ""
                            TbxA09_OAMT.Text = ""
                            TbxA09_NAMT.Text = ""
                            TbxA09_CAMT.Text = ""
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            TbxA09_INVNO.Focus()
                        End If
                    Else
                        TbxA09_DONO.Text = ""
                        CboA09_Spec.Text = ""
                        CboA09_Spec.Properties.Items.Clear()
                        CboA09_Size.Text = ""
                        CboA09_Size.Properties.Items.Clear()
                        TbxA09_QTY.Text = ""
                        TbxA09_WT.Text = ""
                        TbxA09_PRC.Text = ""
                        TbxA09_PRICE.Text = ""
                        TbxA09_OAMT.Text = ""
                        TbxA09_NAMT.Text = ""
                        TbxA09_CAMT.Text = ""
                        CboA09_Spec.Enabled = True
                        TbxA09_WT.Enabled = True
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                    ' Whichever branch ran above, a line on this path ends with spec and weight
                    ' unlocked. This undoes the lock the other path sets when the number changes
                    ' from that kind to this one.
                    CboA09_Spec.Enabled = True
                    TbxA09_WT.Enabled = True
                End If
                ' These visibility settings also run when the rebuild above was skipped, so
                ' leaving the box on this path always shows the spec and size combos.
                Label3.Visible = False
                TbxA09_Desc.Visible = False
                CboA09_Spec.Visible = True
                CboA09_Size.Visible = True
            Else
                ' For the remaining numbers, an empty size combo, not an empty spec combo,
                ' triggers a reload of an unedited number, since the spec combo is locked on this
                ' path.
                If CboA09_Size.Text = "" Or TbxA09_INVNO.IsModified Then
                    If Not TbxA09_INVNO.Text = "" Then
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA09_INVNO.Text) Then
                            ' Unlike the other path, there is no test on the DO text here. The
                            ' size and spec lists are loaded whatever GetVatNO returned.
                            TbxA09_DONO.Text = GetVatNO(TbxA09_INVNO.Text).ToString
                            CboA09_Spec.Text = ""
                            CboA09_Spec.Properties.Items.Clear()
                            CboA09_Size.Text = ""
                            CboA09_Size.Properties.Items.Clear()
                            TbxA09_QTY.Text = ""
                            TbxA09_WT.Text = ""
                            TbxA09_PRC.Text = ""
                            TbxA09_PRICE.Text = ""
                            TbxA09_OAMT.Text = ""
                            TbxA09_NAMT.Text = ""
                            TbxA09_CAMT.Text = ""
                            ' Size descriptions load before the spec list. Spec and weight are
                            ' then disabled, and only the empty-number, not-found, blank-invoice
                            ' and free-invoice paths enable them again.
                            Call GenDescForGenInvoice(TbxA09_INVNO.Text.Trim, CboA09_Size)
                            Call GenMatSpecForNewData(TbxA09_INVNO.Text, CboA09_Spec)
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            CboA09_Spec.Enabled = False
                            TbxA09_WT.Enabled = False
                        Else
                            ' Same not-found handling as the other path, except that this branch
                            ' itself unlocks spec and weight, because a success on this path may
                            ' have left them locked.
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA09_INVNO.Text = ""
                            TbxA09_DONO.Text = ""
                            CboA09_Spec.Text = ""
                            CboA09_Spec.Properties.Items.Clear()
                            CboA09_Size.Text = ""
                            CboA09_Size.Properties.Items.Clear()
                            TbxA09_QTY.Text = ""
                            TbxA09_WT.Text = ""
                            TbxA09_PRC.Text = ""
                            TbxA09_PRICE.Text = ""
                            TbxA09_OAMT.Text = ""
                            TbxA09_NAMT.Text = ""
                            TbxA09_CAMT.Text = ""
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            CboA09_Spec.Enabled = True
                            TbxA09_WT.Enabled = True
                            TbxA09_INVNO.Focus()
                        End If
                    Else
                        ' Here the spec and weight unlock comes before the totals, and no shared
                        ' unlock follows as it does on the other path.
                        TbxA09_DONO.Text = ""
                        CboA09_Spec.Text = ""
                        CboA09_Spec.Properties.Items.Clear()
                        CboA09_Size.Text = ""
                        CboA09_Size.Properties.Items.Clear()
                        TbxA09_QTY.Text = ""
                        TbxA09_WT.Text = ""
                        TbxA09_PRC.Text = ""
                        TbxA09_PRICE.Text = ""
                        TbxA09_OAMT.Text = ""
                        TbxA09_NAMT.Text = ""
                        TbxA09_CAMT.Text = ""
                        CboA09_Spec.Enabled = True
                        TbxA09_WT.Enabled = True
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                End If
                ' The description box and Label3 are hidden again, so a line that was on the free
                ' path returns to the combo layout once its number is of this kind.
                Label3.Visible = False
                TbxA09_Desc.Visible = False
                CboA09_Spec.Visible = True
                CboA09_Size.Visible = True
            End If
        End If
    End Sub

    Private Sub TbxA10_INVNO_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TbxA10_INVNO.Leave
        If TbxA10_INVNO.Text = "" Then
            Label3.Visible = False
            TbxA10_Desc.Visible = False
            CboA10_Spec.Visible = True
            CboA10_Size.Visible = True
            TbxA10_DONO.Text = ""
            CboA10_Spec.Text = ""
            CboA10_Spec.Properties.Items.Clear()
            CboA10_Size.Text = ""
            CboA10_Size.Properties.Items.Clear()
            TbxA10_QTY.Text = ""
            TbxA10_WT.Text = ""
            TbxA10_PRC.Text = ""
            TbxA10_PRICE.Text = ""
            TbxA10_OAMT.Text = ""
            TbxA10_NAMT.Text = ""
            TbxA10_CAMT.Text = ""
            CboA10_Spec.Enabled = True
            TbxA10_WT.Enabled = True
            Call CalAllTotalAmt()
            Call CalTotalQty()
            Call CalTotalWt()
            Exit Sub
        End If

        If IsFreeInvoice(TbxA10_INVNO.Text.Trim) Then
            If TbxA10_INVNO.IsModified Then
                Label3.Visible = True
                TbxA10_Desc.Visible = True
                CboA10_Spec.Visible = False
                CboA10_Size.Visible = False
                TbxA10_DONO.Text = TbxA10_INVNO.Text

                CboA10_Spec.Text = ""
                CboA10_Spec.Properties.Items.Clear()
                CboA10_Size.Text = ""
                CboA10_Size.Properties.Items.Clear()
                TbxA10_PRC.Text = "PCS"
                TbxA10_OAMT.Text = "0.00"
                TbxA10_Desc.Text = ""
                TbxA10_QTY.Text = ""
                TbxA10_WT.Text = ""
                TbxA10_PRICE.Text = ""
                TbxA10_NAMT.Text = ""
                TbxA10_CAMT.Text = ""
                TbxA10_WT.Enabled = True
                Call CalAllTotalAmt()
                Call CalTotalQty()
                Call CalTotalWt()
            End If
        Else
            If IsNotGenInvoice(TbxA10_INVNO.Text.Trim) Then
                If CboA10_Spec.Text = "" Or TbxA10_INVNO.IsModified Then
                    If Not TbxA10_INVNO.Text = "" Then
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA10_INVNO.Text) Then
                            TbxA10_DONO.Text = GetVatNO(TbxA10_INVNO.Text).ToString
                            CboA10_Spec.Text = ""
                            CboA10_Spec.Properties.Items.Clear()
                            CboA10_Size.Text = ""
                            CboA10_Size.Properties.Items.Clear()
                            TbxA10_QTY.Text = ""
                            TbxA10_WT.Text = ""
                            TbxA10_PRC.Text = ""
                            TbxA10_PRICE.Text = ""
                            TbxA10_OAMT.Text = ""
                            TbxA10_NAMT.Text = ""
                            TbxA10_CAMT.Text = ""
                            If Not TbxA10_DONO.Text = "" And IsNotGenInvoice(TbxA10_INVNO.Text) Then
                                GenMatSpecForNewData(TbxA10_INVNO.Text, CboA10_Spec)
                            Else
                                CboA10_Spec.Text = ""
                                CboA10_Spec.Properties.Items.Clear()
                                CboA10_Size.Text = ""
                                CboA10_Size.Properties.Items.Clear()
                            End If
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                        Else
                            ' The not-found message names the current customer code, then the line
                            ' is blanked and focus returns to the invoice box.
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA10_INVNO.Text = ""
                            TbxA10_DONO.Text = ""
                            CboA10_Spec.Text = ""
                            CboA10_Spec.Properties.Items.Clear()
                            CboA10_Size.Text = ""
                            CboA10_Size.Properties.Items.Clear()
                            TbxA10_QTY.Text = ""
                            TbxA10_WT.Text = ""
                            TbxA10_PRC.Text = ""
                            TbxA10_PRICE.Text = ""
                            TbxA10_OAMT.Text = ""
                            TbxA10_NAMT.Text = ""
                            TbxA10_CAMT.Text = ""
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            TbxA10_INVNO.Focus()
                        End If
                    Else
                        TbxA10_DONO.Text = ""
                        CboA10_Spec.Text = ""
                        CboA10_Spec.Properties.Items.Clear()
                        CboA10_Size.Text = ""
                        CboA10_Size.Properties.Items.Clear()
                        TbxA10_QTY.Text = ""
                        TbxA10_WT.Text = ""
                        TbxA10_PRC.Text = ""
                        TbxA10_PRICE.Text = ""
                        TbxA10_OAMT.Text = ""
                        TbxA10_NAMT.Text = ""
                        TbxA10_CAMT.Text = ""
                        CboA10_Spec.Enabled = True
                        TbxA10_WT.Enabled = True
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                    ' Spec and weight end unlocked on this path, whichever inner branch ran.
                    CboA10_Spec.Enabled = True
                    TbxA10_WT.Enabled = True
                End If
                Label3.Visible = False
                TbxA10_Desc.Visible = False
                CboA10_Spec.Visible = True
                CboA10_Size.Visible = True
            Else
                ' For numbers outside both tests, the size combo's emptiness decides whether an
                ' unedited number is reloaded.
                If CboA10_Size.Text = "" Or TbxA10_INVNO.IsModified Then
                    If Not TbxA10_INVNO.Text = "" Then
                        If IsCustInvoice(TbxCUST_CODE.Text, TbxA10_INVNO.Text) Then
                            TbxA10_DONO.Text = GetVatNO(TbxA10_INVNO.Text).ToString
                            CboA10_Spec.Text = ""
                            CboA10_Spec.Properties.Items.Clear()
                            CboA10_Size.Text = ""
                            CboA10_Size.Properties.Items.Clear()
                            TbxA10_QTY.Text = ""
                            TbxA10_WT.Text = ""
                            TbxA10_PRC.Text = ""
                            TbxA10_PRICE.Text = ""
                            TbxA10_OAMT.Text = ""
                            TbxA10_NAMT.Text = ""
                            TbxA10_CAMT.Text = ""
                            ' Size descriptions load first and specs second, then both spec and
                            ' weight are locked after the totals are recalculated.
                            Call GenDescForGenInvoice(TbxA10_INVNO.Text.Trim, CboA10_Size)
                            Call GenMatSpecForNewData(TbxA10_INVNO.Text, CboA10_Spec)
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            CboA10_Spec.Enabled = False
                            TbxA10_WT.Enabled = False
                        Else
                            MsgBox("ไม่พบ Invoice No นี้ สำหรับลูกค้า " & TbxCUST_CODE.Text)
                            TbxA10_INVNO.Text = ""
                            TbxA10_DONO.Text = ""
                            CboA10_Spec.Text = ""
                            CboA10_Spec.Properties.Items.Clear()
                            CboA10_Size.Text = ""
                            CboA10_Size.Properties.Items.Clear()
                            TbxA10_QTY.Text = ""
                            TbxA10_WT.Text = ""
                            TbxA10_PRC.Text = ""
                            TbxA10_PRICE.Text = ""
                            TbxA10_OAMT.Text = ""
                            TbxA10_NAMT.Text = ""
                            TbxA10_CAMT.Text = ""
                            Call CalAllTotalAmt()
                            Call CalTotalQty()
                            Call CalTotalWt()
                            ' Unlocks spec and weight that a previous successful load on this path
                            ' may have locked.
                            CboA10_Spec.Enabled = True
                            TbxA10_WT.Enabled = True
                            TbxA10_INVNO.Focus()
                        End If
                    Else
                        TbxA10_DONO.Text = ""
                        CboA10_Spec.Text = ""
                        CboA10_Spec.Properties.Items.Clear()
                        CboA10_Size.Text = ""
                        CboA10_Size.Properties.Items.Clear()
                        TbxA10_QTY.Text = ""
                        TbxA10_WT.Text = ""
                        TbxA10_PRC.Text = ""
                        TbxA10_PRICE.Text = ""
                        TbxA10_OAMT.Text = ""
                        TbxA10_NAMT.Text = ""
                        TbxA10_CAMT.Text = ""
                        CboA10_Spec.Enabled = True
                        TbxA10_WT.Enabled = True
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                End If
                Label3.Visible = False
                TbxA10_Desc.Visible = False
                CboA10_Spec.Visible = True
                CboA10_Size.Visible = True
            End If
        End If
    End Sub

    Private Sub CboA01_Spec_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboA01_Spec.Leave
        Dim i_mat As Integer, s_mat As String, k_mat As String
        If IsFreeInvoice(TbxA01_INVNO.Text.Trim) Then

            Exit Sub
        End If
        ' Only numbers IsNotGenInvoice accepts get the keep-the-size handling. Any other number
        ' just reloads sizes through the final branch, with no clearing in this handler and no
        ' recalculation of totals.
        If IsNotGenInvoice(TbxA01_INVNO.Text) Then
            ' The chosen size is kept by its text, with or without a DC number.
            If TbxDC_NO.Text = "" Then
                ' The literal spec "NONE" is refused: the user is asked to select a spec, and the
                ' size list and the line's amounts are cleared before the handler returns.
                If CboA01_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 1")
                    CboA01_Size.Text = ""
                    CboA01_Size.Properties.Items.Clear()
                    TbxA01_QTY.Text = ""
                    TbxA01_WT.Text = ""
                    TbxA01_PRC.Text = ""
                    TbxA01_PRICE.Text = ""
                    TbxA01_OAMT.Text = ""
                    TbxA01_NAMT.Text = ""
                    TbxA01_CAMT.Text = ""
                    Call CalAllTotalAmt()
                    Call CalTotalQty()
                    Call CalTotalWt()
                    Exit Sub
                Else
                    ' The chosen size is looked up by its text in the rebuilt list. A value of -1
                    ' means no size was chosen or the new spec has no such size, and the row's
                    ' amounts are cleared instead.
                    i_mat = CboA01_Size.SelectedIndex
                    ' The size text is saved before the combo is wiped, because the old index does
                    ' not fit the rebuilt list. Example: old list {"10","12","16"} with "12"
                    ' chosen gives i_mat 1. A new list {"12","16"} gives IndexOf("12") = 0, so
                    ' index 0 is chosen. A new list {"16"} gives -1, so the amounts are cleared.
                    Dim sizeText As String = CboA01_Size.Text
                    CboA01_Size.Text = ""
                    CboA01_Size.Properties.Items.Clear()
                    k_mat = FindMatCode(TbxA01_INVNO.Text.Trim, CboA01_Spec.Text.Trim, CboA01_Size.Text.Trim)

                    Call GenMatSizeForNewData(TbxA01_INVNO.Text.Trim, CboA01_Spec.Text.Trim, CboA01_Size)
                    ' When nothing was selected, i_mat stays -1 from SelectedIndex and the lookup
                    ' is skipped.
                    If Not i_mat = -1 Then i_mat = CboA01_Size.Properties.Items.IndexOf(sizeText)
                    If Not i_mat = -1 Then
                        ' This handler leaves the line's quantity and amount boxes as they were
                        ' when the size is found again, and only recalculates the form totals.
                        CboA01_Size.SelectedIndex = i_mat
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    Else
                        TbxA01_QTY.Text = ""
                        TbxA01_WT.Text = ""
                        TbxA01_PRC.Text = ""
                        TbxA01_PRICE.Text = ""
                        TbxA01_OAMT.Text = ""
                        TbxA01_NAMT.Text = ""
                        TbxA01_CAMT.Text = ""
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                End If
            Else
                ' With a DC number the same "NONE" refusal applies: same message, same clearing,
                ' same early return.
                If CboA01_Spec.Text = "NONE" Then
                    MsgBox("กรุณาเลือก Mat Spec 1")
                    CboA01_Size.Text = ""
                    CboA01_Size.Properties.Items.Clear()
                    TbxA01_QTY.Text = ""
                    TbxA01_WT.Text = ""
                    TbxA01_PRC.Text = ""
                    TbxA01_PRICE.Text = ""
                    TbxA01_OAMT.Text = ""
                    TbxA01_NAMT.Text = ""
                    TbxA01_CAMT.Text = ""
                    Call CalAllTotalAmt()
                    Call CalTotalQty()
                    Call CalTotalWt()
                    Exit Sub
                Else
                    ' On this branch the size is put back by text without checking it against the
                    ' rebuilt items, so it is written back even if the new spec's list lacks it.
                    ' Only an empty size clears the line's amounts.
                    s_mat = CboA01_Size.Text
                    CboA01_Size.Text = ""
                    CboA01_Size.Properties.Items.Clear()
                    k_mat = FindMatCode(TbxA01_INVNO.Text.Trim, CboA01_Spec.Text.Trim, CboA01_Size.Text.Trim)
                    Call GenMatSizeForNewData(TbxA01_INVNO.Text.Trim, CboA01_Spec.Text.Trim, CboA01_Size)
                    If Not s_mat = "" Then
                        CboA01_Size.Text = s_mat
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    Else
                        TbxA01_QTY.Text = ""
                        TbxA01_WT.Text = ""
                        TbxA01_PRC.Text = ""
                        TbxA01_PRICE.Text = ""
                        TbxA01_OAMT.Text = ""
                        TbxA01_NAMT.Text = ""
                        TbxA01_CAMT.Text = ""
                        Call CalAllTotalAmt()
                        Call CalTotalQty()
                        Call CalTotalWt()
                    End If
                End If
            End If
        Else
            ' Numbers outside both invoice tests skip the "NONE" check and the size restore. Sizes
            ' are regenerated for the current spec, and the combo's text and the line's amounts
            ' are left untouched.
            k_mat = FindMatCode(TbxA01_INVNO.Text.Trim, CboA01_Spec.Text.Trim, CboA01_Size.Text.Trim)
            Call GenMatSizeForNewData(TbxA01_INVNO.Text.Trim, CboA01_Spec.Text.Trim, CboA01_Size)
        End If

    End Sub
End Class
