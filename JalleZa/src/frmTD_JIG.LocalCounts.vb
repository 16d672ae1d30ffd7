' Keeps the PD1 counts for the current day in a monthly CSV file under a LocalCount folder beside
' the executable, loads that day's row back into the form's count text boxes, and writes counts to
' the database row for the day. SaveLocalCount writes RegLocalPD1 as one row per date.
' LoadLocalCount finds the current day's row and passes it to ViewCountSet, which fills seventeen
' text boxes, or calls CountReset to zero them. UploadCntDB_PD1 reads RegMesPD1 instead, builds an
' UPDATE keyed on getNowDate, and runs it through the shared cmd field and DBCommand. The file
' functions return False on success and True after showing an error message box.
Imports System.IO
Imports System.IO.Ports
Imports MySql.Data

Partial Public Class frmTD_JIG
    Inherits System.Windows.Forms.Form

#Region "________________PD1 Count 저장/불러오기 및 DB 업로드 관련 함수___________________"
    ''' <summary>
    ''' Builds one SET clause with all seventeen columns, so every database column is overwritten on
    ''' each call, not only the ones that changed.
    ''' </summary>
    Private Sub UploadCntDB_PD1()
        ' Every count is sent as a quoted string. Grade and rank arrays are read from index 1.
        Dim setClause As String = "PD1_TotalCnt='" & RegMesPD1.PD1_TotalCnt & "',PD1_OkCnt='" & RegMesPD1.PD1_OKCnt & "',PD1_NgCnt='" & RegMesPD1.PD1_NGCnt & _
                            "',PD1_ProCnt='" & RegMesPD1.PD1_GradeCnt(1) & "',PD1_LuxCnt='" & RegMesPD1.PD1_GradeCnt(2) & "',PD1_EyeCnt='" & RegMesPD1.PD1_GradeCnt(3) & "',PD1_MAXCnt='" & RegMesPD1.PD1_GradeCnt(4) & _
                            "',PD1_R1Cnt='" & RegMesPD1.PD1_CapCnt(1) & "',PD1_R2Cnt='" & RegMesPD1.PD1_CapCnt(2) & "',PD1_R3Cnt='" & RegMesPD1.PD1_CapCnt(3) & "',PD1_R4Cnt='" & RegMesPD1.PD1_CapCnt(4) & "',PD1_R5Cnt='" & RegMesPD1.PD1_CapCnt(5) & "',PD1_R6Cnt='" & RegMesPD1.PD1_CapCnt(6) & "',PD1_R7Cnt='" & RegMesPD1.PD1_CapCnt(7) & "',PD1_R8Cnt='" & RegMesPD1.PD1_CapCnt(8) & "',PD1_R9Cnt='" & RegMesPD1.PD1_CapCnt(9) & "',PD1_R10Cnt='" & RegMesPD1.PD1_CapCnt(10) & "'"

        If ShowDetailLog = True Then cmdDisplay("Enter the 'UploadCntDB_PD1' processor")

        ' The UPDATE only changes an existing row whose PD1_Date equals getNowDate(). The
        ' statement is placed in the shared cmd field before DBCommand runs it.
        cmd = "update telranorMES_PD1Tbl set " & setClause & " where PD1_Date = '" & getNowDate() & "';"
        DBCommand(cmd)

    End Sub

    ''' <summary>
    ''' Rewrites the whole monthly file so that it holds a header and at most one row for the
    ''' current day. Rows for earlier days are kept.
    ''' </summary>
    Private Function SaveLocalCount() As Boolean
        'On Fail : Return True/ On Success : Return False
        Try
            'Set the date format.
            Dim WorkDate As String = getNowDate()
            ' The file name changes only with the month, so every day of a month appends to the
            ' same file.
            Dim nowMonth As String = Format(Now(), "yyyy-MM")

            'Set the title that will be entered in the table.
            Dim TableTitle As String = "TestDate," & _
                                        "FullCount," & _
                                        "OKCount," & _
                                        "NGCount," & _
                                        "PROCount," & _
                                        "LuxCount," & _
                                        "EyeCount," & _
                                        "MaxCount," & _
                                        "R1Count," & _
                                        "R2Count," & _
                                        "R3Count," & _
                                        "R4Count," & _
                                        "R5Count," & _
                                        "R6Count," & _
                                        "R7Count," & _
                                        "R8Count," & _
                                        "R9Count," & _
                                        "R10Count"

            'Directory Path Define
            Dim Base_Path As String = System.AppDomain.CurrentDomain.BaseDirectory & "\LocalCount"
            ' Creates the folder if it is missing, so the write below has a directory to go into.
            NewDir(Base_Path)

            'File Path Define
            Dim Save_Path As String = Base_Path & "\" & nowMonth & ".csv"

            ' The row has 18 fields and 17 commas, in the same order as TableTitle: date, total,
            ' OK, NG, four grade counts, then ten rank counts. ViewCountSet depends on exactly
            ' this order and count.
            Dim tDataVal As String = WorkDate & "," & _
                                        RegLocalPD1.PD1_TotalCnt & "," & _
                                        RegLocalPD1.PD1_OKCnt & "," & _
                                        RegLocalPD1.PD1_NGCnt & "," & _
                                        RegLocalPD1.PD1_GradeCnt(1) & "," & _
                                        RegLocalPD1.PD1_GradeCnt(2) & "," & _
                                        RegLocalPD1.PD1_GradeCnt(3) & "," & _
                                        RegLocalPD1.PD1_GradeCnt(4) & "," & _
                                        RegLocalPD1.PD1_CapCnt(1) & "," & _
                                        RegLocalPD1.PD1_CapCnt(2) & "," & _
                                        RegLocalPD1.PD1_CapCnt(3) & "," & _
                                        RegLocalPD1.PD1_CapCnt(4) & "," & _
                                        RegLocalPD1.PD1_CapCnt(5) & "," & _
                                        RegLocalPD1.PD1_CapCnt(6) & "," & _
                                        RegLocalPD1.PD1_CapCnt(7) & "," & _
                                        RegLocalPD1.PD1_CapCnt(8) & "," & _
                                        RegLocalPD1.PD1_CapCnt(9) & "," & _
                                        RegLocalPD1.PD1_CapCnt(10)

            Dim fileText As String = String.Empty

            If System.IO.File.Exists(Save_Path) = True Then
                fileText = System.IO.File.ReadAllText(Save_Path, System.Text.Encoding.UTF8)
                ' A file that holds nothing or only a line break is treated as new, so the header
                ' is written again.
                If fileText = vbCrLf Or fileText = "" Or fileText = Nothing Or fileText = String.Empty Then
                    'If there is a file but no real data, the title is entered along with the data.
                    fileText = TableTitle & vbCrLf & tDataVal & vbCrLf

                Else
                    ' Split yields more than one piece only when WorkDate occurs somewhere in the
                    ' text. That means a row for the current day has already been saved.
                    If UBound(Split(fileText, WorkDate)) > 0 Then
                        'If the date already exists, delete the existing data and enter the latest data.
                        fileText = Mid(fileText, 1, InStr(fileText, WorkDate) - 1)
                        fileText = fileText & tDataVal & vbCrLf
                    Else
                        'If there is no relevant date yet, just add the data without deleting it.
                        fileText = fileText & tDataVal & vbCrLf
                    End If
                End If

            Else
                'If there is no file to store data, the title is first written and the data is being entered.
                fileText = TableTitle & vbCrLf & tDataVal & vbCrLf

            End If
            ' The file is written in full each time, not appended, so the text assembled above
            ' becomes the entire content.
            System.IO.File.WriteAllText(Save_Path, fileText, System.Text.Encoding.UTF8)
            Return False
        Catch ex As Exception
            MsgBox("수량을 저장하는 과정에서 오류가 발생하였습니다!" & vbCrLf & ex.Message, vbCritical)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Restores the on-screen counts for the current day from the same monthly file that
    ''' SaveLocalCount writes. It must build the identical path so that both functions agree on
    ''' which file to use.
    ''' </summary>
    Private Function LoadLocalCount() As Boolean
        'On Fail : Return True/ On Success : Return False
        Try
            Dim WorkDate As String = getNowDate()
            'Set the file name per month.
            Dim nowMonth As String = Format(Now(), "yyyy-MM")
            Dim Base_Path As String = System.AppDomain.CurrentDomain.BaseDirectory & "\LocalCount"
            NewDir(Base_Path)
            'Set the search path.
            Dim Save_Path As String = Base_Path & "\" & nowMonth & ".csv"

            If System.IO.File.Exists(Save_Path) = True Then
                Dim fileText As String = System.IO.File.ReadAllText(Save_Path, System.Text.Encoding.UTF8)
                ' Uses the same test as SaveLocalCount to see whether the current day has a row.
                If UBound(Split(fileText, WorkDate)) > 0 Then
                    'Load the last data that have the date.
                    fileText = Mid(fileText, InStr(fileText, WorkDate), InStr(InStr(fileText, WorkDate), fileText, vbCrLf) - InStr(fileText, WorkDate))
                    ViewCountSet(fileText)
                Else
                    'If there is no data with this date, the data information is 0.
                    CountReset()
                End If
            Else
                'If there is no file, the data information is 0.
                CountReset()
            End If

            Return False
        Catch ex As Exception
            MsgBox("수량을 불러오는 과정에서 오류가 발생하였습니다!" & vbCrLf & ex.Message, vbCritical)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Fills the text boxes field by field from one CSV row. The row is accepted only when its
    ''' comma count equals RELAY_NUM.RL10 + 7; a row from SaveLocalCount has 17 commas.
    ''' </summary>
    Private Sub ViewCountSet(ByVal saveData As String)
        'Set the decoding.
        If UBound(Split(saveData, ",")) = RELAY_NUM.RL10 + 7 Then
            ' The first cut drops the date field. Each later pair first removes everything through
            ' the next comma, then shows the text before the following comma.
            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbTotalCntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbOkCntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbNgCntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbProCntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbLuxCntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbEyeCntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbMaxCntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR1CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR2CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR3CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR4CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR5CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR6CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR7CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR8CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            txbR9CntPD1.Text = Mid(saveData, 1, InStr(saveData, ",") - 1)

            saveData = Mid(saveData, InStr(saveData, ",") + 1, saveData.Length)
            ' The last field has no comma after it, so the whole remainder is used.
            txbR10CntPD1.Text = Mid(saveData, 1, saveData.Length)

        Else
            ' When the field count does not match, the boxes are zeroed first so they do not show
            ' partial data, and then the warning is shown.
            CountReset()
            MsgBox("데이터를 불러오는데 오류가 발생하였습니다.", vbCritical)
        End If
    End Sub

    ''' <summary>
    ''' Only the text boxes are zeroed. The RegLocalPD1 and RegMesPD1 values are not touched here.
    ''' </summary>
    Private Sub CountReset()
        txbTotalCntPD1.Text = "0"
        txbOkCntPD1.Text = "0"
        txbNgCntPD1.Text = "0"
        txbProCntPD1.Text = "0"
        txbLuxCntPD1.Text = "0"
        txbEyeCntPD1.Text = "0"
        txbMaxCntPD1.Text = "0"
        txbR1CntPD1.Text = "0"
        txbR2CntPD1.Text = "0"
        txbR3CntPD1.Text = "0"
        txbR4CntPD1.Text = "0"
        txbR5CntPD1.Text = "0"
        txbR6CntPD1.Text = "0"
        txbR7CntPD1.Text = "0"
        txbR8CntPD1.Text = "0"
        txbR9CntPD1.Text = "0"
        txbR10CntPD1.Text = "0"
    End Sub

    ''' <summary>
    ''' Dir with the Directory attribute returns an empty string when the folder does not exist, and
    ''' only in that case is MkDir called. Calling it when the folder already exists therefore does
    ''' nothing.
    ''' </summary>
    Private Sub NewDir(ByVal FilePath As String)
        'Folder creation function
        If Dir(FilePath, FileAttribute.Directory) = "" Then MkDir(FilePath)
    End Sub

#End Region

End Class
