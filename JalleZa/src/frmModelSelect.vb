' Shows a prompt for the operator to pick a cartridge model (Pro or Lux) and type (Face or Eye),
' blinks its title, and closes itself once a cartridge type is held. Each time it is shown,
' frmTD_JIG.CartType is reset to CART_NONE and all four radio buttons are cleared and enabled.
' Every radio button change recolors the button and calls frmTD_JIG.UpdateCartTypeWindow.
' RegMeasure.MeasureGrade disables some choices: EYE disables Face when grade change is on, and
' LUX makes Pro and Face exclude each other.
Imports System.ComponentModel

Public Class frmModelSelect
    ''' <summary>
    ''' Counts consecutive timer ticks on which CartType is not CART_NONE, and is reset to 0 on
    ''' Shown or whenever CartType returns to CART_NONE.
    ''' </summary>
    Private CloseTIme As Integer
    Private Sub frmModelSelect_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ModelSelectTimer.Enabled = True

    End Sub

    Private Sub frmModelSelect_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Stopping the timer here keeps a later tick from calling Close on a form that is already
        ' closing.
        ModelSelectTimer.Enabled = False
    End Sub

    Private Sub frmModelSelect_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

    Private Sub frmModelSelect_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        If frmTD_JIG.ckbUseGradeChange.Checked = True Then
            lblModelSelectTitle.Text = "카트리지 사양을 선택해주세요!"
        Else
            lblModelSelectTitle.Text = "카트리지 모델을 선택해주세요!"
        End If

        lblModelSelectTitle.Refresh()

        txbModelSelectWindow.BackColor = Color.White
        txbModelSelectWindow.Text = "입력 대기"
        txbModelSelectWindow.Refresh()

        ' Clearing CartType before the timer runs stops a type left over from an earlier showing
        ' from closing the form at once.
        frmTD_JIG.CartType = frmTD_JIG.CART_TYPE.CART_NONE
        CloseTIme = 0

        rdbModelProWindow.Checked = False
        rdbModelLuxWindow.Checked = False
        rdbTypeFaceWindow.Checked = False
        rdbTypeEyeWindow.Checked = False
        ' The focus starts on the status box: a radio button that takes it with none checked checks itself.
        ActiveControl = txbModelSelectWindow

        rdbModelProWindow.Enabled = True
        rdbModelLuxWindow.Enabled = True
        rdbTypeFaceWindow.Enabled = True
        rdbTypeEyeWindow.Enabled = True

        rdbModelProWindow.Refresh()
        rdbModelLuxWindow.Refresh()
        rdbTypeFaceWindow.Refresh()
        rdbTypeEyeWindow.Refresh()

        ModelSelectTimer.Enabled = True

        ' Only EYE changes anything here. The PRO and LUX cases leave all four buttons enabled.
        If frmTD_JIG.ckbUseGradeChange.Checked = True Then
            Select Case RegMeasure.MeasureGrade
                Case "PRO"
                    Exit Select
                Case "LUX"
                    Exit Select
                Case "EYE"
                    rdbTypeFaceWindow.Enabled = False
            End Select
        End If

    End Sub

    Private Sub ModelSelectTimer_Tick(sender As Object, e As EventArgs) Handles ModelSelectTimer.Tick
        If lblModelSelectTitle.ForeColor = Color.Blue Then
            lblModelSelectTitle.ForeColor = Color.Red
        Else
            lblModelSelectTitle.ForeColor = Color.Blue
        End If

        ' The type must hold for two ticks in a row. For example, if tick one sees a type,
        ' CloseTIme becomes 1, and tick two makes it 2 and closes the form. If tick two sees
        ' CART_NONE instead, the count restarts at 0.
        If frmTD_JIG.CartType <> frmTD_JIG.CART_TYPE.CART_NONE Then
            CloseTIme = CloseTIme + 1
            If CloseTIme = 2 Then
                Me.Close()
            End If
        Else
            CloseTIme = 0
        End If
    End Sub

    Private Sub rdbModelProWindow_CheckedChanged(sender As Object, e As EventArgs) Handles rdbModelProWindow.CheckedChanged
        If rdbModelProWindow.Checked = True Then
            rdbModelProWindow.ForeColor = Color.Red
            txbModelSelectWindow.BackColor = Color.Gold

            ' This check does not depend on ckbUseGradeChange, so the Pro and Face exclusion under
            ' LUX applies in both modes.
            If RegMeasure.MeasureGrade = "LUX" Then
                rdbTypeFaceWindow.Enabled = False
            End If
        Else
            rdbModelProWindow.ForeColor = Color.Black

            If RegMeasure.MeasureGrade = "LUX" Then
                rdbTypeFaceWindow.Enabled = True
            End If
        End If

        rdbModelProWindow.Refresh()

        ' Runs on both check and uncheck, because switching a radio button raises CheckedChanged
        ' on the one losing the check as well as the one gaining it.
        frmTD_JIG.UpdateCartTypeWindow()
    End Sub

    Private Sub rdbModelLuxWindow_CheckedChanged(sender As Object, e As EventArgs) Handles rdbModelLuxWindow.CheckedChanged
        If rdbModelLuxWindow.Checked = True Then
            rdbModelLuxWindow.ForeColor = Color.Red
            ' Gold marks Pro and Silver marks Lux. The Face and Eye handlers leave this color
            ' unchanged.
            txbModelSelectWindow.BackColor = Color.Silver

        Else
            rdbModelLuxWindow.ForeColor = Color.Black

        End If

        rdbModelLuxWindow.Refresh()

        frmTD_JIG.UpdateCartTypeWindow()
    End Sub

    Private Sub rdbTypeFaceWindow_CheckedChanged(sender As Object, e As EventArgs) Handles rdbTypeFaceWindow.CheckedChanged
        If rdbTypeFaceWindow.Checked = True Then
            rdbTypeFaceWindow.ForeColor = Color.Red
            If RegMeasure.MeasureGrade = "LUX" Then
                rdbModelProWindow.Enabled = False
            End If
        Else
            rdbTypeFaceWindow.ForeColor = Color.Black
            If RegMeasure.MeasureGrade = "LUX" Then
                rdbModelProWindow.Enabled = True
            End If
        End If

        rdbTypeFaceWindow.Refresh()

        frmTD_JIG.UpdateCartTypeWindow()
    End Sub

    Private Sub rdbTypeEyeWindow_CheckedChanged(sender As Object, e As EventArgs) Handles rdbTypeEyeWindow.CheckedChanged
        If rdbTypeEyeWindow.Checked = True Then
            rdbTypeEyeWindow.ForeColor = Color.Red
        Else
            rdbTypeEyeWindow.ForeColor = Color.Black
        End If

        rdbTypeEyeWindow.Refresh()

        frmTD_JIG.UpdateCartTypeWindow()
    End Sub
End Class
