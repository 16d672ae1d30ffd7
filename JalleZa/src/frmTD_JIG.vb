Imports System.Management
Imports System.Threading
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports System.CodeDom.Compiler
Imports MySql.Data.MySqlClient
Imports uPLibrary.Networking.M2Mqtt

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents gbDSMode As System.Windows.Forms.GroupBox
    Friend WithEvents rdb25mm As System.Windows.Forms.RadioButton
    Friend WithEvents rdb20mm As System.Windows.Forms.RadioButton
    Friend WithEvents txbMaxCntPD1 As System.Windows.Forms.TextBox
    Friend WithEvents lbMaxCntPD1 As System.Windows.Forms.Label
    Friend WithEvents rdbDotSuccess As System.Windows.Forms.RadioButton
    Friend WithEvents pnlMeasureSelect As System.Windows.Forms.Panel
    Friend WithEvents rdbDotFail As System.Windows.Forms.RadioButton
    Friend WithEvents gpbProductDotMeasure As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents cboDotReason As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Public Const values are copied into every caller at build time, so a change here reaches
    ''' other assemblies only after they are rebuilt.
    ''' </summary>
    Public Const TESTER_VER As String = "2.4.2"

    ''' <summary>
    ''' These message strings are plain Public fields with no locking declared here, and they are
    ''' Nothing until first assigned.
    ''' </summary>
    Public cmdMessage As String
    Public rxMessage As String
    Public tmpCmdMessage As String
    ''' <summary>
    ''' Tick values are held as Long, so the difference RunEndTick - RunStartTick is computed in
    ''' Long. For example, 15300 - 12800 = 2500.
    ''' </summary>
    Public RunStartTick As Long
    Public RunEndTick As Long

    ''' <summary>
    ''' These two names give a Boolean measurement flag readable meaning. A parameter taking them
    ''' still has only two states.
    ''' </summary>
    Public Const MeasSTART As Boolean = True
    Public Const MeasEND As Boolean = False

    ''' <summary>
    ''' The sound codes are strings, not numbers, so they compare and concatenate as text. For
    ''' example, "1" is not equal to 1 under Option Strict.
    ''' </summary>
    Public Const SoundEnd As String = "0"
    Public Const SoundStart As String = "1"
    Public Const SoundError As String = "2"

    ''' <summary>
    ''' This defaults to 0, so any step logic keyed on TestStep starts from its zero case.
    ''' </summary>
    Public TestStep As Integer
    ''' <summary>
    ''' This is a Long constant, so arithmetic with Integer values widens to Long.
    ''' </summary>
    Public Const TimeLine As Long = 500L

    Public ParaComport As String
    Public ParaScopeID As String

    ''' <summary>
    ''' This is the text "none", a real value and not Nothing, so it tests differently from an unset
    ''' string.
    ''' </summary>
    Public Const CmdNone As String = "none"

    Public Title_Text As String
    ''' <summary>
    ''' Long keeps the aging count from wrapping over long runs, up to about 9.2e18.
    ''' </summary>
    Public AutoAgingCnt As Long

    ''' <summary>
    ''' One-shot flag set by cmdRunTimer_Tick before it checks a radio button to mirror the jig.
    ''' The CheckedChanged handler then skips sending the jig command and clears the flag.
    ''' </summary>
    Public SkipJigCommand As Boolean

    Private currentSN As String
    Private ForcedGrade As String

    ''' <summary>
    ''' This field is a CART_TYPE value and holds that type's default until set.
    ''' </summary>
    Public CartType As CART_TYPE



    Public PreCnt_IQC As PreCnt
    Public PreCnt_PD1 As PreCnt
    Public dot_mes As DotMeasure


    ''' <summary>
    ''' These three relay arrays are declared without bounds and stay Nothing until assigned or
    ''' ReDim'd. Indexing any of them earlier throws NullReferenceException.
    ''' </summary>
    Public RELAY_C() As String
    ''' <summary>
    ''' The relay numbers measured, in order, from index 1 (index 0 is unused). Read_ini fills it
    ''' with the five relays chosen in nudmat_1..nudmat_5, or with 1 to 10.
    ''' </summary>
    Private MeasureRelays() As Short
    Public QC_Current As Double
    Public PD2_Current As Double
    ''' <summary>
    ''' CmdTime is a Long and only means something while EnableCmdTime is True.
    ''' </summary>
    Public CmdTime As Long
    ''' <summary>
    ''' This defaults to 0. SetInputCnt starts it at InputCntVal (10), and InputTimer counts it down
    ''' to 0.
    ''' </summary>
    Public InputCnt As Long
    ''' <summary>
    ''' This is Integer while InputCnt is Long, so comparisons between them widen to Long with no
    ''' loss.
    ''' </summary>
    Public Const InputCntVal As Integer = 10

    ''' <summary>
    ''' The last accepted IQC reading (A), the reference the next reading is checked against: it
    ''' must differ from it by less than txbValueError. 0 means no reference yet.
    ''' </summary>
    Private IQCRefCurrent As Double

    ''' <summary>
    ''' These are IVI VISA COM objects and stay Nothing until created. FormattedIO488 needs an open
    ''' session in its IO property before any write or query.
    ''' </summary>
    Private myMgr As Ivi.Visa.Interop.ResourceManager
    Private myScope As Ivi.Visa.Interop.FormattedIO488
    ''' <summary>
    ''' Values read through FormattedIO488 arrive as COM variants, which is why this is Object.
    ''' Convert it explicitly before any arithmetic or comparison.
    ''' </summary>
    Public varQueryResult As Object

    Private cmd As String
    ''' <summary>
    ''' This delegate field is Nothing until assigned, and invoking it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Private PrintRunDelegate As PrintDelegate

    'MQTT
    Public MQTClient As uPLibrary.Networking.M2Mqtt.MqttClient


    Private TeststepSet As TestStepValue

End Class
