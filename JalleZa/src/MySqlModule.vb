Imports System.Configuration
Imports System.Globalization
Imports MySql.Data.MySqlClient

''' <summary>
''' The tester's database layer over MySql.Data: the registers the stations fill and count in, the
''' reads and writes of the cartridge and daily count tables (schema.sql), and the date texts those
''' tables hold. The connection is the "JalleZa" connection string in App.config.
''' </summary>
Public Module MySqlModule

    ''' <summary>
    ''' Grade slots of the count arrays, the numbers GradeToValue gives. Slot 0 takes a grade that
    ''' GradeToValue does not know.
    ''' </summary>
    Public Enum MODEL_NAME
        PRO = 1
        LUX
        EYE
        MAX
    End Enum

    ''' <summary>
    ''' Relay slots, one for each capacitor value in RELAY_C.
    ''' </summary>
    Public Enum RELAY_NUM
        RL1 = 1
        RL2
        RL3
        RL4
        RL5
        RL6
        RL7
        RL8
        RL9
        RL10
    End Enum

    ''' <summary>
    ''' PD1 with the serial jig: STANDBY reads the T/D, WAIT waits for the cartridge board, WRITE
    ''' writes it and SAVE stores the result.
    ''' </summary>
    Public Enum PD1_ENUM
        STANDBY
        WAIT
        WRITE
        SAVE
    End Enum

    ''' <summary>
    ''' The cartridge under test. MeasureValue(1 to 10) holds the reading of each relay and
    ''' MeasureValue(0) the relay chosen for the grade (0: none). PreTestStep is the TestStep stored
    ''' before this test.
    ''' </summary>
    Public Structure MeasureData
        Public MeasurePV_SN As String
        Public MeasureTestStep As Integer
        Public PreTestStep As Integer
        Public MeasureOkNg As String
        Public MeasureGrade As String
        Public MeasureCapacitor As String
        Public MeasureValue() As Double
        Public QC_LastDate As String
    End Structure

    ''' <summary>
    ''' The incoming values of one T/D, as the cartridge table holds them.
    ''' </summary>
    Public Structure TD_VALUE
        Public PV_SN As String
        Public PV_Date As String
        Public PV_Frequency As String
        Public PV_Impedance As String
        Public PV_Capacitance As String
        Public PV_Resistance As String
    End Structure

    ''' <summary>
    ''' IQC counts: a day's totals, or one cartridge's change to them. Grade arrays are indexed by
    ''' MODEL_NAME, capacitor arrays by RELAY_NUM, and GdCap arrays by both.
    ''' </summary>
    Public Structure MesIQC
        Public IQC_TotalCnt, IQC_OKCnt, IQC_NGCnt As Long
        Public IQC_ReTotalCnt, IQC_ReOkCnt, IQC_ReNgCnt As Long
        Public IQC_GradeCnt(), IQC_ReGradeCnt(), IQC_CapCnt() As Long
        Public IQC_GdCapCnt(,), IQC_ReGdCapCnt(,) As Long
    End Structure

    ''' <summary>
    ''' PD1 counts, indexed like MesIQC; grade slot MAX counts the MAXIMUM sets.
    ''' </summary>
    Public Structure MesPD1
        Public PD1_TotalCnt, PD1_OKCnt, PD1_NGCnt As Long
        Public PD1_GradeCnt(), PD1_CapCnt() As Long
    End Structure

    ''' <summary>
    ''' Dot inspection counts, indexed like MesIQC.
    ''' </summary>
    Public Structure MesPD4
        Public PD4_TotalCnt, PD4_OKCnt, PD4_NGCnt As Long
        Public PD4_GradeCnt(), PD4_CapCnt() As Long
    End Structure

    ''' <summary>
    ''' Production totals over first tests and retests; PV_TDCnt is the T/Ds not yet inspected.
    ''' </summary>
    Public Structure MesProduct
        Public IQC_TotalCnt, IQC_OkCnt, IQC_NgCnt, PV_TDCnt As Long
        Public IQC_GradeCnt() As Long
        Public IQC_GdCapCnt(,) As Long
    End Structure

    Public RegMeasure As MeasureData = NewMeasureData()
    Public RegTD_VALUE As TD_VALUE
    ''' <summary>
    ''' Today's totals as stored (RegMes), as counted on this PC (RegLocalPD1), and the change the
    ''' current cartridge makes (CntReg).
    ''' </summary>
    Public RegMesIQC As MesIQC = NewMesIQC()
    Public CntRegMesIQC As MesIQC = NewMesIQC()
    Public RegMesPD1 As MesPD1 = NewMesPD1()
    Public RegLocalPD1 As MesPD1 = NewMesPD1()
    Public CntRegMesPD1 As MesPD1 = NewMesPD1()
    Public CntRegMesPD4 As MesPD4 = NewMesPD4()
    Public RegMesProduct As MesProduct = NewMesProduct()

    Public PD1_STATUS As PD1_ENUM = PD1_ENUM.STANDBY
    ''' <summary>
    ''' Set to 1 by the scope's Initialize.
    ''' </summary>
    Public flag_readvolttemp As Integer
    ''' <summary>
    ''' The row DBQueryReader read last: one text for each selected column, in the SELECT's order.
    ''' </summary>
    Public sqlDataQuery() As String

#Region "Registers"
    Private Function NewMeasureData() As MeasureData
        Return New MeasureData With {.MeasureValue = New Double(RELAY_NUM.RL10) {}}
    End Function

    Private Function NewMesIQC() As MesIQC
        Return New MesIQC With {
            .IQC_GradeCnt = New Long(MODEL_NAME.MAX) {},
            .IQC_ReGradeCnt = New Long(MODEL_NAME.MAX) {},
            .IQC_CapCnt = New Long(RELAY_NUM.RL10) {},
            .IQC_GdCapCnt = New Long(MODEL_NAME.MAX, RELAY_NUM.RL10) {},
            .IQC_ReGdCapCnt = New Long(MODEL_NAME.MAX, RELAY_NUM.RL10) {}}
    End Function

    Private Function NewMesPD1() As MesPD1
        Return New MesPD1 With {.PD1_GradeCnt = New Long(MODEL_NAME.MAX) {}, .PD1_CapCnt = New Long(RELAY_NUM.RL10) {}}
    End Function

    Private Function NewMesPD4() As MesPD4
        Return New MesPD4 With {.PD4_GradeCnt = New Long(MODEL_NAME.MAX) {}, .PD4_CapCnt = New Long(RELAY_NUM.RL10) {}}
    End Function

    Private Function NewMesProduct() As MesProduct
        Return New MesProduct With {
            .IQC_GradeCnt = New Long(MODEL_NAME.MAX) {},
            .IQC_GdCapCnt = New Long(MODEL_NAME.MAX, RELAY_NUM.RL10) {}}
    End Function

    Public Sub ResetRegMeasure()
        RegMeasure = NewMeasureData()
    End Sub

    Public Sub ResetRegMeasureValue()
        RegMeasure.MeasureValue = New Double(RELAY_NUM.RL10) {}
    End Sub

    Public Sub ResetCntRegIQC()
        CntRegMesIQC = NewMesIQC()
    End Sub

    Public Sub ResetRegMesPD1()
        RegMesPD1 = NewMesPD1()
    End Sub

    Public Sub ResetCntRegMesPD1()
        CntRegMesPD1 = NewMesPD1()
    End Sub
#End Region

#Region "Dates"
    ''' <summary>
    ''' Today as "yyyy-MM-dd", the text the date columns hold and are compared with.
    ''' </summary>
    Public Function getNowDate() As String
        Return Now.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' The time as "HH:mm:ss".
    ''' </summary>
    Public Function getNowTime() As String
        Return Now.ToString("HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Date and time as "yyyy-MM-dd HH:mm:ss"; its first ten characters are getNowDate.
    ''' </summary>
    Public Function getNowDateTime() As String
        Return Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function
#End Region

#Region "Queries"
    Private Function OpenConnection() As MySqlConnection
        Dim connection As New MySqlConnection(ConfigurationManager.ConnectionStrings("JalleZa").ConnectionString)
        connection.Open()
        Return connection
    End Function

    ''' <summary>
    ''' Runs a SELECT and keeps its first row in sqlDataQuery (NULL gives ""). Returns the number
    ''' of columns when a row was read, and 0 when none came back or the query failed.
    ''' </summary>
    Public Function DBQueryReader(ByVal sql As String, ParamArray parameters() As MySqlParameter) As Integer
        Try
            Using connection As MySqlConnection = OpenConnection(), command As New MySqlCommand(sql, connection)
                command.Parameters.AddRange(parameters)
                Using reader As MySqlDataReader = command.ExecuteReader()
                    If Not reader.Read() Then Return 0
                    ReDim sqlDataQuery(reader.FieldCount - 1)
                    For i As Integer = 0 To reader.FieldCount - 1
                        sqlDataQuery(i) = Convert.ToString(reader.GetValue(i), CultureInfo.InvariantCulture)
                    Next
                    Return reader.FieldCount
                End Using
            End Using
        Catch ex As Exception
            Console.Error.WriteLine("DBQueryReader: " & ex.Message)
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Runs an INSERT or UPDATE. Returns True on failure; an UPDATE that matches no row succeeds.
    ''' </summary>
    Public Function DBCommand(ByVal sql As String, ParamArray parameters() As MySqlParameter) As Boolean
        Try
            Using connection As MySqlConnection = OpenConnection(), command As New MySqlCommand(sql, connection)
                command.Parameters.AddRange(parameters)
                command.ExecuteNonQuery()
            End Using
            Return False
        Catch ex As Exception
            Console.Error.WriteLine("DBCommand: " & ex.Message)
            Return True
        End Try
    End Function

    ''' <summary>
    ''' "@day", today's date, for the daily count rows.
    ''' </summary>
    Private Function TodayParameter() As MySqlParameter
        Return New MySqlParameter("@day", getNowDate())
    End Function

    ''' <summary>
    ''' The ten relay count columns, e.g. "IQC_R1Cnt,...,IQC_R10Cnt" for "IQC".
    ''' </summary>
    Private Function RelayColumns(ByVal prefix As String) As String
        Return String.Join(",", Enumerable.Range(1, RELAY_NUM.RL10).Select(Function(i) prefix & "_R" & i & "Cnt"))
    End Function

    ''' <summary>
    ''' Makes today's row in a daily count table when there is none, then reads it. Returns True on
    ''' failure.
    ''' </summary>
    Private Function LoadTodayCounts(ByVal table As String, ByVal dateColumn As String, ByVal columns As String) As Boolean
        If DBCommand("insert ignore into " & table & " (" & dateColumn & ") values (@day);", TodayParameter()) Then Return True
        Return DBQueryReader("select " & columns & " from " & table & " where " & dateColumn & " = @day;", TodayParameter()) = 0
    End Function
#End Region

#Region "Loads"
    ''' <summary>
    ''' Loads the T/D's incoming values into RegTD_VALUE and its stored TestStep into
    ''' RegMeasure.PreTestStep. Returns True on failure, e.g. when the serial has no row.
    ''' </summary>
    Public Function LoadRegTD(ByVal sn As String) As Boolean
        If DBQueryReader("select PV_SN,PV_Date,PV_Frequency,PV_Impedance,PV_Capacitance,PV_Resistance,TestStep " &
                         "from jomtCartridgeTbl where PV_SN = @sn;", New MySqlParameter("@sn", sn)) = 0 Then Return True
        RegTD_VALUE.PV_SN = sqlDataQuery(0)
        RegTD_VALUE.PV_Date = sqlDataQuery(1)
        RegTD_VALUE.PV_Frequency = sqlDataQuery(2)
        RegTD_VALUE.PV_Impedance = sqlDataQuery(3)
        RegTD_VALUE.PV_Capacitance = sqlDataQuery(4)
        RegTD_VALUE.PV_Resistance = sqlDataQuery(5)
        RegMeasure.PreTestStep = CInt(sqlDataQuery(6))
        Return False
    End Function

    ''' <summary>
    ''' Loads today's IQC counts into RegMesIQC, making today's row first, since the later writes
    ''' are UPDATEs. Returns True on failure.
    ''' </summary>
    Public Function LoadRegIQC() As Boolean
        If LoadTodayCounts("jomtMES_IQCTbl", "IQC_Date",
                           "IQC_TotalCnt,IQC_OkCnt,IQC_NgCnt,IQC_ProCnt,IQC_LuxCnt,IQC_EyeCnt," & RelayColumns("IQC") &
                           ",IQC_ReTotalCnt,IQC_ReOkCnt,IQC_ReNgCnt") Then Return True
        RegMesIQC = NewMesIQC()
        RegMesIQC.IQC_TotalCnt = CLng(sqlDataQuery(0))
        RegMesIQC.IQC_OKCnt = CLng(sqlDataQuery(1))
        RegMesIQC.IQC_NGCnt = CLng(sqlDataQuery(2))
        For grade As Integer = MODEL_NAME.PRO To MODEL_NAME.EYE
            RegMesIQC.IQC_GradeCnt(grade) = CLng(sqlDataQuery(2 + grade))
        Next
        For relay As Integer = RELAY_NUM.RL1 To RELAY_NUM.RL10
            RegMesIQC.IQC_CapCnt(relay) = CLng(sqlDataQuery(5 + relay))
        Next
        RegMesIQC.IQC_ReTotalCnt = CLng(sqlDataQuery(16))
        RegMesIQC.IQC_ReOkCnt = CLng(sqlDataQuery(17))
        RegMesIQC.IQC_ReNgCnt = CLng(sqlDataQuery(18))
        Return False
    End Function

    ''' <summary>
    ''' Loads today's PD1 counts into RegMesPD1 in the same way. Returns True on failure.
    ''' </summary>
    Public Function LoadRegPD1() As Boolean
        If LoadTodayCounts("telranorMES_PD1Tbl", "PD1_Date",
                           "PD1_TotalCnt,PD1_OkCnt,PD1_NgCnt,PD1_ProCnt,PD1_LuxCnt,PD1_EyeCnt,PD1_MAXCnt," & RelayColumns("PD1")) Then Return True
        RegMesPD1 = NewMesPD1()
        RegMesPD1.PD1_TotalCnt = CLng(sqlDataQuery(0))
        RegMesPD1.PD1_OKCnt = CLng(sqlDataQuery(1))
        RegMesPD1.PD1_NGCnt = CLng(sqlDataQuery(2))
        For grade As Integer = MODEL_NAME.PRO To MODEL_NAME.MAX
            RegMesPD1.PD1_GradeCnt(grade) = CLng(sqlDataQuery(2 + grade))
        Next
        For relay As Integer = RELAY_NUM.RL1 To RELAY_NUM.RL10
            RegMesPD1.PD1_CapCnt(relay) = CLng(sqlDataQuery(6 + relay))
        Next
        Return False
    End Function

    ''' <summary>
    ''' Loads today's dot inspection counts into CntRegMesPD4 in the same way. Returns True on
    ''' failure.
    ''' </summary>
    Public Function LoadRegPD4() As Boolean
        If LoadTodayCounts("jomtMES_PD4Tbl", "PD4_Date",
                           "PD4_TotalCnt,PD4_OkCnt,PD4_NgCnt,PD4_ProCnt,PD4_LuxCnt,PD4_EyeCnt," & RelayColumns("PD4")) Then Return True
        CntRegMesPD4 = NewMesPD4()
        CntRegMesPD4.PD4_TotalCnt = CLng(sqlDataQuery(0))
        CntRegMesPD4.PD4_OKCnt = CLng(sqlDataQuery(1))
        CntRegMesPD4.PD4_NGCnt = CLng(sqlDataQuery(2))
        For grade As Integer = MODEL_NAME.PRO To MODEL_NAME.EYE
            CntRegMesPD4.PD4_GradeCnt(grade) = CLng(sqlDataQuery(2 + grade))
        Next
        For relay As Integer = RELAY_NUM.RL1 To RELAY_NUM.RL10
            CntRegMesPD4.PD4_CapCnt(relay) = CLng(sqlDataQuery(5 + relay))
        Next
        Return False
    End Function
#End Region

#Region "Saves"
    ''' <summary>
    ''' Writes CntRegMesPD4 into today's dot inspection count row. Returns True on success.
    ''' </summary>
    Public Function SavePD4() As Boolean
        Dim values As New List(Of MySqlParameter) From {
            TodayParameter(),
            New MySqlParameter("@total", CntRegMesPD4.PD4_TotalCnt),
            New MySqlParameter("@ok", CntRegMesPD4.PD4_OKCnt),
            New MySqlParameter("@ng", CntRegMesPD4.PD4_NGCnt),
            New MySqlParameter("@pro", CntRegMesPD4.PD4_GradeCnt(MODEL_NAME.PRO)),
            New MySqlParameter("@lux", CntRegMesPD4.PD4_GradeCnt(MODEL_NAME.LUX)),
            New MySqlParameter("@eye", CntRegMesPD4.PD4_GradeCnt(MODEL_NAME.EYE))}
        Dim sql As String = "update jomtMES_PD4Tbl set PD4_TotalCnt=@total,PD4_OkCnt=@ok,PD4_NgCnt=@ng,PD4_ProCnt=@pro,PD4_LuxCnt=@lux,PD4_EyeCnt=@eye"
        For relay As Integer = RELAY_NUM.RL1 To RELAY_NUM.RL10
            sql &= ",PD4_R" & relay & "Cnt=@r" & relay
            values.Add(New MySqlParameter("@r" & relay, CntRegMesPD4.PD4_CapCnt(relay)))
        Next
        Return Not DBCommand(sql & " where PD4_Date = @day;", values.ToArray())
    End Function

    ''' <summary>
    ''' Stores one dot inspection result of the T/D sn with today's date and time. Returns True on
    ''' success.
    ''' </summary>
    Public Function SaveDotMeasure(ByVal measure As frmTD_JIG.DotMeasure, ByVal sn As String) As Boolean
        Return Not DBCommand("insert into jomtDotMeasureTbl (PV_SN,Dot_Date,Dot_Time,Dot_Result,Dot_Reason,Dot_CartType,Dot_Depth,Dot_Power) " &
                             "values (@sn,@day,@time,@result,@reason,@cartType,@depth,@power);",
                             New MySqlParameter("@sn", sn), TodayParameter(), New MySqlParameter("@time", getNowTime()),
                             New MySqlParameter("@result", measure.result), New MySqlParameter("@reason", measure.reason),
                             New MySqlParameter("@cartType", measure.cartType), New MySqlParameter("@depth", measure.depth),
                             New MySqlParameter("@power", measure.power))
    End Function
#End Region

End Module
