Option Strict Off
Option Explicit On
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ' The buttons and menus below only set the request flags that state 100 of Timer1_Tick
    ' serves; the states themselves colour the buttons while they run.

#Region "Search, alarm history and tabs"
    ''' <summary>
    ''' Not connected, the search opens the port itself (state 20); connected, state 100 starts it.
    ''' Either way state 23 closes the port and clicks Start, which then connects again.
    ''' </summary>
    Private Sub Command7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command7.Click
        If ComState = 0 Then
            ComState = 20
        Else
            ' With the caption back at Start, the click that state 23 makes on Command1 takes its
            ' start branch and reconnects instead of stopping.
            Command1.Text = My.Resources.FRM_MAIN_START
            AddMotorFlag = 1
        End If
    End Sub

    ''' <summary>Lists the alarm history read by the polling cycle, with the text of each alarm code.</summary>
    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        Dim i As Integer
        Dim strCode As String
        LstAlarm.Items.Clear()
        ' gstrAlarm is read at the same index as mArryFeedBackData, so each listed row pairs a
        ' code with the alarm text at that position.
        For i = 0 To mArryFeedBackData.GetLength(0) - 1
            ' Of the nine codes only the first four, 23 to 26, pass the range test, so at most
            ' four rows appear and empty texts are skipped; And does not short-circuit, so
            ' gstrAlarm(i) is read for all nine indices.
            If mArryFeedBackData(i) >= 23 And mArryFeedBackData(i) <= 26 And gstrAlarm(i) <> "" Then
                ' The last two characters choose the resource, so a text ending in 05 is described
                ' by FRM_MAIN_ALM05; Right returns the whole text when it is shorter than two
                ' characters.
                strCode = Microsoft.VisualBasic.Right(gstrAlarm(i), 2)
                LstAlarm.Items.Add(New ListViewItem(New String() {(i + 1).ToString, gstrAlarm(i), _
                    My.Resources.ResourceManager.GetString("FRM_MAIN_ALM" & strCode)}))
            End If
        Next
    End Sub

    Private Sub SSTab1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SSTab1.SelectedIndexChanged
        ' Each tab asks only for its own data, and the Alarm tab relists the history at once
        ' without raising any request flag.
        If SSTab1.SelectedTab Is _Tab_Basic Then
            TabChanged()
            FrontRequest2 = 1
        ElseIf SSTab1.SelectedTab Is _Tab_Parameters Then
            ParametersRequest = 1
        ElseIf SSTab1.SelectedTab Is _Tab_Alarm Then
            btnUpdate.PerformClick()
        End If
    End Sub
#End Region

#Region "Basic page"
    Private Sub Command12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command12_0.Click
        ' Nothing is sent from the click itself; state 100 picks the flag up on a later tick.
        SetServoCommand = 1
    End Sub

    Private Sub Command13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command13.Click
        ' FrontGroup tells a FrontRequest of 1 which group it serves: 0 here, 1 from btnGain, 2
        ' from btnMessage, so each of these handlers sets both fields together.
        FrontGroup = 0
        FrontRequest = 1
    End Sub

    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command3_0.Click, _Command3_1.Click, _Command3_2.Click, _Command3_3.Click, _Command3_4.Click, _Command3_5.Click, _Command3_6.Click
        ' GetIndex gives the row of the pressed button, 0 to 6, which is also the index of its
        ' value box in Text3.
        Dim Index As Short = Command3.GetIndex(sender)
        ' An empty box raises no request; otherwise FrontRequest 2 with ListIndex names one row,
        ' where FrontRequest 1 covers a whole group.
        If Text3(Index).Text <> String.Empty Then
            FrontRequest = 2
            ListIndex = Index
        End If
    End Sub

    Private Sub btnGain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGain.Click
        FrontGroup = 1
        FrontRequest = 1
    End Sub

    Private Sub btnMessage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMessage.Click
        FrontGroup = 2
        FrontRequest = 1
    End Sub

    Private Sub Command17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command17.Click
        FrontRequest2 = 1
    End Sub

    Private Sub Command16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command16_0.Click, _Command16_1.Click, _Command16_2.Click
        Dim Index As Short = Command16.GetIndex(sender)
        If Text1(Index).Text <> String.Empty Then
            FrontRequest2 = 2
            ' ListIndex is the same field Command3_Click and the Parameter page buttons set, so it
            ' holds whichever row was clicked last.
            ListIndex = Index
        End If
    End Sub

    ''' <summary>The context menu of _Text1_0 puts the chosen control mode into it.</summary>
    Private Sub CntSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CntSelect1.Click, CntSelect2.Click, CntSelect3.Click, CntSelect4.Click, CntSelect5.Click, CntSelect6.Click, CntSelect7.Click, CntSelect8.Click
        ' The two arrays pair by position, so CntSelect7 writes 13 and CntSelect8 writes 15; the
        ' handler is joined only to these eight items, so IndexOf always finds the sender.
        Dim menus() As Object = {CntSelect1, CntSelect2, CntSelect3, CntSelect4, CntSelect5, CntSelect6, CntSelect7, CntSelect8}
        Dim modes() As Integer = {0, 1, 2, 3, 4, 5, 13, 15}
        _Text1_0.Text = modes(Array.IndexOf(menus, sender)).ToString
    End Sub
#End Region

#Region "Parameter page"
    Private Sub Command9_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command9_1.Click
        ParametersRequest = 1
    End Sub

    ''' <summary>Initialises the drive and writes back the serial number read at connection.</summary>
    Private Sub Command9_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command9_2.Click
        InitializeData = 1
        SerialNoSet = gshtSerialNo
        ' ParametersRequest is raised last, after InitializeData and SerialNoSet are in place.
        ParametersRequest = 2
    End Sub

    Private Sub Command9_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command9_3.Click
        ParametersRequest = 3
    End Sub

    Private Sub Command14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command14_0.Click, _Command14_1.Click, _Command14_2.Click, _Command14_3.Click, _Command14_4.Click, _Command14_5.Click, _Command14_6.Click, _Command14_7.Click, _Command14_8.Click, _Command14_9.Click
        ' ListIndex picks the row, 0 to 9; Command15 sets the same field for a read.
        ListIndex = Command14.GetIndex(sender)
        ListWriteFlag = 1
    End Sub

    Private Sub Command15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command15_0.Click, _Command15_1.Click, _Command15_2.Click, _Command15_3.Click, _Command15_4.Click, _Command15_5.Click, _Command15_6.Click, _Command15_7.Click, _Command15_8.Click, _Command15_9.Click
        ListIndex = Command15.GetIndex(sender)
        ListReadFlag = 1
    End Sub

    ''' <summary>Ticked shows the row in hex, unticked in signed decimal, at the width read (the toggle's Tag).</summary>
    Private Sub chkTglNum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTglNum0.CheckedChanged, chkTglNum1.CheckedChanged, chkTglNum2.CheckedChanged, chkTglNum3.CheckedChanged, chkTglNum4.CheckedChanged, chkTglNum5.CheckedChanged, chkTglNum6.CheckedChanged, chkTglNum7.CheckedChanged, chkTglNum8.CheckedChanged, chkTglNum9.CheckedChanged
        ' The sender's position in mtglbtnArry is the row, shared by the toggle, its Text2 box and
        ' its marryShowDec flag.
        Dim Index As Short = Array.IndexOf(mtglbtnArry, sender)
        Dim bytLen As Byte = CByte(mtglbtnArry(Index).Tag)
        Dim strValue As String = Text2(Index).Text
        ' Ticked means hex, so the decimal flag is the inverse of Checked; it is copied into the
        ' box's Tag as well.
        marryShowDec(Index) = Not mtglbtnArry(Index).Checked
        Text2(Index).Tag = marryShowDec(Index)
        mtglbtnArry(Index).Text = If(marryShowDec(Index), My.Resources.FRM_MAIN_DEC, My.Resources.FRM_MAIN_HEX)
        ' An empty box or a lone minus sign has nothing to convert, so only the flag and caption
        ' change.
        If strValue = String.Empty Or strValue = "-" Then Exit Sub
        If marryShowDec(Index) Then
            ' The text is read as hex at bytLen bytes, so FFFE on 2 bytes becomes -2.
            Text2(Index).Text = funcHexToDec2(strValue, bytLen).ToString
        Else
            ' The decimal text goes back to zero-padded hex at the same width, so -2 on 2 bytes
            ' becomes FFFE and 7 becomes 0007.
            Text2(Index).Text = funcDecToHex(CLng(strValue), bytLen)
        End If
    End Sub

    ''' <summary>Administrator: choose a drive/motor set of the workbook and download it (states 250-261).</summary>
    Private Sub Command9_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _Command9_4.Click
        ' AndAlso keeps funcSelectParaSet from running after a cancel, and request 4 is raised
        ' only once a set has been copied.
        If SelectParaDlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK AndAlso funcSelectParaSet() Then
            ParametersRequest = 4
        End If
    End Sub

    ''' <summary>
    ''' Copies the set chosen in SelectParaDlg (drive code / motor code) into gArryDataProc and
    ''' gArryAttID, laid out as FormNameDlg lays them out. False when no sheet holds the set.
    ''' </summary>
    Private Function funcSelectParaSet() As Boolean
        Dim i, j, n As Integer
        ' Sheets are searched in order; in ArrayData each column j is one set, rows 1 and 2
        ' holding the drive and motor codes and the values following from row 3, indexed from 1 in
        ' both dimensions.
        For i = 0 To gDataPara.Length - 1
            For j = 1 To gDataPara(i).ArrayData.GetLength(1)
                ' The first column of the first sheet matching both codes wins, since the Return
                ' below ends the search.
                If gDataPara(i).ArrayData(1, j).ToString = gstrSelectDriveType And gDataPara(i).ArrayData(2, j).ToString = gstrSelectMotorType Then
                    ' ReDim takes an upper bound and no Preserve, so gArryDataProc gets
                    ' ArryID.Length + 3 fresh slots and slot 0 stays unset.
                    ReDim gArryDataProc(gDataPara(i).ArryID.Length + 2)
                    For n = 1 To gDataPara(i).ArrayData.GetLength(0)
                        ' Rows 1 and 2, the two codes, stay text and later rows go through CInt,
                        ' so a cell holding 1500.0 is stored as 1500.
                        gArryDataProc(n) = If(n > 2, CInt(gDataPara(i).ArrayData(n, j)), gDataPara(i).ArrayData(n, j).ToString)
                    Next n
                    ' Clone makes a shallow copy, so replacing entries of gArryAttID later leaves
                    ' the sheet's ArryID unchanged.
                    gArryAttID = CType(gDataPara(i).ArryID.Clone, Object(,))
                    Return True
                End If
            Next j
        Next i
        MsgBox(My.Resources.FRM_FOMDLG_ERR02, MsgBoxStyle.Exclamation)
        Return False
    End Function
#End Region

#Region "Parameter batch page"
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        ' The grid is cleared before btnbatch is unticked, so the CheckedChanged that unticking
        ' may raise walks no rows; RW_Count is 1 for this import and 0 for the export.
        ParaDataGrid.Rows.Clear()
        btnbatch.Checked = False
        miCellindex = 0
        RW_Count = 1
        ParametersRequest = 5
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        RW_Count = 0
        ParametersRequest = 6
    End Sub

    ''' <summary>Ticked shows every row in hex, unticked in decimal, from the value kept in the cell's Tag.</summary>
    Private Sub btnbatch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnbatch.CheckedChanged
        ' Each row's Tag holds its byte width and the DATAVALUE cell's Tag its decimal value; only
        ' Value is rewritten, so Tag -1 at width 2 shows FFFF and then -1 again, never drifting.
        For Each row As DataGridViewRow In ParaDataGrid.Rows
            If btnbatch.Checked Then
                row.Cells("DATATYPE").Value = My.Resources.FRM_MAIN_HEX
                row.Cells("DATAVALUE").Value = funcDecToHex(row.Cells("DATAVALUE").Tag, row.Tag)
            Else
                row.Cells("DATATYPE").Value = My.Resources.FRM_MAIN_DEC
                row.Cells("DATAVALUE").Value = row.Cells("DATAVALUE").Tag.ToString
            End If
        Next
    End Sub

    ''' <summary>Whether the language choice is asked at the next start.</summary>
    Private Sub chkLangShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLangShow.Click
        ' Both settings stores get the value and both are saved, so the choice lasts whichever of
        ' them is read at start.
        My.Settings.LangShowDialog = chkLangShow.Checked
        Settings_Us.Default.LangShowDialog = chkLangShow.Checked
        My.Settings.Save()
        Settings_Us.Default.Save()
    End Sub
#End Region

#Region "Program page"
    Private Sub Command11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command11.Click
        StoreProgram = 1
    End Sub

    Private Sub Command4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command4.Click
        ' The caption turns to Stop at once when starting; the stop branch leaves it unchanged.
        If Command4.Text = My.Resources.FRM_MAIN_START Then
            Prg_Start = 1
            Command4.Text = My.Resources.FRM_MAIN_STOP
        Else
            Prg_Start = 2
        End If
    End Sub

    Private Sub Command5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command5.Click
        ReadFileFlag = 2
    End Sub

    Private Sub Command6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command6.Click
        SaveFileFlag = 2
    End Sub
#End Region

#Region "Inspection page"
    Private Sub Command10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command10.Click
        ReadFileFlag = 1
    End Sub

    Private Sub Command8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command8.Click
        ' The caption decides start, TestFlag 1, or stop, TestFlag 2, but unlike Command4 it is
        ' not changed here.
        If Command8.Text = My.Resources.FRM_MAIN_START Then
            TestFlag = 1
        Else
            TestFlag = 2
        End If
    End Sub
#End Region

#Region "Environment and help pages"
    ''' <summary>Saves the communication settings to the ini file and applies them.</summary>
    Private Sub btnDataSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDataSave.Click
        Call subIniFileCreate()
        ' The ini file is written first; the port number changes only while the port is closed,
        ' index 0 of cmbComPort being COM1.
        If Not MSComm1.PortOpen Then MSComm1.CommPort = cmbComPort.SelectedIndex + 1
        ' Combo6 follows cmbBaudRate's entry, and ComSetting then applies cmbApBaudRate's speed to
        ' MSComm1.
        Combo6.SelectedIndex = cmbBaudRate.SelectedIndex
        Call ComSetting()
    End Sub

    Private Sub btnParaFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParaFile.Click
        ' The current path seeds the dialog; the text box and ini key change only on OK.
        OpenParaFileDlg.FileName = txtParaFile.Text
        If OpenParaFileDlg.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            txtParaFile.Text = OpenParaFileDlg.FileName
            WritePrivateProfileString(My.Resources.KEYFILEPATH, "ParaExcel", txtParaFile.Text, mIniFileName)
        End If
    End Sub

    ''' <summary>Chooses the folder of a kind of file and keeps it under its ini key.</summary>
    Private Sub subSelectFolder(ByVal txtPath As System.Windows.Forms.TextBox, ByVal strKey As String)
        Dim dlgFolder As New FolderBrowserDialog
        dlgFolder.SelectedPath = txtPath.Text
        If dlgFolder.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            txtPath.Text = dlgFolder.SelectedPath
            WritePrivateProfileString(My.Resources.KEYFILEPATH, strKey, txtPath.Text, mIniFileName)
        End If
        dlgFolder.Dispose()
    End Sub

    Private Sub btnSTDFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSTDFile.Click
        subSelectFolder(txtSTDFile, "StdFilePath")
    End Sub

    Private Sub btnPRGFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPRGFile.Click
        subSelectFolder(txtPRGFile, "PrgFilePath")
    End Sub

    Private Sub btnRPTFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRPTFile.Click
        subSelectFolder(txtRPTFile, "RptFilePath")
    End Sub

    ''' <summary>Opens the manual beside the program; without a viewer for it (Mono would end the program) says where it is.</summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Process.Start opens the file with the program registered for it; a Win32Exception,
            ' such as no program for the file, is shown with the full path, and other exceptions
            ' are not caught here.
            Process.Start(mMyPath & HELPDOCUMENT)
        Catch ex As System.ComponentModel.Win32Exception
            MsgBox(mMyPath & HELPDOCUMENT & ControlChars.CrLf & ex.Message, MsgBoxStyle.Exclamation)
        End Try
    End Sub
#End Region

End Class
