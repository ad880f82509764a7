Option Strict Off
Option Explicit On
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>Status indicator members of Label6 (bits 0-8, 11, 12, 13 and 15 of the status word).</summary>
    Private ReadOnly mStatusBits() As Short = {0, 1, 2, 3, 4, 5, 6, 7, 8, 11, 12, 13, 15}

    ''' <summary>
    ''' Puts the display into the not-connected state: indicators off, drive data and feedback
    ''' cleared. blnInit is True at load, where the MAC-ID map is drawn for the first time.
    ''' </summary>
    Private Sub subInitDisplayDisable(ByVal blnInit As Boolean)
        Dim i As Integer
        For Each i In mStatusBits
            Label6(i).Text = "OFF"
            Label6(i).BackColor = Def_Color
        Next
        For i = 0 To 5
            LblNetData(i).Text = ""
            LblNetData(i).BackColor = Def_Color
        Next
        For i = 0 To 4
            Text5(i).Text = ""
        Next
        lblINsts.Text = ""
        lblINsts.BackColor = Def_Color
        lblOUTsts.Text = ""
        lblOUTsts.BackColor = Def_Color
        Command1.Text = My.Resources.FRM_MAIN_START
        If blnInit Then
            subInitMacIdCont()
        End If
    End Sub

    ''' <summary>The connected display at the start of a link: indicators off, the current MAC ID marked.</summary>
    Private Sub InitDisplay()
        Dim i As Integer
        For Each i In mStatusBits
            Label6(i).Text = "OFF"
            Label6(i).BackColor = NormalColor
        Next
        For i = 0 To 5
            LblNetData(i).Text = ""
            LblNetData(i).BackColor = NormalColor
        Next
        AlarmCode = 0
        subInitMacIdCont()
    End Sub

    ''' <summary>Redraws the MAC-ID map: found IDs in yellow, the connected one in blue.</summary>
    Private Sub subInitMacIdCont()
        Dim i As Integer
        For i = 0 To UBound(marryMacIdDisp) - 1
            mlblMacIdArry(i).Text = marryMacIdDisp(i)
            If MacIdList(i + 1) = 0 Then
                mlblMacIdArry(i).BackColor = Def_Color
            ElseIf i + 1 = MacId Then
                mlblMacIdArry(i).BackColor = BlueColor
            Else
                mlblMacIdArry(i).BackColor = YellowColor
            End If
        Next
        mlblMacIdArry(UBound(mlblMacIdArry)).Visible = False
    End Sub

    ''' <summary>A click on a found MAC ID makes state 100 switch the link to it.</summary>
    Private Sub mlblMacIdArry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer = Array.IndexOf(mlblMacIdArry, sender)
        If MacIdList(i + 1) = 1 Then
            NewMacId = i + 1
        End If
    End Sub

    ''' <summary>Writes the settings on the Environment page to the ini file.</summary>
    Private Sub subIniFileCreate()
        WritePrivateProfileString(My.Resources.KEYCOMSET, "COMPort", (cmbComPort.SelectedIndex + 1).ToString, mIniFileName)
        WritePrivateProfileString(My.Resources.KEYCOMSET, "BaudRate", (cmbBaudRate.SelectedIndex + 1).ToString, mIniFileName)
        WritePrivateProfileString(My.Resources.KEYCOMSET, "ApBaudRate", cmbApBaudRate.SelectedIndex.ToString, mIniFileName)
        WritePrivateProfileString(My.Resources.KEYFILEPATH, "ParaExcel", txtParaFile.Text, mIniFileName)
        WritePrivateProfileString(My.Resources.KEYFILEPATH, "PrgFilePath", txtPRGFile.Text, mIniFileName)
        WritePrivateProfileString(My.Resources.KEYFILEPATH, "StdFilePath", txtSTDFile.Text, mIniFileName)
        WritePrivateProfileString(My.Resources.KEYFILEPATH, "RptFilePath", txtRPTFile.Text, mIniFileName)
    End Sub

    ''' <summary>The PC-to-gateway line speed from cmbApBaudRate, 8 data bits, no parity, 1 stop bit.</summary>
    Private Sub ComSetting()
        MSComm1.Settings = cmbApBaudRate.Text & ",n,8,1"
    End Sub

    ''' <summary>Joins the input checks of frmMain.Procedures.vb to the numeric boxes.</summary>
    Private Sub subAddEventHandler()
        Dim i As Short
        Dim boxes As New List(Of System.Windows.Forms.TextBox)
        For i = 0 To 2
            boxes.Add(Text1(i))
        Next
        For i = 0 To 9
            boxes.Add(Text2(i))
        Next
        For i = 0 To 6
            boxes.Add(Text3(i))
            boxes.Add(mGainCommand(i))
        Next
        boxes.Add(Text4)
        boxes.Add(SelectParaDlg.txtSerialNo)
        boxes.AddRange(mServoCommand)
        For Each box As System.Windows.Forms.TextBox In boxes
            AddHandler box.TextChanged, AddressOf TextBoxes_TextChanged
            AddHandler box.MouseDown, AddressOf TextBoxes_MouseDown
            AddHandler box.LostFocus, AddressOf TextBoxes_LostFocus
        Next
    End Sub

    ''' <summary>The overall verdict of the checked inspection items (not Make report), in the status bar.</summary>
    Private Sub subAllTestResult()
        Dim i As Short
        Dim blnOK As Boolean = True
        For i = 0 To 8
            If i <> 7 And Check3(i).Visible And Check3(i).CheckState = CheckState.Checked And Label13(i).Text <> "OK" Then
                blnOK = False
            End If
        Next
        ToolStripStatusLabel1.Text = If(blnOK, "OK", "NG")
        ToolStripStatusLabel1.BackColor = If(blnOK, BlueColor, RedColor)
    End Sub

    ''' <summary>Shows the progress dialog of a batch import or export.</summary>
    Private Sub StartMessageSet(ByVal strCaption As String, ByVal strMessage As String)
        gobjMsgbox = New DlgProgressMsg
        gobjMsgbox.Text = strCaption
        gobjMsgbox.lblMessage.Text = strMessage
        gobjMsgbox.Show(Me)
    End Sub

    ''' <summary>Closes the progress dialog and reports the end of the batch.</summary>
    Private Sub EndMessageSet(ByVal strMessage As String)
        gobjMsgbox.Close()
        gobjMsgbox = Nothing
        Timer1.Stop()
        MsgBox(strMessage, MsgBoxStyle.Information)
        Timer1.Start()
    End Sub

    ''' <summary>Masks a value to nBytes bytes; the two's complement of a negative value.</summary>
    Private Function funcMask(ByVal value As Long, ByVal nBytes As Byte) As Long
        Return value And ((1L << (8 * nBytes)) - 1)
    End Function

    ''' <summary>The value as nBytes bytes of upper-case hex, e.g. -1 on 2 bytes is "FFFF".</summary>
    Private Function funcDecToHex(ByVal value As Long, ByVal nBytes As Byte) As String
        Return Hex(funcMask(value, nBytes)).PadLeft(2 * nBytes, "0"c)
    End Function

    ''' <summary>A number (or decimal text) read as a signed value of nBytes bytes, e.g. 65535 on 2 bytes is -1.</summary>
    Private Function funcHexToDec(ByVal value As Object, ByVal nBytes As Byte) As Long
        Dim lngValue As Long = funcMask(CLng(value), nBytes)
        If lngValue >= 1L << (8 * nBytes - 1) Then
            lngValue = lngValue - (1L << (8 * nBytes))
        End If
        Return lngValue
    End Function

    ''' <summary>Hex text read as a signed value of nBytes bytes, e.g. "FFFE" on 2 bytes is -2.</summary>
    Private Function funcHexToDec2(ByVal strHex As String, ByVal nBytes As Byte) As Long
        Return funcHexToDec(Convert.ToInt64(strHex, 16), nBytes)
    End Function

    ''' <summary>Releases a workbook object where it is a COM object, then lets go of it.</summary>
    Private Sub subMRComObject(ByRef objCom As Object)
        If Not IsNothing(objCom) AndAlso System.Runtime.InteropServices.Marshal.IsComObject(objCom) Then
            System.Runtime.InteropServices.Marshal.ReleaseComObject(objCom)
        End If
        objCom = Nothing
    End Sub

End Class
