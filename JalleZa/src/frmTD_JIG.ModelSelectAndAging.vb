' Handles the user-interface events of the jig form: it keeps read-only count boxes from holding
' focus, shows hidden debug and demo checkboxes, rearranges the product panel, and colors count
' boxes by whether their value went up or down. It also works out the cartridge model and type,
' and runs a timed aging loop. Each count TextChanged handler compares the new text with a field
' of PreCnt_PD1 and then stores the new value there, so PreCnt_PD1 always holds the last shown
' counts. The radio handlers all end in UpdateCartType, which sets the shared CartType field and
' shows its name; UpdateCartTypeWindow does the same from frmModelSelect's controls.
' AutoAgingTimer counts AutoAgingCnt down on each tick and calls RunProcess when it reaches zero.
Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------Common Parameters---------------------------------------------------------

#Region "Form Event Handle"
#Region "General Events"
    ''' <summary>
    ''' Moving focus to the panel whenever this count box gets it keeps the caret out of the box, so
    ''' the box works as a display only; the other IQC and re-test count handlers below use the same
    ''' redirect.
    ''' </summary>
    Private Sub txbR3CntIQC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbR3CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    Private Sub txbR4CntIQC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbR4CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub
    Private Sub txbR5CntIQC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbR5CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub
    Private Sub txbR6CntIQC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbR6CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub
    Private Sub txbR7CntIQC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbR7CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub
    Private Sub txbR8CntIQC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbR8CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub
    Private Sub txbR9CntIQC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbR9CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub
    Private Sub txbR10CntIQC_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbR10CntIQC.GotFocus
        pnlIQCDisp.Focus()
    End Sub
    Private Sub txbReTotalCnt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbReTotalCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    ''' <summary>
    ''' If Focus = txtReOk then Focus == panel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txbReOkCnt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbReOkCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub

    ''' <summary>
    ''' If Focus = txtReNg then Focus == panel
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txbReNgCnt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbReNgCnt.GotFocus
        pnlIQCDisp.Focus()
    End Sub
    ''' <summary>
    ''' Double-clicking this label is the only shown way to reveal or hide ckbLogDetail; hiding the
    ''' box leaves its checked state, and so ShowDetailLog, unchanged.
    ''' </summary>
    Private Sub lblOntime_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOntime.DoubleClick
        'Show check box Log detail
        If ckbLogDetail.Visible Then
            ckbLogDetail.Visible = False
        Else
            ckbLogDetail.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Both branches assign, so ShowDetailLog always matches the checkbox after any change, in
    ''' either direction.
    ''' </summary>
    Private Sub ckbLogDetail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbLogDetail.CheckedChanged
        If ckbLogDetail.Checked = True Then
            ShowDetailLog = True
        Else
            ShowDetailLog = False
        End If
    End Sub
    ''' <summary>
    ''' Works like the log-detail toggle above: a double-click flips the visibility of the demo-mode
    ''' checkbox, and the mode flag keeps its current value.
    ''' </summary>
    Private Sub lblMesureDelaytime_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMesureDelaytime.DoubleClick
        'Show check box Run Demo
        If ckbRunDemoMode.Visible Then
            ckbRunDemoMode.Visible = False
        Else
            ckbRunDemoMode.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' RunDemoMode is written on every change, so it follows the checkbox exactly; other code reads
    ''' the flag rather than the control.
    ''' </summary>
    Private Sub ckbRunDemoMode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckbRunDemoMode.CheckedChanged

        If ckbRunDemoMode.Checked = True Then
            RunDemoMode = True 'Run PLC with manual
        Else
            RunDemoMode = False
        End If
    End Sub

    ''' <summary>
    ''' Any change of text, including clearing the box, paints it red; nothing in these handlers
    ''' sets the color back.
    ''' </summary>
    Private Sub txbValueError_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txbValueError.TextChanged
        txbValueError.ForeColor = Color.Red
    End Sub

    ''' <summary>
    ''' When checked, three label and textbox pairs move 106 pixels left (for example 202 to 96 and
    ''' 406 to 300) to make room for gpbCheckGrade. When unchecked, they go back and the group is
    ''' hidden. ckbUseModelSelect moves the same six controls to the same two positions the opposite
    ''' way round, so whichever box was toggled last decides the layout.
    ''' </summary>
    Private Sub ckbUseInfoInput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUseInfoInput.CheckedChanged
        If ckbUseInfoInput.Checked = True Then
            lblGradePD1.Location = New System.Drawing.Size(96, 29)
            txbGradePD1.Location = New System.Drawing.Size(300, 14)
            lblCapacitorPD1.Location = New System.Drawing.Size(96, 136)
            txbCapacitorPD1.Location = New System.Drawing.Size(300, 121)
            lblCartridgePD1.Location = New System.Drawing.Size(39, 243)
            txbCartridgePD1.Location = New System.Drawing.Size(300, 228)
            gpbCheckGrade.Visible = True
        Else
            lblGradePD1.Location = New System.Drawing.Size(202, 29)
            txbGradePD1.Location = New System.Drawing.Size(406, 14)
            lblCapacitorPD1.Location = New System.Drawing.Size(202, 136)
            txbCapacitorPD1.Location = New System.Drawing.Size(406, 121)
            lblCartridgePD1.Location = New System.Drawing.Size(145, 243)
            txbCartridgePD1.Location = New System.Drawing.Size(406, 228)
            gpbCheckGrade.Visible = False
        End If

        ' Refresh repaints each moved control at once instead of waiting for the next paint
        ' message, so the layout does not show half-moved.
        lblGradePD1.Refresh()
        txbGradePD1.Refresh()
        lblCapacitorPD1.Refresh()
        txbCapacitorPD1.Refresh()
        lblCartridgePD1.Refresh()
        txbCartridgePD1.Refresh()
        gpbCheckGrade.Refresh()
    End Sub

    ''' <summary>
    ''' After a grade is picked, focus goes to the serial-number box so the next typed or scanned
    ''' input lands there; the capacitor combo does the same.
    ''' </summary>
    Private Sub cboGrade_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGrade.SelectedIndexChanged
        txbPV_SN.Focus()
    End Sub

    Private Sub cboCapacitor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCapacitor.SelectedIndexChanged
        txbPV_SN.Focus()
    End Sub

    Private Sub gpbProduct1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gpbProduct1.Enter
        ' Focus jumps to the serial box only when manual info input is off and auto-measure is on;
        ' in any other state, focus stays where the user put it inside the group.
        If (ckbUseInfoInput.Checked = False) And (chbAutoMeasure.Checked = True) Then
            txbPV_SN.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Red means the count rose and blue means it fell since the last change; an equal value keeps
    ''' the current color. Example: the stored value is 10 and the text becomes "11", so the box
    ''' goes red and 11 is stored. The comparison uses Double but storage uses CLng, which rounds to
    ''' the nearest whole number.
    ''' </summary>
    Private Sub txbTotalCntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbTotalCntPD1.TextChanged
        If CType(txbTotalCntPD1.Text, Double) > PreCnt_PD1.TotalCnt Then
            txbTotalCntPD1.ForeColor = Color.Red
        ElseIf CType(txbTotalCntPD1.Text, Double) < PreCnt_PD1.TotalCnt Then
            txbTotalCntPD1.ForeColor = Color.Blue
        End If
        ' Storing the value after the comparison is what makes the next change compare against
        ' this one; swapping the order would make every comparison equal.
        PreCnt_PD1.TotalCnt = CLng(txbTotalCntPD1.Text)
        txbTotalCntPD1.Refresh()
    End Sub

    ''' <summary>
    ''' Same rise-red, fall-blue rule as the total count, tracked in PreCnt_PD1.OKCnt.
    ''' </summary>
    Private Sub txbOkCntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbOkCntPD1.TextChanged
        If CType(txbOkCntPD1.Text, Double) > PreCnt_PD1.OKCnt Then
            txbOkCntPD1.ForeColor = Color.Red
        ElseIf CType(txbOkCntPD1.Text, Double) < PreCnt_PD1.OKCnt Then
            txbOkCntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.OKCnt = CLng(txbOkCntPD1.Text)
        txbOkCntPD1.Refresh()
    End Sub

    ''' <summary>
    ''' Same coloring rule, tracked in PreCnt_PD1.NGCnt.
    ''' </summary>
    Private Sub txbNgCntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbNgCntPD1.TextChanged
        If CType(txbNgCntPD1.Text, Double) > PreCnt_PD1.NGCnt Then
            txbNgCntPD1.ForeColor = Color.Red
        ElseIf CType(txbNgCntPD1.Text, Double) < PreCnt_PD1.NGCnt Then
            txbNgCntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.NGCnt = CLng(txbNgCntPD1.Text)
        txbNgCntPD1.Refresh()
    End Sub


    ''' <summary>
    ''' Same coloring rule for the Pro count, with PreCnt_PD1.ProCnt as the previous value.
    ''' </summary>
    Private Sub txbProCntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbProCntPD1.TextChanged
        If CType(txbProCntPD1.Text, Double) > PreCnt_PD1.ProCnt Then
            txbProCntPD1.ForeColor = Color.Red
        ElseIf CType(txbProCntPD1.Text, Double) < PreCnt_PD1.ProCnt Then
            txbProCntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.ProCnt = CLng(txbProCntPD1.Text)
        txbProCntPD1.Refresh()
    End Sub
    ''' <summary>
    ''' Same coloring rule for the Lux count, held in PreCnt_PD1.LuxCnt.
    ''' </summary>
    Private Sub txbLuxCntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbLuxCntPD1.TextChanged
        If CType(txbLuxCntPD1.Text, Double) > PreCnt_PD1.LuxCnt Then
            txbLuxCntPD1.ForeColor = Color.Red
        ElseIf CType(txbLuxCntPD1.Text, Double) < PreCnt_PD1.LuxCnt Then
            txbLuxCntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.LuxCnt = CLng(txbLuxCntPD1.Text)
        txbLuxCntPD1.Refresh()
    End Sub
    ''' <summary>
    ''' Same coloring rule for the Eye count, held in PreCnt_PD1.EyeCnt.
    ''' </summary>
    Private Sub txbEyeCntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbEyeCntPD1.TextChanged
        If CType(txbEyeCntPD1.Text, Double) > PreCnt_PD1.EyeCnt Then
            txbEyeCntPD1.ForeColor = Color.Red
        ElseIf CType(txbEyeCntPD1.Text, Double) < PreCnt_PD1.EyeCnt Then
            txbEyeCntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.EyeCnt = CLng(txbEyeCntPD1.Text)
        txbEyeCntPD1.Refresh()
    End Sub

    ''' <summary>
    ''' The R1 to R10 handlers below repeat the same rule, each with its own field R1Cnt to R10Cnt
    ''' in PreCnt_PD1.
    ''' </summary>
    Private Sub txbR1CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR1CntPD1.TextChanged
        If CType(txbR1CntPD1.Text, Double) > PreCnt_PD1.R1Cnt Then
            txbR1CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR1CntPD1.Text, Double) < PreCnt_PD1.R1Cnt Then
            txbR1CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R1Cnt = CLng(txbR1CntPD1.Text)
        txbR1CntPD1.Refresh()
    End Sub
    Private Sub txbR2CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR2CntPD1.TextChanged
        If CType(txbR2CntPD1.Text, Double) > PreCnt_PD1.R2Cnt Then
            txbR2CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR2CntPD1.Text, Double) < PreCnt_PD1.R2Cnt Then
            txbR2CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R2Cnt = CLng(txbR2CntPD1.Text)
        txbR2CntPD1.Refresh()
    End Sub

    Private Sub txbR3CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR3CntPD1.TextChanged
        If CType(txbR3CntPD1.Text, Double) > PreCnt_PD1.R3Cnt Then
            txbR3CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR3CntPD1.Text, Double) < PreCnt_PD1.R3Cnt Then
            txbR3CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R3Cnt = CLng(txbR3CntPD1.Text)
        txbR3CntPD1.Refresh()
    End Sub
    Private Sub txbR4CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR4CntPD1.TextChanged
        If CType(txbR4CntPD1.Text, Double) > PreCnt_PD1.R4Cnt Then
            txbR4CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR4CntPD1.Text, Double) < PreCnt_PD1.R4Cnt Then
            txbR4CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R4Cnt = CLng(txbR4CntPD1.Text)
        txbR4CntPD1.Refresh()
    End Sub
    Private Sub txbR5CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR5CntPD1.TextChanged
        If CType(txbR5CntPD1.Text, Double) > PreCnt_PD1.R5Cnt Then
            txbR5CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR5CntPD1.Text, Double) < PreCnt_PD1.R5Cnt Then
            txbR5CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R5Cnt = CLng(txbR5CntPD1.Text)
        txbR5CntPD1.Refresh()
    End Sub
    Private Sub txbR6CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR6CntPD1.TextChanged
        If CType(txbR6CntPD1.Text, Double) > PreCnt_PD1.R6Cnt Then
            txbR6CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR6CntPD1.Text, Double) < PreCnt_PD1.R6Cnt Then
            txbR6CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R6Cnt = CLng(txbR6CntPD1.Text)
        txbR6CntPD1.Refresh()
    End Sub
    Private Sub txbR7CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR7CntPD1.TextChanged
        If CType(txbR7CntPD1.Text, Double) > PreCnt_PD1.R7Cnt Then
            txbR7CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR7CntPD1.Text, Double) < PreCnt_PD1.R7Cnt Then
            txbR7CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R7Cnt = CLng(txbR7CntPD1.Text)
        txbR7CntPD1.Refresh()
    End Sub
    Private Sub txbR8CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR8CntPD1.TextChanged
        If CType(txbR8CntPD1.Text, Double) > PreCnt_PD1.R8Cnt Then
            txbR8CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR8CntPD1.Text, Double) < PreCnt_PD1.R8Cnt Then
            txbR8CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R8Cnt = CLng(txbR8CntPD1.Text)
        txbR8CntPD1.Refresh()
    End Sub
    Private Sub txbR9CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR9CntPD1.TextChanged
        If CType(txbR9CntPD1.Text, Double) > PreCnt_PD1.R9Cnt Then
            txbR9CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR9CntPD1.Text, Double) < PreCnt_PD1.R9Cnt Then
            txbR9CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R9Cnt = CLng(txbR9CntPD1.Text)
        txbR9CntPD1.Refresh()
    End Sub
    Private Sub txbR10CntPD1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbR10CntPD1.TextChanged
        If CType(txbR10CntPD1.Text, Double) > PreCnt_PD1.R10Cnt Then
            txbR10CntPD1.ForeColor = Color.Red
        ElseIf CType(txbR10CntPD1.Text, Double) < PreCnt_PD1.R10Cnt Then
            txbR10CntPD1.ForeColor = Color.Blue
        End If
        PreCnt_PD1.R10Cnt = CLng(txbR10CntPD1.Text)
        txbR10CntPD1.Refresh()
    End Sub
    ''' <summary>
    ''' Derives CartType from the main form's radio buttons, starting from CART_NONE so that any
    ''' combination not matched leaves NONE. With grade change on, both a model and a type must be
    ''' checked. With it off, only the model counts and the type is forced to eye. Example: Lux
    ''' checked with no type gives NONE when grade change is on, but LUX_EYE when it is off.
    ''' </summary>
    Public Sub UpdateCartType()
        CartType = CART_TYPE.CART_NONE
        If ckbUseGradeChange.Checked Then
            If rdbModelPro.Checked And rdbTypeFace.Checked Then
                CartType = CART_TYPE.PRO_FACE
            ElseIf rdbModelPro.Checked And rdbTypeEye.Checked Then
                CartType = CART_TYPE.PRO_EYE
            ElseIf rdbModelLux.Checked And rdbTypeFace.Checked Then
                CartType = CART_TYPE.LUX_FACE
            ElseIf rdbModelLux.Checked And rdbTypeEye.Checked Then
                CartType = CART_TYPE.LUX_EYE
            End If
        Else
            If rdbModelPro.Checked Then
                CartType = CART_TYPE.PRO_EYE
            ElseIf rdbModelLux.Checked Then
                CartType = CART_TYPE.LUX_EYE
            End If
        End If
        ' CartTypeName is indexed by the chosen CartType, so CART_NONE also shows its own entry
        ' and the box is never left stale.
        Me.txbModelSelect.Text = CartTypeName(CartType)
        Me.txbModelSelect.Refresh()
    End Sub
    ''' <summary>
    ''' Same mapping as UpdateCartType, but it reads the radio buttons on frmModelSelect and writes
    ''' to that form's model box; both methods write the one shared CartType field, so the last one
    ''' called wins.
    ''' </summary>
    Public Sub UpdateCartTypeWindow()
        CartType = CART_TYPE.CART_NONE
        If ckbUseGradeChange.Checked Then
            If frmModelSelect.rdbModelProWindow.Checked And frmModelSelect.rdbTypeFaceWindow.Checked Then
                CartType = CART_TYPE.PRO_FACE
            ElseIf frmModelSelect.rdbModelProWindow.Checked And frmModelSelect.rdbTypeEyeWindow.Checked Then
                CartType = CART_TYPE.PRO_EYE
            ElseIf frmModelSelect.rdbModelLuxWindow.Checked And frmModelSelect.rdbTypeFaceWindow.Checked Then
                CartType = CART_TYPE.LUX_FACE
            ElseIf frmModelSelect.rdbModelLuxWindow.Checked And frmModelSelect.rdbTypeEyeWindow.Checked Then
                CartType = CART_TYPE.LUX_EYE
            End If
        Else
            If frmModelSelect.rdbModelProWindow.Checked Then
                CartType = CART_TYPE.PRO_EYE
            ElseIf frmModelSelect.rdbModelLuxWindow.Checked Then
                CartType = CART_TYPE.LUX_EYE
            End If
        End If
        frmModelSelect.txbModelSelectWindow.Text = CartTypeName(CartType)
        frmModelSelect.txbModelSelectWindow.Refresh()

        ' In grade-change mode, when only one of the two groups has a choice, the title asks for
        ' the other one. When neither group is checked, the title is left as it was.
        If ckbUseGradeChange.Checked Then
            If frmModelSelect.rdbModelProWindow.Checked = True Or frmModelSelect.rdbModelLuxWindow.Checked = True Then
                If frmModelSelect.rdbTypeFaceWindow.Checked = False And frmModelSelect.rdbTypeEyeWindow.Checked = False Then
                    frmModelSelect.lblModelSelectTitle.Text = "카트리지 타입을 선택해주세요!"
                End If
            ElseIf frmModelSelect.rdbTypeFaceWindow.Checked = True Or frmModelSelect.rdbTypeEyeWindow.Checked = True Then
                If frmModelSelect.rdbModelProWindow.Checked = False And frmModelSelect.rdbModelLuxWindow.Checked = False Then
                    frmModelSelect.lblModelSelectTitle.Text = "카트리지 모델을 선택해주세요!"
                End If
            End If
        End If
        ' A finished choice always ends with the completion text, which overrides any prompt set
        ' just above, and the whole selection form is repainted.
        If CartType <> CART_TYPE.CART_NONE Then
            frmModelSelect.lblModelSelectTitle.Text = "  사양 선택이 완료되었습니다!"
            frmModelSelect.Refresh()
        End If
    End Sub
    ''' <summary>
    ''' Moves the model and type panels on this form and on frmModelSelect together, and shows the
    ''' type panels only in grade-change mode; with it off, the model panel shifts to take the type
    ''' panel's place. The stored CartType is not recomputed here; it changes on the next radio
    ''' change that calls UpdateCartType.
    ''' </summary>
    Private Sub ckbUseGradeChange_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUseGradeChange.CheckedChanged
        If ckbUseGradeChange.Checked Then
            pnlModelSelect.Location = New System.Drawing.Size(6, 148)
            pnlTypeSelect.Location = New System.Drawing.Size(6, 180)
            pnlTypeSelect.Visible = True

            frmModelSelect.pnlModelSelectWindow.Location = New System.Drawing.Size(1, 312)
            frmModelSelect.pnlTypeSelectWindow.Location = New System.Drawing.Size(1, 412)
            frmModelSelect.pnlTypeSelectWindow.Visible = True
            gpbCartType.Text = "카트리지 모델 선택 설정"
        Else
            pnlModelSelect.Location = New System.Drawing.Size(6, 164)
            pnlTypeSelect.Visible = False

            frmModelSelect.pnlModelSelectWindow.Location = New System.Drawing.Size(1, 362)
            frmModelSelect.pnlTypeSelectWindow.Visible = False
            gpbCartType.Text = "EYE 카트리지 모델 선택 설정"
        End If
        gpbCartType.Refresh()
        pnlModelSelect.Refresh()
        pnlTypeSelect.Refresh()

        frmModelSelect.pnlModelSelectWindow.Refresh()
        frmModelSelect.pnlTypeSelectWindow.Refresh()
        frmModelSelect.pnlTypeSelectWindow.Refresh()
    End Sub

    ''' <summary>
    ''' The selected button is drawn red and the unselected one black, and CartType is then
    ''' recomputed. CheckedChanged also fires on the button that loses its check, so the recompute
    ''' can run twice for one click, with the same final result.
    ''' </summary>
    Private Sub rdbModelPro_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbModelPro.CheckedChanged
        If rdbModelPro.Checked = True Then
            rdbModelPro.ForeColor = Color.Red
        Else
            rdbModelPro.ForeColor = Color.Black
        End If
        rdbModelPro.Refresh()
        UpdateCartType()
    End Sub

    ''' <summary>
    ''' Same highlight and recompute for the Lux model button.
    ''' </summary>
    Private Sub rdbModelLux_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbModelLux.CheckedChanged
        If rdbModelLux.Checked = True Then
            rdbModelLux.ForeColor = Color.Red
        Else
            rdbModelLux.ForeColor = Color.Black
        End If
        rdbModelLux.Refresh()
        UpdateCartType()
    End Sub

    ''' <summary>
    ''' Same highlight and recompute for the face type button; the type only affects CartType in
    ''' grade-change mode.
    ''' </summary>
    Private Sub rdbTypeFace_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbTypeFace.CheckedChanged
        If rdbTypeFace.Checked = True Then
            rdbTypeFace.ForeColor = Color.Red
        Else
            rdbTypeFace.ForeColor = Color.Black
        End If
        rdbTypeFace.Refresh()
        UpdateCartType()
    End Sub

    ''' <summary>
    ''' Same highlight and recompute for the eye type button.
    ''' </summary>
    Private Sub rdbTypeEye_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbTypeEye.CheckedChanged
        If rdbTypeEye.Checked = True Then
            rdbTypeEye.ForeColor = Color.Red
        Else
            rdbTypeEye.ForeColor = Color.Black
        End If
        rdbTypeEye.Refresh()
        UpdateCartType()
    End Sub
    ''' <summary>
    ''' Checked puts the product fields in their right-hand positions and hides the cartridge-type
    ''' group; unchecked moves them left and shows the group. These are the reverse of the
    ''' ckbUseInfoInput positions.
    ''' </summary>
    Private Sub ckbUseModelSelect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckbUseModelSelect.CheckedChanged
        If ckbUseModelSelect.Checked Then
            lblGradePD1.Location = New System.Drawing.Size(202, 29)
            txbGradePD1.Location = New System.Drawing.Size(406, 14)
            lblCapacitorPD1.Location = New System.Drawing.Size(202, 136)
            txbCapacitorPD1.Location = New System.Drawing.Size(406, 121)
            lblCartridgePD1.Location = New System.Drawing.Size(145, 243)
            txbCartridgePD1.Location = New System.Drawing.Size(406, 228)
            gpbCartType.Visible = False
        Else
            lblGradePD1.Location = New System.Drawing.Size(96, 29)
            txbGradePD1.Location = New System.Drawing.Size(300, 14)
            lblCapacitorPD1.Location = New System.Drawing.Size(96, 136)
            txbCapacitorPD1.Location = New System.Drawing.Size(300, 121)
            lblCartridgePD1.Location = New System.Drawing.Size(39, 243)
            txbCartridgePD1.Location = New System.Drawing.Size(300, 228)
            gpbCartType.Visible = True
        End If

        lblGradePD1.Refresh()
        txbGradePD1.Refresh()
        lblCapacitorPD1.Refresh()
        txbCapacitorPD1.Refresh()
        lblCartridgePD1.Refresh()
        txbCartridgePD1.Refresh()
        gpbCartType.Refresh()
    End Sub
#End Region
#Region "Auto Aging"
    ''' <summary>
    ''' Each tick lowers the countdown by one and shows it; a tick that finds it at zero instead
    ''' reloads the interval and runs one process. Example: with an interval of "5", the run is
    ''' followed by ticks showing 4, 3, 2, 1 and 0, and the sixth tick runs again, so one run
    ''' happens every six ticks.
    ''' </summary>
    Private Sub AutoAgingTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoAgingTimer.Tick
        If AutoAgingCnt > 0 Then
            AutoAgingCnt -= 1
            txbAgingWait.Text = CStr(AutoAgingCnt)
            txbAgingWait.Refresh()
        Else
            ' Val gives 0 for text that is not numeric, and with 0 every tick runs the process.
            AutoAgingCnt = CLng(Val(txbAutoInterval.Text))

            txbAgingWait.Text = CStr(AutoAgingCnt)
            txbAgingWait.Refresh()
            ' Disabling the timer around RunProcess stops further ticks from being raised while
            ' the run is busy, for example if it pumps messages. The shot count goes up only after
            ' the run returns.
            AutoAgingTimer.Enabled = False

            Call RunProcess()
            txbShotCnt.Text = CStr(CDbl(txbShotCnt.Text) + 1)

            AutoAgingTimer.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' The button caption is the running state: the start caption enables the timer, and any other
    ''' caption stops it. Stopping resets AutoAgingCnt to 0, so the first tick after the next start
    ''' runs the process at once.
    ''' </summary>
    Private Sub btnAutoAging_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoAging.Click
        If btnAutoAging.Text = "자동시작" Then
            AutoAgingTimer.Enabled = True
            btnAutoAging.Text = "자동멈춤"
        Else
            AutoAgingTimer.Enabled = False
            btnAutoAging.Text = "자동시작"
            AutoAgingCnt = 0
        End If
        btnAutoAging.Refresh()
    End Sub
#End Region
#End Region
End Class
