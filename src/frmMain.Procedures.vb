' Procedures of the main form that drive an inspection sequence and a parameter-loading workflow
' through shared form fields. The Send_* routines do not transmit anything themselves; each builds
' a command in RefChar/OpeChar, resets ComRepeat and sets TxFlag and ExpectedRtnCmd. ComState
' selects the next step, and Servo_Set and Move_Set save a return state in RtnComState before
' jumping to state 210 or 220. Get_TestData is called repeatedly and accumulates readings into
' TestSum/TestMax/TestMin until its time window closes, then writes them into the result arrays.
' IndicateTestResult turns the judgement array into OK/NG labels, the TextBoxes_* handlers filter
' typed input, and subArryAttributeID_DataSetting loads attribute tables from an Excel workbook
' into gDataPara.
Option Strict Off
Option Explicit On
Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Marks station Index1 complete and shows OK. A zero in any of the eleven judgement slots 0 to
	''' 10 turns it into a red NG, so one failing slot is enough.
	''' </summary>
	Private Sub IndicateTestResult(ByRef Index1 As Byte)
		Dim Index2 As Byte
		
		TestComplete(Index1) = 1 					'Test is Complete
		
		Label13(Index1).Text = "OK"
		Label13(Index1).BackColor = BlueColor
		
		For Index2 = 0 To 10
			If (TestResultJudg(Index1, Index2) = 0) Then
				Label13(Index1).Text = "NG"
				Label13(Index1).BackColor = RedColor
			End If
		Next 
		
		Label13(Index1).Visible = True
		' Resets the station checkbox colour, which Get_TestData sets to yellow.
		Check3(Index1).BackColor = NormalColor
	End Sub
	
	''' <summary>
	''' Reason picks the message: 0 is a motor fault abort, 1 is normal completion with the overall
	''' result summary, 2 is an abort and 4 is a cancel. Any other value shows nothing but still
	''' resets the form.
	''' </summary>
	Private Sub End_Test(ByRef Reason As Byte)
		Dim Index1 As Object
		Dim Msg As String
		
		' The timer is stopped so that no ticks occur while the modal message box is open.
		Timer1.Stop()
		
		Select Case Reason
			Case 0
				MsgBox("モータが異常です。検査を中止します。", MsgBoxStyle.Exclamation)
			Case 1
				Msg = "検査終了"
				'End of Inspection
				Call subAllTestResult()
				' _Check3_8.Tag carries extra text for the completion message, and it is cleared
				' below so it is not carried into the next run.
				If _Check3_8.Tag <> "" Then Msg = Msg & vbCrLf & _Check3_8.Tag
				MsgBox(Msg, MsgBoxStyle.Information)
			Case 2
				MsgBox("検査を中止します。", MsgBoxStyle.Information)
			Case 4
				MsgBox("キャンセルボタンがクリックされたのでInspectionを終了します。", MsgBoxStyle.Information)
		End Select
		
		Timer1.Start()
		
		TestFlag = 0
		For Index1 = 0 To 8
			Check3(Index1).BackColor = NormalColor
		Next 
		
		Check1(7).CheckState = System.Windows.Forms.CheckState.Unchecked
		Command8.Text = My.Resources.Resources.FRM_MAIN_START
		_Check3_8.Tag = ""
		' This is the same ComState that End_Pgm returns to.
		ComState = 100
	End Sub
	'Get Data From Serial Port
	Private Sub Get_TestData(ByRef Index1 As Byte, ByRef Index2 As Byte, ByRef StartTime As Object)
		Dim Remainder As Object
		
		' Remainder is the Mod of four times the elapsed seconds. For example, 0.3 s gives 1.2 Mod
		' 2 = 1.2, which is nonzero, so the box is yellow.
		Remainder = ((Microsoft.VisualBasic.DateAndTime.Timer - TestTimer1) * 4) Mod 2
		
		If (Remainder <> 0) Then
			Check3(Index1).BackColor = YellowColor
		Else
			Check3(Index1).BackColor = NormalColor
		End If
		
		' Until StartTime seconds have elapsed since TestTimer1, each call re-seeds the
		' accumulators with the latest reading, so earlier readings are discarded. ComState is
		' stepped back by one on every call except the final one.
		If (Microsoft.VisualBasic.DateAndTime.Timer - TestTimer1 < StartTime) Then
			'Default
			TestSum = GetData
			TestMax = GetData
			TestMin = GetData
			TestSamp = 1
			ComState = ComState - 1
			TestDataEnd = 0
		ElseIf (Microsoft.VisualBasic.DateAndTime.Timer - TestTimer1 < StartTime + 2) Then 
			'In Progress
			TestSum = TestSum + GetData
			If (GetData > TestMax) Then TestMax = GetData
			If (GetData < TestMin) Then TestMin = GetData
			TestSamp = TestSamp + 1
			ComState = ComState - 1
			TestDataEnd = 0
		Else
			'End
			TestResultMean(Index1, Index2) = TestSum / TestSamp
			TestResultMax(Index1, Index2) = TestMax
			TestResultMin(Index1, Index2) = TestMin
			TestResultSamp(Index1, Index2) = TestSamp
			TestDataEnd = 1
			Check3(Index1).BackColor = YellowColor
		End If
	End Sub
	'Servo ON/OFF
	Private Sub Servo_Set(ByRef ServoData As Byte)
		
		' Bits 4, 3, 2, 1 and 0 of ServoData drive Check1(7), (5), (4), (3) and (2). For example,
		' &H13 checks 7, 3 and 2.
		Check1(7).CheckState = (ServoData And &H10) \ &H10
		Check1(5).CheckState = (ServoData And &H8) \ 8
		Check1(4).CheckState = (ServoData And &H4) \ 4
		Check1(3).CheckState = (ServoData And &H2) \ 2
		Check1(2).CheckState = ServoData And &H1 
		
		' Saves the step after the current one as the state to resume after the sub-sequence at
		' 210.
		RtnComState = ComState + 1
		
		ComState = 210
	End Sub
	
	'Moving Heads
	Private Sub Move_Set(ByRef ServoData As Byte)
		
		' Forces Check1(7) on and boxes 5 and 4 off, leaves Check1(3) untouched, and takes only
		' bit 0 of ServoData for Check1(2).
		Check1(7).CheckState = System.Windows.Forms.CheckState.Checked
		
		Check1(5).CheckState = System.Windows.Forms.CheckState.Unchecked
		Check1(4).CheckState = System.Windows.Forms.CheckState.Unchecked
		
		Check1(2).CheckState = ServoData And &H1 
		
		RtnComState = ComState + 1
		
		ComState = 220
	End Sub
	'End of Program
	Private Sub End_Pgm(ByRef Reason As Byte)
		
		Timer1.Stop()
		
		' Reasons 0 and 3 show the same warning text, and reasons 2 and 3 also restore the current
		' step label colour.
		Select Case Reason
			Case 0
				MsgBox(My.Resources.Resources.FRM_MAIN_MSG21, MsgBoxStyle.Exclamation)
			Case 1
				MsgBox(My.Resources.Resources.FRM_MAIN_MSG22, MsgBoxStyle.Information)
			Case 2
				MsgBox(My.Resources.Resources.FRM_MAIN_MSG23, MsgBoxStyle.Information)
				Label3(StepNumber).BackColor = Def_Color
			Case 3
				MsgBox(My.Resources.Resources.FRM_MAIN_MSG21, MsgBoxStyle.Exclamation)
				Label3(StepNumber).BackColor = Def_Color
		End Select
		
		Timer1.Start()
		
		Prg_Start = 0
		Command4.Text = My.Resources.Resources.FRM_MAIN_START
		ComState = 100
	End Sub
	'Set Node Scanning
	Private Sub Send_NS()
		Dim RtnComState As Object
		
		' The selected Combo6 index is sent as a single-character operand, with ExpectedRtnCmd 4
		' tagging this request.
		RefChar = "NS"
		OpeChar = Chr(Combo6.SelectedIndex)
		ComRepeat = 0
		RtnComState = 1
		TxFlag = 1
		ExpectedRtnCmd = 4
	End Sub
	'Send I/O Data to Serial Port
	Private Sub Send_COM()
		Dim TmpData As Byte
		Dim IOCommand1 As Byte
		
		' ServoCommand is split into high and low nibbles, each sent as its own character. For
		' example, &H35 gives IOCommand1 3 and TmpData 5.
		TmpData = ServoCommand And 15
		IOCommand1 = (ServoCommand - TmpData) \ 16
		' RtnComState is appended before it is overwritten with 1 below, so the return state saved
		' by Servo_Set or Move_Set goes into the frame.
		RefChar = "IO" & Chr(MacId) & Chr(IOCommand1) & Chr(TmpData) & Chr(RtnComState)
		OpeChar = ""
		ComRepeat = 0
		RtnComState = 1
		TxFlag = 1
		ExpectedRtnCmd = 1
	End Sub
	'Send Get Message to Serial Port
	Private Sub Send_GET()
		Dim TmpAttID As Byte
		Dim TmpClassID As Byte
		Dim RtnComState As Object
		
		' The low nibble of Attribute_Id becomes the attribute character and the high nibble the
		' class character. For example, &H2A gives class 2 and attribute 10.
		TmpAttID = Attribute_Id And 15
		TmpClassID = (Attribute_Id - TmpAttID) \ 16
		RefChar = "GT" & Chr(MacId) & Chr(Object_Id) & Chr(Instance_Id) & Chr(TmpClassID) & Chr(TmpAttID)
		
		OpeChar = ""
		ComRepeat = 0
		RtnComState = 1
		TxFlag = 1
		ExpectedRtnCmd = 2
	End Sub
	
	Private Sub Send_SET()
		Dim TmpAttID As Byte
		Dim TmpClassID As Byte
		Dim TmpSetData As Integer
		Dim RtnComState As Object
		Dim i As Byte
		
		TmpAttID = Attribute_Id And 15
		TmpClassID = (Attribute_Id - TmpAttID) \ 16
		RefChar = "ST" & Chr(MacId) & Chr(Object_Id) & Chr(Instance_Id) & Chr(TmpClassID) & Chr(TmpAttID)
		OpeChar = ""
		TmpSetData = SetData
		
		' SetData is emitted as eight nibbles, most significant first, each as Chr(0..15)
		' prepended to OpeChar. For example, 300 (&H12C) yields 0,0,0,0,0,1,2,12.
		For i = 1 To 8 '0 to 32
			TmpClassID = TmpSetData And 15
			TmpSetData = (TmpSetData - TmpClassID) \ 16
			OpeChar = Chr(TmpClassID) & OpeChar
		Next 
		
		ComRepeat = 0
		RtnComState = 1
		TxFlag = 1
		ExpectedRtnCmd = 3
	End Sub
	
	Private Sub Frame2_Click1(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Frame2.Click
		Call Frame2_Click()
	End Sub
	
	Private Sub TextBoxes_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' Re-arms select-all so that the first mouse down after focus returns selects the whole
		' text again.
		mblnSelectAll = False
	End Sub
	
	'Text4.add MouseDown for Text4.SelectAll
	Private Sub TextBoxes_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs)
		Dim ObjControl As Object
		
		ObjControl = subContObjCheck(eventSender)
		If (IsNothing(ObjControl)) Then
			Exit Sub
		End If
		
		' Only the first mouse down after the flag is cleared selects all, and later clicks place
		' the caret normally.
		If Not mblnSelectAll Then
			ObjControl.SelectAll()
			mblnSelectAll = True
		End If
		
	End Sub
	
	'check input data
	Private Sub TextBoxes_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		Dim ObjControl As System.Windows.Forms.TextBox
		Dim blnCheck As Boolean
		Dim intLen As Integer
		
		ObjControl = subContObjCheck(eventSender)
		If (IsNothing(ObjControl)) Then
			Exit Sub
		End If
		
		intLen = ObjControl.Text.Length
		' _Text2 boxes go through fncIsDataCheck, which checks decimal or hex depending on Tag,
		' and all other boxes must parse as an Integer.
		If ObjControl.Name.StartsWith("_Text2") Then
			blnCheck = fncIsDataCheck(ObjControl)
		Else
			blnCheck = fncIsInteger(ObjControl)
		End If
		' On invalid input the last character is removed and the caret is moved to the end.
		If Not blnCheck And intLen > 0 Then
			Dim strVal As String
			'前の値にもどす
			strVal = Mid(ObjControl.Text, 1, intLen - 1)
			ObjControl.Text = strVal
			ObjControl.SelectionStart = Len(strVal)
			Beep()
		End If
		
		' Any non-empty Text4 value immediately clicks _Command9_1.
		If ObjControl.Name = "Text4" And ObjControl.Text <> "" Then
			_Command9_1.PerformClick()
		End If
		
		' All eight CntSelect boxes are cleared, then exactly one is checked: 0-5 map to
		' CntSelect1-6, 13 to CntSelect7 and 15 to CntSelect8. Any other value leaves all of them
		' unchecked.
		If ObjControl.Name = "_Text1_0" And ObjControl.Text <> "" Then
			CntSelect1.CheckState = System.Windows.Forms.CheckState.Unchecked
			CntSelect2.CheckState = System.Windows.Forms.CheckState.Unchecked
			CntSelect3.CheckState = System.Windows.Forms.CheckState.Unchecked
			CntSelect4.CheckState = System.Windows.Forms.CheckState.Unchecked
			CntSelect5.CheckState = System.Windows.Forms.CheckState.Unchecked
			CntSelect6.CheckState = System.Windows.Forms.CheckState.Unchecked
			CntSelect7.CheckState = System.Windows.Forms.CheckState.Unchecked
			CntSelect8.CheckState = System.Windows.Forms.CheckState.Unchecked
			Select Case ObjControl.Text
				Case "0"
					CntSelect1.CheckState = System.Windows.Forms.CheckState.Checked
				Case "1"
					CntSelect2.CheckState = System.Windows.Forms.CheckState.Checked
				Case "2"
					CntSelect3.CheckState = System.Windows.Forms.CheckState.Checked
				Case "3"
					CntSelect4.CheckState = System.Windows.Forms.CheckState.Checked
				Case "4"
					CntSelect5.CheckState = System.Windows.Forms.CheckState.Checked
				Case "5"
					CntSelect6.CheckState = System.Windows.Forms.CheckState.Checked
				Case "13"
					CntSelect7.CheckState = System.Windows.Forms.CheckState.Checked
				Case "15"
					CntSelect8.CheckState = System.Windows.Forms.CheckState.Checked
			End Select
		End If
	End Sub
	
	
	''' <summary>
	''' Returns the sender only when it is a TextBox or ComboBox, otherwise Nothing, which the
	''' callers treat as a reason to ignore the event.
	''' </summary>
	Private Function subContObjCheck(ByVal objSender As Object) As Object
		Dim objControl As Object
		If TypeOf objSender Is System.Windows.Forms.TextBox Then
			objControl = objSender
		ElseIf TypeOf objSender Is System.Windows.Forms.ComboBox Then 
			objControl = objSender
		Else
			objControl = Nothing
		End If
		
		Return objControl
	End Function
	
	
	
	'''check input data
	Private Function fncIsInteger(ByVal objControl As Object) As Boolean
		Dim TempVar As Integer
		Dim strVal As String
		
		strVal = objControl.text
		
		'check 負数あり
		If objControl IsNot Text4 And objControl IsNot _Text1_0 And objControl IsNot _Text1_1 And objControl IsNot _Text1_2 And objControl IsNot SelectParaDlg.txtSerialNo And objControl IsNot frmProg._Text2_0 Then
			If strVal.Length = 1 And strVal = "-" Then
				Return True
			End If
		Else
			If strVal.IndexOf("|"c) <> -1 Or strVal.IndexOf("+"c) <> -1 Or strVal.IndexOf("\"c) <> -1 Or strVal.IndexOf("."c) <> -1 Or strVal.IndexOf("-"c) <> -1 Then Return False
		End If
		
		On Error GoTo fncIsInteger_Error
		
		' A CInt failure, caused by non-numeric text, empty text or a value outside the Integer
		' range, jumps to the handler, which returns False.
		TempVar = CInt(strVal)
		
		Return True
		
fncIsInteger_Error: 
		Return False
	End Function
	
	
	'''Frame11, Raram
	Private Function fncIsDataCheck(ByVal objControl As System.Windows.Forms.TextBox) As Boolean
		Dim intSet As Integer
		Dim lngInt As Long
		Dim strVal As String
		
		strVal = objControl.Text
		On Error GoTo fncIsData_Error
		
		' When Tag is True the field is signed decimal: a lone "-" is accepted, a "-" after the
		' first character is rejected, and the text must convert to a Long. Otherwise every
		' character must be 0-9 or A-F in any case, and an empty string passes.
		If objControl.Tag = True Then
			If strVal.Length = 1 And strVal = "-" Then
				Return True
			End If
			For intSet = 2 To Len(strVal)
				If InStr("-", Mid(strVal, intSet, 1)) > 0 Then
					Return False
				End If
			Next intSet
			
			lngInt = CLng(strVal)
		Else
			strVal = strVal.ToUpper
			For intSet = 1 To Len(strVal)
				If InStr("0123456789ABCDEF", Mid(strVal, intSet, 1)) < 1 Then
					Return False
				End If
			Next intSet
		End If
		Return True
		
fncIsData_Error: 
		Return False
	End Function
	
	Private Sub subParaDataSend(ByVal intSendData As Integer, ByVal shtAttID As Short)
		' For attribute IDs 0 and 31 TxData is left unchanged, TxFlag is set and gshtProgressCnt
		' advances.
		If shtAttID = 0 Or shtAttID = 31 Then
			TxFlag = 1
			gshtProgressCnt = gshtProgressCnt + 1
		Else
			Attribute_Id = shtAttID
			TxMessageID1 = 2
			TxMessageID2 = &H5
			TxData(1) = &H2
			TxData(2) = Attribute_Id
			' TxDataLength counts TxData(1), TxData(2) and the value bytes filled in by
			' fncSendDataEdit.
			TxDataLength = fncSendDataEdit(intSendData)
			TxFlag = 1
		End If
	End Sub
	
	Private Function fncSendDataEdit(ByVal intSenddata As Integer) As Integer
		Dim intDataCnt As Integer
		Dim intTmp As Integer
		Dim i As Integer
		
		intDataCnt = 4
		intTmp = intSenddata
		' Writes intSenddata into TxData(3..6), least significant byte first.
		For i = 1 To 4
			TxData(2 + i) = intTmp And &HFF 'UInt8
			intTmp = (intTmp - TxData(2 + i)) \ 256
		Next 
		
		' Zero bytes at the high end are dropped from the count. For example, 300 gives bytes
		' 2C,01,00,00, a count of 2 and a return of 4, while 0 returns 2.
		For i = 6 To 3 Step -1
			If TxData(i) = 0 Then
				intDataCnt = intDataCnt - 1
			Else
				Exit For
			End If
		Next 
		
		fncSendDataEdit = intDataCnt + 2
	End Function
	
	'check and write to array
	Private Sub subArryAttributeID_DataSetting()
		Dim i, intCols, intRows As Integer
		Dim strRange As String
		Dim strArrRanges As System.Array
		Dim arryPara(7) As Parameters
		Dim xlsApp As Excel.Application
		Dim xlsBooks As Excel.Workbooks
		Dim xlsBook As Excel.Workbook
		Dim xlsSheet As Excel.Worksheet
		Dim xlsSheets As Excel.Sheets
		Dim xlsRngAttID As Excel.Range
		Dim xlsRngAttData As Excel.Range
		Try
			' Opens the workbook named in txtParaFile with the resource password and reads each
			' sheet into one Parameters entry.
			xlsApp = New Excel.ApplicationClass
			xlsBooks = xlsApp.Workbooks
			Dim strPassWord As String
			Dim strWorkBook As String = txtParaFile.Text
			strPassWord = My.Resources.PASSWORD
			xlsBook = xlsBooks.Open(strWorkBook,,,,strPassWord)
			
			xlsSheets = xlsBook.Worksheets
			
			' Resizes arryPara so that index i-1 corresponds to worksheet i.
			If arryPara.Length <> xlsSheets.Count Then ReDim arryPara(xlsSheets.Count - 1)
			
			xlsApp.Visible = False
			For i = 1 To xlsSheets.Count
				xlsSheet = xlsSheets(i)
				
				xlsRngAttID = xlsSheet.Range(My.Resources.ATTIDRANGE)
				'check the Excel Area
				strRange = xlsRngAttID.CurrentRegion.Address(, , 1)
				If strRange.IndexOf(":") > -1 Then
					strArrRanges = Split(strRange, ":")
					strArrRanges = strArrRanges(1).Split("$")
					intCols = xlsRngAttID.CurrentRegion.Columns.Count - 2
					intRows = xlsRngAttID.CurrentRegion.Rows.Count - 1
					ReDim arryPara(i - 1).ArryID(1, intRows)
					ReDim arryPara(i - 1).ArrayData(intCols, intRows)
					
					' IDs run from the anchor to column B of the last row, and the data runs from
					' PARADATARANGE to the last column of that row.
					xlsRngAttID = xlsSheet.Range(My.Resources.ATTIDRANGE & ":B" & strArrRanges(2))
					arryPara(i - 1).ArryID = xlsRngAttID.Value
					xlsRngAttData = xlsSheet.Range(My.Resources.PARADATARANGE & ":" & strArrRanges(1) & strArrRanges(2))
					arryPara(i - 1).ArrayData = xlsRngAttData.Value
					arryPara(i - 1).SensorName = xlsSheet.Name
				Else
					' A sheet whose region is a single cell ends the scan, leaving that entry and
					' any later entries empty.
					Exit For
				End If
			Next i
			
			Dim intCardCount As Integer
			intCardCount = 0
			' Because the scan stops at the first such sheet, the filled entries are contiguous
			' from index 0, so copying the first intCardCount entries takes exactly them. With no
			' cards, gDataPara becomes an empty array.
			For i = 0 To arryPara.Length - 1
				If Not IsNothing(arryPara(i).ArryID) And Not IsNothing(arryPara(i).ArrayData) Then intCardCount = intCardCount + 1
			Next
			If gDataPara.Length <> intCardCount Then ReDim gDataPara(intCardCount - 1)
			For i = 0 To gDataPara.Length - 1
				gDataPara(i) = arryPara(i)
			Next i
			
			subMRComObject(xlsRngAttID)
			subMRComObject(xlsRngAttData)
			subMRComObject(xlsSheet)
			subMRComObject(xlsSheets)
			xlsApp.DisplayAlerts = True
			' The workbook is closed without saving.
			xlsBook.Close(False)
			subMRComObject(xlsBook)
			
		Catch objExp As System.Exception
			MsgBox(objExp.Message, MsgBoxStyle.Exclamation)
			' 操作は継続できるため、'不完全なデータ読み込みのときも要素は追加
			_Command9_4.Enabled = False
		Finally
			' Runs on both the success and error paths, so Excel is quit and released either way.
			subMRComObject(xlsBooks)
			If Not IsNothing(xlsApp) Then xlsApp.Quit()
			subMRComObject(xlsApp)
		End Try
	End Sub
	
End Class
