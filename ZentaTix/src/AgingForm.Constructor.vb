' Holds per-channel state arrays and twelve-slot control arrays for the aging form; the
' constructor builds the designer layout, and Dispose releases designer components before the base
' form's own cleanup.
Partial Public Class AgingForm
    Inherits System.Windows.Forms.Form

    ' 디자이너가 필요로 합니다.

    Public RunTime(CNT_CH) As Long
    ''' <summary>
    ''' Each per-channel array has upper bound CNT_CH, so it holds CNT_CH + 1 entries, indices 0
    ''' through CNT_CH.
    ''' </summary>
    Public EnableRunTime(CNT_CH) As Boolean
    Public preVal(CNT_CH) As Long
    Public preValTime(CNT_CH) As Long
    Public FileSavePath(CNT_CH) As String
    Public cmpMessage As String = "SUCCESS"

    ''' <summary>
    ''' An upper bound of 11 gives twelve slots, 0 through 11, and each starts as Nothing until a
    ''' control is stored there.
    ''' </summary>
    Public gpbInfo(11) As System.Windows.Forms.GroupBox
    Public btnRun(11) As System.Windows.Forms.Button
    Public txtBox(11) As System.Windows.Forms.TextBox
    Public txbMainSN(11) As System.Windows.Forms.TextBox
    Public txbCartSN(11) As System.Windows.Forms.TextBox
    Public txbStartTime(11) As System.Windows.Forms.TextBox
    Public txbEndTime(11) As System.Windows.Forms.TextBox
    Public txbShotCnt(11) As System.Windows.Forms.TextBox
    Public txtMainStartTemp(11) As System.Windows.Forms.TextBox
    Public txtCartStartTemp(11) As System.Windows.Forms.TextBox
    Public txtMainEndTemp(11) As System.Windows.Forms.TextBox
    Public txtCartEndTemp(11) As System.Windows.Forms.TextBox
    Public txbCmdWindow(11) As System.Windows.Forms.TextBox
    Public txbInfoBox(11) As System.Windows.Forms.TextBox
    Public lblEndRuntime(11) As System.Windows.Forms.Label

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even if components.Dispose throws.
        Try
            ' Components are released only on an explicit dispose, not from a finalizer, and only
            ' if the designer created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
