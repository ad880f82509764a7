Option Strict Off
Option Explicit On
Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form
	
	'save the parameter grid to a workbook, one row per grid row: DataID, ParameterName,
	'DATAVALUE, DATATYPE, then the DATAVALUE Tag (the value) and the row Tag (the width in bytes)
	Private Sub btnExclWrite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExclWrite.Click
		Dim i As Integer
		Dim xlsApp As Excel.Application
		Dim xlsBook As Excel.Workbook
		Dim xlsSheet As Excel.Worksheet
		' Cancelling returns before the Try, so no Excel instance is started.
		If ParaSaveDlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		Try
			' The Finally block quits this instance whether the loop and SaveAs succeed or throw.
			xlsApp = New Excel.ApplicationClass
			xlsBook = xlsApp.Workbooks.Add()
			xlsSheet = xlsBook.Worksheets(1)
			' Sheet row i + 1 holds grid row i with no header row, which is what btnExclRead
			' expects when it reads the block from A1.
			For i = 0 To ParaDataGrid.Rows.Count - 1
				xlsSheet.Cells(i + 1, 1).Value = ParaDataGrid.Rows(i).Cells("DataID").Value
				xlsSheet.Cells(i + 1, 2).Value = ParaDataGrid.Rows(i).Cells("ParameterName").Value
				xlsSheet.Cells(i + 1, 3).Value = ParaDataGrid.Rows(i).Cells("DATAVALUE").Value
				xlsSheet.Cells(i + 1, 4).Value = ParaDataGrid.Rows(i).Cells("DATATYPE").Value
				' Columns 5 and 6 carry the two Tags, which the grid does not show; btnExclRead
				' turns them back into Long and Integer.
				xlsSheet.Cells(i + 1, 5).Value = ParaDataGrid.Rows(i).Cells("DATAVALUE").Tag
				xlsSheet.Cells(i + 1, 6).Value = ParaDataGrid.Rows(i).Tag
			Next i
			xlsBook.SaveAs(ParaSaveDlg.FileName)
			xlsBook.Close(False)
			subMRComObject(xlsSheet)
			subMRComObject(xlsBook)
		Catch objExp As System.Exception
			MsgBox(objExp.Message, MsgBoxStyle.Exclamation)
		Finally
			If Not IsNothing(xlsApp) Then xlsApp.Quit()
			subMRComObject(xlsApp)
		End Try
	End Sub
	
	'load a workbook saved by btnExclWrite back into the parameter grid, as state 272 fills it
	Private Sub btnExclRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExclRead.Click
		Dim i As Integer
		Dim blnWrite As Boolean
		Dim arryData(,) As Object
		Dim xlsApp As Excel.Application
		Dim xlsBook As Excel.Workbook
		If ParaOpenDlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
		Try
			xlsApp = New Excel.ApplicationClass
			xlsBook = xlsApp.Workbooks.Open(ParaOpenDlg.FileName)
			' For a block of several cells, CurrentRegion.Value gives a 1-based 2-D array, hence
			' the i + 1 indexes below; a single-cell region gives no such array, and the load ends
			' in the Catch.
			arryData = xlsBook.Worksheets(1).Range("A1").CurrentRegion.Value
			xlsBook.Close(False)
			subMRComObject(xlsBook)
			
			ParaDataGrid.Rows.Clear()
			' A block narrower than six columns throws at its first missing column and ends in the
			' Catch.
			For i = 0 To arryData.GetLength(0) - 1
				ParaDataGrid.Rows.Add(1)
				ParaDataGrid.Rows(i).Cells("DataID").Value = arryData(i + 1, 1)
				ParaDataGrid.Rows(i).Cells("ParameterName").Value = arryData(i + 1, 2)
				ParaDataGrid.Rows(i).Cells("DATAVALUE").Value = arryData(i + 1, 3)
				ParaDataGrid.Rows(i).Cells("DATATYPE").Value = arryData(i + 1, 4)
				' CLng and CInt throw on non-numeric text in these columns, which sends the whole
				' load to the Catch.
				ParaDataGrid.Rows(i).Cells("DATAVALUE").Tag = CLng(arryData(i + 1, 5))
				ParaDataGrid.Rows(i).Tag = CInt(arryData(i + 1, 6))
				' Whether a row is editable comes from a setting named after its DataID, e.g.
				' DataID 7 reads AttID_007; the Japanese culture uses My.Settings and any other
				' culture uses Settings_Us.
				If mCurrentculture.Name = My.MyApplication.CU_JP Then
					blnWrite = My.Settings("AttID_" & Format(CInt(arryData(i + 1, 1)), "000"))
				Else
					blnWrite = Settings_Us.Default("AttID_" & Format(CInt(arryData(i + 1, 1)), "000"))
				End If
				ParaDataGrid.Rows(i).ReadOnly = Not blnWrite
				If Not blnWrite Then ParaDataGrid.Rows(i).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
			Next i
			btnExport.Enabled = True
			btnExclWrite.Enabled = True
		Catch objExp As System.Exception
			'not a saved grid: no half-filled rows for Write drive or Save file to send on
			ParaDataGrid.Rows.Clear()
			btnExport.Enabled = False
			btnExclWrite.Enabled = False
			MsgBox(My.Resources.FRM_MAIN_ERR18, MsgBoxStyle.Exclamation)
		Finally
			If Not IsNothing(xlsApp) Then xlsApp.Quit()
			subMRComObject(xlsApp)
		End Try
	End Sub
	
End Class
