Option Strict Off
Option Explicit On
''' <summary>
''' Values shared by the main window, its dialogs and the serial state machine in Timer1_Tick.
''' </summary>
Module modGlobal

    ''' <summary>One sheet of the parameter workbook: attribute IDs and names, and the drive/motor sets.</summary>
    Public Structure Parameters
        Public ArryID(,) As Object
        Public ArrayData(,) As Object
        Public SensorName As String
    End Structure

    'Colours taken from the form at load
    Public Def_Color, NormalColor, YellowColor, BlueColor, RedColor, WhiteColor As System.Drawing.Color

    'Link and protocol state
    Public ComState, RtnComState As Integer
    Public RxState, TxFlag, RxFlag As Byte
    Public TxMessageID1, TxMessageID2, RxMessageID1, RxMessageID2 As Byte
    Public MacId, RtnMacId, NewMacId As Byte
    ''' <summary>
    ''' Declared bounds in VB are upper bounds, so MacIdList has 64 entries, indexes 0 to 63, and
    ''' TxData and RxData below hold 9 bytes each.
    ''' </summary>
    Public MacIdList(63) As Byte
    Public NumberOfMotors As Integer
    Public TxData(8), RxData(8) As Byte
    Public TxDataLength, RxDataLength As Byte
    Public GetData As Long
    Public RxChars As String = ""
    Public RxFrameChars As String = ""
    Public RtxRepeat, NoResponseRepeat As Integer
    Public TxSentTime, ListTimer, ServoTimer, Prg_Timer1, TestTimer1 As Double
    Public debug1, debug2 As Integer
    Public AlarmCode As Byte
    Public AlarmRequest As Byte
    Public FrontGroup As Integer
    Public FrontRequest, FrontRequest2 As Byte
    Public FrontAttribute(13), FrontAttribute2(2) As Byte
    Public FrontProperty(6), FrontProperty2(2), ListProperty(9) As Integer
    Public ListIndex As Short

    'Requests from the window to the state machine
    Public ListReadFlag, ListWriteFlag, ParametersRequest, AddMotorFlag, SetServoCommand As Byte
    Public StoreProgram, Prg_Start, TestFlag, ReadFileFlag, SaveFileFlag, TestFileFlag, AccessFlag As Byte
    Public ServoData As Integer
    Public MonitorID As Short
    Public MonitorData As Integer
    Public ServoCommand As Integer
    Public ServoError As Byte
    Public SetData As Integer
    Public Attribute_Id, Object_Id, Instance_Id As Integer
    Public RefChar, OpeChar As String
    Public ComRepeat As Integer
    Public ExpectedRtnCmd As Byte
    ''' <summary>
    ''' Both arrays have 256 entries, so any Byte value can index them.
    ''' </summary>
    Public AttributeName(255) As String
    Public gParaDataLen(255) As Integer

    'Motion program, steps 1..20
    Public StepNumber As Short
    ''' <summary>
    ''' Bounds of 20 give indexes 0 to 20, so a step number from 1 to 20 indexes these arrays
    ''' directly and entry 0 holds no step.
    ''' </summary>
    Public Prg_Cmd(20), Prg_Direction(20), Prg_RefDir(20), Prg_Return(20) As Short
    Public Prg_Distance(20), Prg_Velocity(20), Prg_Accel(20), Prg_Stop(20), Prg_Repeat(20) As Integer
    Public RepeatCount(20) As Integer
    Public BaseDirection As Short
    Public TargetVelocity, TargetAccel As Integer

    'Inspection
    Public TestResultMean(8, 10), TestResultMax(8, 10), TestResultMin(8, 10), TestResultSamp(8, 10) As Integer
    Public TestResultJudg(8, 10) As Byte
    Public TestExpectVal(8, 10), TestExpectMax(8, 10), TestExpectMin(8, 10) As Integer
    Public TestComplete(8) As Byte
    Public TestCount As Integer
    Public TestSum As Double
    Public TestMax, TestMin As Long
    Public TestSamp As Integer
    Public TestDataEnd As Byte
    Public PositionCommand, VelocityCommand, AccelCommand, SensingVoltage, RatedCurrent As Integer
    Public ProductCode, SerialNumber, ProductRevision As Long
    Public SerialNoSet As Short
    Public InitializeData As Byte
    Public gstrAlarm(8) As String
    Public RW_Count, RW_Count1 As Integer

    'Parameter workbook and its dialogs
    Public gDataPara() As Parameters = New Parameters() {}
    ''' <summary>
    ''' An empty 2-D array: GetLength(0) and GetLength(1) are both 0, and UBound gives -1.
    ''' </summary>
    Public gArryAttID(,) As Object = New Object(-1, -1) {}
    ''' <summary>
    ''' Two elements, indexes 0 and 1, each Nothing until assigned.
    ''' </summary>
    Public gArryDataProc() As Object = New Object(1) {}
    ''' <summary>True: administrator; False: user.</summary>
    Public gblnUsrMode As Boolean
    Public gintProductName, gintDriveNType, gintDriveEType, gintMotorName, gintMotorNType, gintMotorEType As Integer
    ''' <summary>
    ''' One shared instance of each dialog is kept here, and both are Nothing until assigned.
    ''' </summary>
    Public gobjDlgSetParaMsg As DlgSetParaMsg
    Public gobjMsgbox As DlgProgressMsg
    Public gshtArrIDCount, gshtProgressCnt, gshtSerialNo As Short
    Public gstrDriverName, gstrSelectMotorType, gstrSelectDriveType As String

End Module
