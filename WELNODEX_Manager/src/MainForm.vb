' Holds the designer-side half of the main form: the control fields the form designer builds, and
' public fields for serial command and reply text, timeouts, board and cartridge identity, display
' colours, a firmware download buffer and error and receive counters. The constructor builds the
' controls through InitializeComponent. Dispose releases the designer's component container before
' handing off to the base form.
Imports System.IO.Ports
Imports System.Threading
Imports System.Collections.Concurrent
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' The container is released only on an explicit Dispose call, and only if one was
            ' created, since it can be Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls; every field stays Nothing until
    ''' InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txbBarcodeDev As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAuthDev As System.Windows.Forms.Button
    Friend WithEvents txbAuthBoxDev As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txbRunMode As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txbErrCnt As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblRFCnt As System.Windows.Forms.Label
    Friend WithEvents txbDevInfoBox As System.Windows.Forms.TextBox
    Friend WithEvents btnRdStatDev As System.Windows.Forms.Button
    Friend WithEvents btnWrStatDev As System.Windows.Forms.Button
    Friend WithEvents txbReadyTime As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txbRuntime As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents tbcDevice As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btnFirmware As System.Windows.Forms.Button
    Friend WithEvents btnBluetooth As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents nudYearDev As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMonthDev As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudMonth As System.Windows.Forms.NumericUpDown
    Friend WithEvents nudYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents txbRFCnt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label

    Public cmdMessage As String
    Public rxMessage As String
    Public cmpMessage As String = "SUCCESS"
    Public tmpCmdMessage As String

    Private retErr As Boolean

    Public sysTimer As ULong
    ''' <summary>
    ''' Declared unsigned 64-bit, the same width as sysTimer, so the two compare without conversion.
    ''' </summary>
    Const TIMEOUT As UInt64 = 5000
    Const cmdWaitTime As UInt32 = 100

    ''' <summary>
    ''' These board strings start as "", while DevTypeName, DevModelName and CartType start as
    ''' Nothing, so instance string methods on the latter fail until they are assigned.
    ''' </summary>
    Public BoardModelName As String = ""
    Public BoardName As String = ""
    Public BoardTypelName As String = ""
    Public BoardRunMode As String = ""
    Public DevTypeName As String
    Public DevModelName As String
    Public CartType As String

    ''' <summary>
    ''' Each colour starts as Color.Empty until assigned.
    ''' </summary>
    Dim BoardColor As Drawing.Color
    Dim CartColor As Drawing.Color
    Dim AuthColor As Drawing.Color
    Dim ScsColor As Drawing.Color
    Dim ShotColor As Drawing.Color

    Public strFileName As String
    ''' <summary>
    ''' Stays Nothing until a file's bytes are assigned.
    ''' </summary>
    Public fileReadData As Byte()
    Public FWBoardName As String
    Const PackSize As Integer = 1024


    ''' <summary>
    ''' VB array bounds are upper indexes: 1024 + 4 gives indexes 0 to 1028, or 1029 bytes, one full
    ''' packet plus five more.
    ''' </summary>
    Public FWDownBuf(PackSize + 4) As Byte
    Public FWDownStop As Boolean

    Public setTimeout As Integer
    ''' <summary>
    ''' setTimeout starts at 0, while this default starts at 1000.
    ''' </summary>
    Public DefalutTimeout As Integer = 1000
    Public CON_STATUS As String = ""
    Public CART_STATUS As String = ""
    Public initStatusCheck As Boolean = True

    ''' <summary>
    ''' Counters start at zero.
    ''' </summary>
    Public ErrorCnt As Integer
    Public SCSErrorCnt As Integer
    Public RxCnt As Long


    Public TXRX_CNT As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
