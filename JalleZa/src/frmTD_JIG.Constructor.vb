' Holds the form's shared state: display and mode flags, grade thresholds, per-grade textbox
' arrays, instrument addresses, measurement query strings and MQTT settings, along with
' construction and disposal. Field initializers run before InitializeComponent, so every default
' is set before the designer builds the controls.
Imports System.IO.Ports
Imports System.ComponentModel


Imports MySql.Data.MySqlClient
Imports System.Net.Mime.MediaTypeNames


Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.

    Public ShowDetailLog As Boolean = False
    Public RunDemoMode As Boolean = False
    Public EnableSetup As Boolean = False
    Public cmpMessage As String = "SUCCESS" '20250317
    Public DevNum As Integer = 0
    Public DispToggle As Boolean = False
    Dim IQCStart As Boolean = False
    Dim CalModeOn As Boolean = False
    ''' <summary>
    ''' The VB bound is an upper index, so this holds MAX_CART_TYPE + 1 names.
    ''' </summary>
    Public CartTypeName(CART_TYPE.MAX_CART_TYPE) As String
    Public GradeStop As Integer = 0
    ''' <summary>
    ''' Index 0 is "N/A", and indices 1 to 3 name the Pro, Lux and Eye counters.
    ''' </summary>
    Public IQCGradeName() As String = {"N/A", "IQC_ProCnt", "IQC_LuxCnt", "IQC_EyeCnt"}

    ''' <summary>
    ''' Upper bounds 5 and 11 give six and twelve slots; no TextBox is assigned here.
    ''' </summary>
    Public txbIQC_GCnt(5), txbIQC_RCnt(11) As TextBox
    Public txbPD1_GCnt(5), txbPD1_RCnt(11) As TextBox
    Public txbPD3_GCnt(5), txbPD3_RCnt(11) As TextBox

    ''' <summary>
    ''' Each group keeps MIN &lt; TYP &lt; MAX with TYP midway, e.g. 1.73 / 1.78 / 1.83. Each
    ''' group's MAX sits 0.01 below the previous group's MIN.
    ''' </summary>
    Public ProMAX As Double = 1.83  '--------------------------- [빔프로젝트]
    Public ProTYP As Double = 1.78
    Public ProMIN As Double = 1.73
    Public LuxMAX As Double = 1.72  '--------------------------- [형광스크린]
    Public LuxTYP As Double = 1.67
    Public LuxMIN As Double = 1.62
    Public EyeMAX As Double = 1.61  '--------------------------- [안시]
    Public EyeTYP As Double = 1.56
    Public EyeMIN As Double = 1.51

    Private RelayTxb(RELAY_NUM.RL10) As TextBox
    Public EnableCmdTime As Boolean = False

    Dim DSOX1102_DEV1 As String = "USB0::0x2A8D::0x1797::CN56526457::0::INSTR"  'PWR SUPPLY
    Dim DSOX1102_DEV2 As String = "USB0::0x2A8D::0x178B::CN59280175::0::InStr"  'AVM
    Dim DSOX1102_DEV3 As String = "USB0::0x2A8D::0x1797::CN56526457::0::INSTR"  'Trigger(OI3S)

    ''' <summary>
    ''' These are SCPI measurement queries; the trailing "?" makes the instrument return a value.
    ''' </summary>
    Dim MethodAVG As String = "MEASure:VAVerage?"
    Dim MethodMAX As String = "MEASure:VMAX?"
    Dim MethodTOP As String = "MEASure:VTOP?"

    Public mqttBroker As String = String.Empty
    Public mqttTopic As String = String.Empty

    Public Sub New()
        InitializeComponent()
    End Sub

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base disposal run even if components.Dispose throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
