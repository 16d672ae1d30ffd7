' Declares the designer-side fields of a Windows Forms form: ten numbered pairs of txbMainSN and
' txbCartSN text boxes, each pair with two labels, plus a channel-count constant and three public
' message strings. The WithEvents controls can be wired to handlers through Handles clauses in the
' other parts of this partial class.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class AgingForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Component container for the designer pattern; as a private field it stays Nothing until some
    ''' code assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Pairs run 1 to 10 but are declared out of numeric order, so match controls by their number
    ''' suffix, not by position. Because these are WithEvents fields, assigning a new control to one
    ''' moves any Handles-bound event handlers to the new instance.
    ''' </summary>
    Friend WithEvents txbCartSN5 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN5 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN1 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN1 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN2 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN2 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN3 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN3 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN4 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN4 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN10 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN10 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN9 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN9 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN8 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN8 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN7 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN7 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents txbCartSN6 As System.Windows.Forms.TextBox
    Friend WithEvents txbMainSN6 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Equals the ten declared txbMainSN/txbCartSN pairs; changing it adds or removes no controls,
    ''' since each control is declared by hand.
    ''' </summary>
    Private Const CNT_CH As Integer = 10
    ''' <summary>
    ''' These three strings are public fields, not properties, so any code holding the form can read
    ''' or overwrite them directly; each starts as Nothing.
    ''' </summary>
    Public cmdMessage As String
    Public rxMessage As String
    Public tmpCmdMessage As String

End Class
