-- JalleZa's database (MySqlModule and the SQL in frmTD_JIG*.vb). services.sh loads it as root;
-- every statement can run again. Dates are text: getNowDate "yyyy-MM-dd", getNowTime
-- "HH:mm:ss", getNowDateTime "yyyy-MM-dd HH:mm:ss".
CREATE DATABASE IF NOT EXISTS jalleza CHARACTER SET utf8mb4;
USE jalleza;

-- One row per cartridge T/D. PV_*: the incoming values LoadRegTD shows; QC_*: IQC (station 1);
-- P0_/P1_: PD1 without/with the serial jig (station 2); P2_: PD2 (station 3).
-- TestStep: 1 incoming, 11-14 IQC, 16-19 or 21-24 PD1, 31 PD2. An unmeasured QC_Grade is '0'.
CREATE TABLE IF NOT EXISTS jomtCartridgeTbl (
    PV_SN VARCHAR(20) NOT NULL PRIMARY KEY,
    TestStep INT NOT NULL DEFAULT 1,
    PV_Date VARCHAR(10),
    PV_Frequency VARCHAR(10),
    PV_Impedance VARCHAR(20),
    PV_Capacitance VARCHAR(20),
    PV_Resistance VARCHAR(20),
    QC_DateTime VARCHAR(19),
    -- The day part of QC_DateTime, which GetCntDB_IQC reads under this name.
    QC_Date VARCHAR(10) AS (LEFT(QC_DateTime, 10)) VIRTUAL,
    QC_LastDate VARCHAR(10),
    QC_Frequency VARCHAR(10),
    QC_Current DOUBLE NOT NULL DEFAULT 0,
    QC_Capacitor VARCHAR(10),
    QC_Grade VARCHAR(10) NOT NULL DEFAULT '0',
    QC_R1Value DOUBLE NOT NULL DEFAULT 0,
    QC_R2Value DOUBLE NOT NULL DEFAULT 0,
    QC_R3Value DOUBLE NOT NULL DEFAULT 0,
    QC_R4Value DOUBLE NOT NULL DEFAULT 0,
    QC_R5Value DOUBLE NOT NULL DEFAULT 0,
    QC_R6Value DOUBLE NOT NULL DEFAULT 0,
    QC_R7Value DOUBLE NOT NULL DEFAULT 0,
    QC_R8Value DOUBLE NOT NULL DEFAULT 0,
    QC_R9Value DOUBLE NOT NULL DEFAULT 0,
    QC_R10Value DOUBLE NOT NULL DEFAULT 0,
    P0_Date VARCHAR(10),
    P0_Time VARCHAR(8),
    P0_Model VARCHAR(10),
    P0_Type VARCHAR(10),
    P1_Date VARCHAR(10),
    P1_Time VARCHAR(8),
    P1_Frequency VARCHAR(10),
    P1_Model VARCHAR(10),
    P1_CartType VARCHAR(10),
    P2_Date VARCHAR(10),
    P2_Time VARCHAR(8),
    P2_Frequency VARCHAR(10),
    P2_Current DOUBLE
);
-- The code names the cartridge table under both prefixes.
CREATE OR REPLACE VIEW telranorCartridgeTbl AS SELECT * FROM jomtCartridgeTbl;

-- Daily counts, one row per day, made by LoadRegIQC/LoadRegPD1/LoadRegPD4 and then updated.
CREATE TABLE IF NOT EXISTS jomtMES_IQCTbl (
    IQC_Date VARCHAR(10) NOT NULL PRIMARY KEY,
    -- MesUpdateDB keys the same day under this name.
    TesterDate VARCHAR(10) AS (IQC_Date) VIRTUAL,
    IQC_TotalCnt INT NOT NULL DEFAULT 0,
    IQC_OkCnt INT NOT NULL DEFAULT 0,
    IQC_NgCnt INT NOT NULL DEFAULT 0,
    IQC_ProCnt INT NOT NULL DEFAULT 0,
    IQC_LuxCnt INT NOT NULL DEFAULT 0,
    IQC_EyeCnt INT NOT NULL DEFAULT 0,
    IQC_R1Cnt INT NOT NULL DEFAULT 0,
    IQC_R2Cnt INT NOT NULL DEFAULT 0,
    IQC_R3Cnt INT NOT NULL DEFAULT 0,
    IQC_R4Cnt INT NOT NULL DEFAULT 0,
    IQC_R5Cnt INT NOT NULL DEFAULT 0,
    IQC_R6Cnt INT NOT NULL DEFAULT 0,
    IQC_R7Cnt INT NOT NULL DEFAULT 0,
    IQC_R8Cnt INT NOT NULL DEFAULT 0,
    IQC_R9Cnt INT NOT NULL DEFAULT 0,
    IQC_R10Cnt INT NOT NULL DEFAULT 0,
    IQC_ReTotalCnt INT NOT NULL DEFAULT 0,
    IQC_ReOkCnt INT NOT NULL DEFAULT 0,
    IQC_ReNgCnt INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS telranorMES_PD1Tbl (
    PD1_Date VARCHAR(10) NOT NULL PRIMARY KEY,
    PD1_TotalCnt INT NOT NULL DEFAULT 0,
    PD1_OkCnt INT NOT NULL DEFAULT 0,
    PD1_NgCnt INT NOT NULL DEFAULT 0,
    PD1_ProCnt INT NOT NULL DEFAULT 0,
    PD1_LuxCnt INT NOT NULL DEFAULT 0,
    PD1_EyeCnt INT NOT NULL DEFAULT 0,
    PD1_MAXCnt INT NOT NULL DEFAULT 0,
    PD1_R1Cnt INT NOT NULL DEFAULT 0,
    PD1_R2Cnt INT NOT NULL DEFAULT 0,
    PD1_R3Cnt INT NOT NULL DEFAULT 0,
    PD1_R4Cnt INT NOT NULL DEFAULT 0,
    PD1_R5Cnt INT NOT NULL DEFAULT 0,
    PD1_R6Cnt INT NOT NULL DEFAULT 0,
    PD1_R7Cnt INT NOT NULL DEFAULT 0,
    PD1_R8Cnt INT NOT NULL DEFAULT 0,
    PD1_R9Cnt INT NOT NULL DEFAULT 0,
    PD1_R10Cnt INT NOT NULL DEFAULT 0
);

-- The dot inspection station (4): its daily counts (SavePD4) and each result (SaveDotMeasure).
CREATE TABLE IF NOT EXISTS jomtMES_PD4Tbl (
    PD4_Date VARCHAR(10) NOT NULL PRIMARY KEY,
    PD4_TotalCnt INT NOT NULL DEFAULT 0,
    PD4_OkCnt INT NOT NULL DEFAULT 0,
    PD4_NgCnt INT NOT NULL DEFAULT 0,
    PD4_ProCnt INT NOT NULL DEFAULT 0,
    PD4_LuxCnt INT NOT NULL DEFAULT 0,
    PD4_EyeCnt INT NOT NULL DEFAULT 0,
    PD4_R1Cnt INT NOT NULL DEFAULT 0,
    PD4_R2Cnt INT NOT NULL DEFAULT 0,
    PD4_R3Cnt INT NOT NULL DEFAULT 0,
    PD4_R4Cnt INT NOT NULL DEFAULT 0,
    PD4_R5Cnt INT NOT NULL DEFAULT 0,
    PD4_R6Cnt INT NOT NULL DEFAULT 0,
    PD4_R7Cnt INT NOT NULL DEFAULT 0,
    PD4_R8Cnt INT NOT NULL DEFAULT 0,
    PD4_R9Cnt INT NOT NULL DEFAULT 0,
    PD4_R10Cnt INT NOT NULL DEFAULT 0
);

CREATE TABLE IF NOT EXISTS jomtDotMeasureTbl (
    Dot_ID INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    PV_SN VARCHAR(20) NOT NULL,
    Dot_Date VARCHAR(10) NOT NULL,
    Dot_Time VARCHAR(8) NOT NULL,
    Dot_Result VARCHAR(10),
    Dot_Reason VARCHAR(100),
    Dot_CartType VARCHAR(10),
    Dot_Depth VARCHAR(10),
    Dot_Power VARCHAR(10)
);
