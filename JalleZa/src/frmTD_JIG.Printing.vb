' Prints a label through the bpac document API, driven by settings held in form controls.
' Print_Read_ini fills those controls from the first line of a comma-separated config file:
' printer name, label template path, the two label object names, copy count and a checkbox flag.
' print_on reads the same controls and first calls printer_state, which uses WMI to confirm the
' named printer exists and is not offline; otherwise it shows a warning instead of printing.
Imports System.IO
Imports System.Management

Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

    Private Sub print_on(ByVal printtext As String)
        Try
            Dim doc As bpac.Document = New bpac.Document

            ' printer_state needs an exact, case-sensitive match against the Win32_Printer Name.
            If printer_state(txbPrintApply.Text) = True Then
                doc.Open(txbLabel1.Text)
                Try
                    doc.SetPrinter(txbPrintApply.Text, True)

                    ' The code object and the text object both get the same string, so the label's
                    ' code and its caption match.
                    doc.GetObject(txbCode1.Text).Text = printtext
                    doc.GetObject(txbText1.Text).Text = printtext

                    doc.StartPrint("", bpac.PrintOptionConstants.bpoDefault)
                    doc.PrintOut(CInt(nudPrintCount.Value), bpac.PrintOptionConstants.bpoDefault)
                    doc.EndPrint()
                Finally
                    ' Closing in Finally releases the template even when SetPrinter, GetObject or
                    ' printing throws; the outer Catch then reports the error.
                    doc.Close()
                End Try
            Else
                MsgBox("프린터 연결이 잘못되었습니다. 전원이나 케이블을 확인하여 주십시오.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("Print Error : " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Private Function printer_state(ByVal printer As String) As Boolean

        Dim MgtScope As ManagementScope = New ManagementScope("\root\cimv2")
        MgtScope.Connect()
        Dim ObjSearcher As New ManagementObjectSearcher("SELECT * FROM Win32_Printer")
        Dim tmpStr As String = ""

        For Each printers As ManagementObject In ObjSearcher.Get()
            tmpStr = printers("Name").ToString()

            If tmpStr.Equals(printer) Then
                ' WorkOffline is compared as lowercased text, so "True" counts as offline.
                If printers("WorkOffline").ToString.ToLower.Equals("true") Then
                    Return False
                Else
                    Return True
                End If
            End If
        Next
        Return False
    End Function

    Private Sub Print_Read_ini()

        Dim reader As StreamReader
        Dim FilePath As String = System.AppDomain.CurrentDomain.BaseDirectory + "\Config"
        Dim TmpStr As String

        If Dir(FilePath, FileAttribute.Directory) = "" Then MkDir(FilePath)

        FilePath = FilePath + "\TD_Select_Printer_Config.ini"

        If File.Exists(FilePath) Then
            reader = New StreamReader(FilePath, True)

            TmpStr = reader.ReadLine
            reader.Close()

            ' Each step takes the text before the next comma and keeps the rest, so the line needs
            ' at least five commas; "P1,a.lbx,Code,Text,2,True" gives P1, a.lbx, Code, Text, 2 and
            ' True.
            txbPrintApply.Text = Mid(TmpStr, 1, InStr(TmpStr, ",") - 1)
            TmpStr = Mid(TmpStr, InStr(TmpStr, ",") + 1, TmpStr.Length)

            txbLabel1.Text = Mid(TmpStr, 1, InStr(TmpStr, ",") - 1)
            TmpStr = Mid(TmpStr, InStr(TmpStr, ",") + 1, TmpStr.Length)

            txbCode1.Text = Mid(TmpStr, 1, InStr(TmpStr, ",") - 1)
            TmpStr = Mid(TmpStr, InStr(TmpStr, ",") + 1, TmpStr.Length)

            txbText1.Text = Mid(TmpStr, 1, InStr(TmpStr, ",") - 1)
            TmpStr = Mid(TmpStr, InStr(TmpStr, ",") + 1, TmpStr.Length)

            nudPrintCount.Text = Mid(TmpStr, 1, InStr(TmpStr, ",") - 1)
            TmpStr = Mid(TmpStr, InStr(TmpStr, ",") + 1, TmpStr.Length)

            ' The last field has no trailing comma, and CBool needs text such as True or False.
            ckbWarPnt.Checked = CBool(Mid(TmpStr, 1, TmpStr.Length))
        End If

    End Sub
End Class
