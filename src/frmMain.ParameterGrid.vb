' Handles edits to device attribute parameters on the main form. Raw values typed into
' ParaDataGrid are checked against each row's byte length. The Boolean AttID_001 to AttID_255
' settings shown in DataPropertyGrid are guarded, backed up to an INI file, restored from it, or
' reset to defaults. CellBeginEdit keeps the old cell text in mBackupValue so that
' CellValueChanged can put it back when input is bad. Every settings access uses My.Settings when
' mCurrentculture.Name equals CU_JP and Settings_Us otherwise, so both stores are read and written
' under the same AttID key names. When gblnUsrMode is False, indices 210 and above are refused by
' the property guard and skipped by the restore.
#Region "フォームに関するインポート"
Imports System.Runtime.InteropServices
Imports System.Globalization
#End Region
Partial Class frmMain
    Inherits System.Windows.Forms.Form

#Region "変数宣言をインポート"
#End Region
#Region "INIファイルに関する変数"
#End Region
#Region "ParameterDataGrid基本設定"

    ' -------------------------------------------------------------------------
    ' 機能     : １）データグリッドの値を変更する。
    '          : ２）「DATAVALUE」列の値が変わりました事（イベント）に対応する機能
    ' 返り値   : なし
    ' 機能説明 : なし
    ' 備考     : なし
    ' -------------------------------------------------------------------------

    Private Sub ParaDataGrid_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ParaDataGrid.CellValueChanged

        ' Modify is Static, so it keeps its value between calls. It lets the handler tell a user
        ' edit apart from its own rollback write below, because that write raises this event
        ' again.
        Static Modify As Boolean = True
        Dim strValue As String
        Dim hexValue As Long                    ' 16進数を保存する
        Dim intRowLen As Integer

        ' Only changes made while a cell editor is open are checked. A write made by code with no
        ' editor active returns here.
        If IsNothing(ParaDataGrid.EditingControl) Then
            Return
        End If

        strValue = ParaDataGrid.Rows(e.RowIndex).Cells("DATAVALUE").Value
        ' The row Tag holds the value's size in bytes. Only 1, 2, 4 and 6 are parsed; any other
        ' size leaves hexValue at its initial 0, and that 0 is stored.
        intRowLen = ParaDataGrid.Rows(e.RowIndex).Tag

        ' セルの値は10進数の場合、変換する　
        If Modify = True Then
            Try
                ' Each size is parsed with the matching type, so text out of that type's range
                ' throws. For example, "40000" in a 2-byte decimal row overflows Int16 and goes to
                ' the Catch.
                If ParaDataGrid.Rows(e.RowIndex).Cells("DATATYPE").Value = My.Resources.FRM_MAIN_DEC Then
                    Select Case intRowLen
                        Case 1
                            hexValue = Byte.Parse(strValue)
                        Case 2
                            hexValue = Int16.Parse(strValue)
                        Case 4
                            hexValue = Int32.Parse(strValue)
                        Case 6
                            hexValue = Int64.Parse(strValue)
                    End Select
                Else
                    ' Hex text is read as a bit pattern of the given width. "FFFF" in a 2-byte row
                    ' becomes -1, while "FF" in a 1-byte row becomes 255 because Byte is unsigned.
                    Select Case intRowLen
                        Case 1
                            hexValue = Byte.Parse(strValue, NumberStyles.HexNumber)
                        Case 2
                            hexValue = Int16.Parse(strValue, NumberStyles.HexNumber)
                        Case 4
                            hexValue = Int32.Parse(strValue, NumberStyles.HexNumber)
                        Case 6
                            hexValue = Int64.Parse(strValue, NumberStyles.HexNumber)
                    End Select
                End If
                ' A 6-byte row holds 48 bits, so a larger value is refused as an overflow.
                If intRowLen = 6 And Math.Abs(hexValue) > &HFFFFFFFFFFFFL Then Throw New OverflowException()
                Modify = True
                ' 前の文字の値を別の文字でセットする
                ParaDataGrid.Rows(e.RowIndex).Cells("DATAVALUE").Tag = hexValue                 ' 16進数にセットする
            Catch
                MsgBox(My.Resources.FRM_MAIN_ERR13, MsgBoxStyle.Exclamation)
                ' Modify is cleared before the old text is written back, because that write raises
                ' CellValueChanged again. The nested call then only flips Modify back instead of
                ' parsing the restored text.
                Modify = False
                ParaDataGrid.Rows(e.RowIndex).Cells("DATAVALUE").Value = mBackupValue
                ' 前の文字の値を別の文字でセットする
                ParaDataGrid.Rows(e.RowIndex).Cells("DATAVALUE").Selected = True
            End Try
        Else
            ' Reached on the call that follows a rollback. Toggling returns Modify to True, so the
            ' next user edit is parsed again.
            Modify = Not Modify
        End If

    End Sub
    ' -------------------------------------------------------------------------
    ' 機能     : データグリッドの値を変更し始める時の機能
    ' 返り値   : なし
    ' 機能説明 : なし
    ' 備考     : なし
    ' -------------------------------------------------------------------------

    Private Sub ParaDataGrid_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles ParaDataGrid.CellBeginEdit
        ' セルの値を一時的に保存する
        If ParaDataGrid.CurrentCell.ColumnIndex <> 3 Then
            ' The text is saved before the editor opens and is read back by CellValueChanged after
            ' a failed parse. Edits in the column at index 3 do not refresh it, so mBackupValue
            ' keeps the text saved earlier.
            mBackupValue = ParaDataGrid.Rows(e.RowIndex).Cells("DATAVALUE").Value.ToString     ' 前の文字の値を保存する
        End If
    End Sub
#End Region
#Region "PropertyGrid基本設定しについて講じた"
    ''' <summary>
    ''' When gblnUsrMode is False, this handler undoes a change to any index of 210 or higher, or to
    ''' any item whose label lacks "AttID_". It does this by writing the negated value back and
    ''' showing a warning. When gblnUsrMode is True nothing is checked.
    ''' </summary>
    Private Sub DataPropertyGrid_PropertyValueChanged(ByVal s As Object, ByVal e As System.Windows.Forms.PropertyValueChangedEventArgs) Handles DataPropertyGrid.PropertyValueChanged
        Dim Index As Integer = 0
        Dim flgErr As Boolean = False


        ' ユーザーモード　場合（２）
        If Not gblnUsrMode Then
            ' インデックスを探す
            If e.ChangedItem.Label.IndexOf("AttID_") >= 0 Then
                ' The digits after the prefix become the index. For example, "AttID_215" gives
                ' 215, which is at or above 210 and so is flagged.
                Index = Integer.Parse(e.ChangedItem.Label.Replace("AttID_", String.Empty))
                ' 読み取り値かどうかを判断する
                If Index >= 210 Then
                    flgErr = True
                End If
            Else
                ' A label without the prefix cannot be mapped to an index, so the change is
                ' refused.
                flgErr = True
            End If

            ' インデックスパラメータ値が不正な場合
            If flgErr = True Then
                ' Only the exact culture name "ja-JP" uses My.Settings. Every other culture reads
                ' and writes Settings_Us, so the two stores are kept separately.
                ' Mono passes the new value as e.OldValue; every shown setting is a Boolean.
                If mCurrentculture.Name = My.MyApplication.CU_JP Then      ' 日本語環境の場合
                    ' The settings key is the item label itself, so the label has to match a
                    ' property name in the chosen store.
                    My.Settings.Item(e.ChangedItem.Label) = Not e.ChangedItem.Value
                Else                                        ' 他の環境の場合
                    Settings_Us.Default.Item(e.ChangedItem.Label) = Not e.ChangedItem.Value
                End If
                ' エラーメッセージを表示する
                MsgBox(My.Resources.FRM_MAIN_MSG36, MsgBoxStyle.Critical)
            End If
        End If

    End Sub
#End Region

#Region "ボタン操作に応じて講じた"
#Region "パラメーターバックアップボタン操作に応じて講じた"
    ''' <summary>
    ''' After confirmation, every AttID value of the current culture's store is written to the INI
    ''' file through subsplWriteFunc.
    ''' </summary>
    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        ' "OK"押した場合
        If MsgBoxResult.Yes = MsgBox(My.Resources.FRM_MAIN_MSG39, MsgBoxStyle.Information + MsgBoxStyle.YesNo) Then
            subsplWriteFunc()                                   ' INIファイルを書く込み
            MsgBox(My.Resources.FRM_MAIN_BACKUP, MsgBoxStyle.Information)
        End If
    End Sub
#End Region
#Region "パラメータリストアボタン操作に応じて講じた"
    ' --------------------------------------------------------------------------
    ' 機能     : INIファイルを読み込み
    ' 返り値   : なし
    ' 機能説明 : なし
    ' 備考     : １）INIすべてのデータを読みだすと、設定を変化
    '            ２）設定変化後、DataPropertyGridの表示を変化
    ' --------------------------------------------------------------------------
    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        ' "OK"押した場合
        If MsgBoxResult.Yes = MsgBox(My.Resources.FRM_MAIN_MSG40, MsgBoxStyle.Information + MsgBoxStyle.YesNo) Then
            ' subsplReadFunc returns False as soon as a read value is not a valid Boolean. By then
            ' it has put the keys it changed back to their old values, so only the message
            ' differs.
            If subsplReadFunc() Then
                MsgBox(My.Resources.FRM_MAIN_RESTORE, MsgBoxStyle.Information)
            Else
                MsgBox(My.Resources.FRM_MAIN_ERR17, MsgBoxStyle.Exclamation)
            End If
        End If
    End Sub

#Region "INIファイルをロードしてパラメータファイルにセットする"
    ''' <summary>
    ''' Reads AttID_001 to AttID_255 from the KEYPARAMETER section of mIniFileName into the current
    ''' culture's store, all or nothing. The first value that fails Boolean.TryParse undoes the keys
    ''' already set and returns False without saving. On success the store is saved and
    ''' DataPropertyGrid is refreshed.
    ''' </summary>
    Private Function subsplReadFunc() As Boolean
        Dim strValue As String
        Dim colIndex As Integer
        Dim flgValue As Boolean
        Dim flgResult As Boolean
        Dim erroridx, i As Integer            ' ERROR情報を保存する
        ' GetPrivateProfileString is given SB.Capacity as the buffer size, so the text returned is
        ' limited to 8 characters, terminator included. "False", the longest Boolean text, fits.
        Dim SB As New System.Text.StringBuilder(8)         ' StringBuilderオブジェクトを作る
        Dim oldBoolean() As Boolean
        erroridx = 0 ' ERR情報をクリアする
        ' Bounds 0 to 255 let oldBoolean be indexed directly by colIndex; slot 0 is never used.
        ReDim oldBoolean(255)

        If mCurrentculture.Name = My.MyApplication.CU_JP Then           ' 日文環境の場合
            For colIndex = 1 To 255
                ' ユーザーモードが存在ある　そして　パラメータインデックスは２１０ぐらい場合　
                If (Not gblnUsrMode) And (colIndex >= 210) Then
                    ' Restricted indices are skipped without being read. Because they form the
                    ' tail of the range, no index is processed after the first skip.
                    Continue For
                End If
                ' データグリッド表示用のパラメータをファイルから読み込む
                GetPrivateProfileString(My.Resources.KEYPARAMETER, "AttID_" & Format(colIndex, "000"), "AttID_" & Format(colIndex, "000"), SB, SB.Capacity, mIniFileName)
                strValue = SB.ToString
                flgResult = Boolean.TryParse(strValue, flgValue)
                ' フォーマットはOKの場合、設定を保存する
                If flgResult = True Then
                    oldBoolean(colIndex) = My.Settings.Item("AttID_" & Format(colIndex, "000"))
                    My.Settings.Item("AttID_" & Format(colIndex, "000")) = flgValue
                    ' erroridx counts the keys already overwritten. Keys are taken in order from
                    ' 1, and no gap can come before a failure, so erroridx equals colIndex - 1
                    ' when a failure happens.
                    erroridx = erroridx + 1
                Else
                    ' フォーマットはOKではない場合、設定をリストアする
                    For i = 1 To erroridx
                        ' For example, if AttID_005 fails, erroridx is 4 and keys 1 to 4 get their
                        ' old values back. Save is skipped on this path.
                        My.Settings.Item("AttID_" & Format(i, "000")) = oldBoolean(i)
                    Next
                    Return False
                End If
            Next
            ' Reached only after every processed key parsed, so this function never persists a
            ' partial restore.
            My.MySettings.Default.Save()
        Else
            ' 他の国の場合
            For colIndex = 1 To 255
                ' ユーザーモードが存在ある　そして　パラメータインデックスは２１０ぐらい場合　
                If (Not gblnUsrMode) And (colIndex >= 210) Then
                    Continue For
                End If
                ' データグリッド表示用のパラメータをファイルから読み込む
                GetPrivateProfileString(My.Resources.KEYPARAMETER, "AttID_" & Format(colIndex, "000"), "AttID_" & Format(colIndex, "000"), SB, SB.Capacity, mIniFileName)
                strValue = SB.ToString
                flgResult = Boolean.TryParse(strValue, flgValue)
                ' フォーマットはOKの場合、設定を保存する
                If flgResult = True Then
                    ' These are the same all-or-nothing steps as the branch above, applied to
                    ' Settings_Us for every culture other than CU_JP.
                    oldBoolean(colIndex) = Settings_Us.Default.Item("AttID_" & Format(colIndex, "000"))
                    Settings_Us.Default.Item("AttID_" & Format(colIndex, "000")) = flgValue
                    erroridx = erroridx + 1
                Else
                    ' フォーマットはOKではない場合、設定をリストアする
                    For i = 1 To erroridx
                        Settings_Us.Default.Item("AttID_" & Format(i, "000")) = oldBoolean(i)
                    Next
                    Return False
                End If
            Next
            ' Saved only after the whole loop succeeds, as in the branch above.
            Settings_Us.Default.Save()
        End If

        ' Refresh makes the property grid show the values just read.
        DataPropertyGrid.Refresh()      ' 表示を更新する
        Return True
    End Function
#End Region

#End Region
#Region "パラメータファイルを初期化する"
    ' --------------------------------------------------------------------------
    ' 機能     : パラメータ設定を初期値に戻す
    ' 返り値   : なし
    ' 機能説明 : なし
    ' 備考     : なし
    ' --------------------------------------------------------------------------
    Private Sub chkInitSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkInitSet.Click
        ' Values are reset only when the user confirms and the box is checked. A confirmed click
        ' with the box unchecked still shows the message and refreshes, and the box is cleared at
        ' the end in every case.
        Dim intIndex As Integer
        ' "OK"押した場合
        If MsgBoxResult.Yes = MsgBox(My.Resources.FRM_MAIN_MSG41, MsgBoxStyle.Information + MsgBoxStyle.YesNo) Then
            ' チェックがついている場合
            If chkInitSet.CheckState = CheckState.Checked Then
                If mCurrentculture.Name = My.MyApplication.CU_JP Then          ' 日文環境の場合
                    ' Element 0 of ParaDataInit is skipped, so element n becomes AttID_nnn; for
                    ' example, ParaDataInit(12) sets AttID_012. The values are only assigned here;
                    ' this handler saves neither store.
                    For intIndex = 1 To ParaDataInit.Length - 1
                        My.Settings.Item("AttID_" & Format(intIndex, "000")) = ParaDataInit(intIndex)
                    Next
                Else
                    For intIndex = 1 To ParaDataInit.Length - 1
                        Settings_Us.Default.Item("AttID_" & Format(intIndex, "000")) = ParaDataInit(intIndex)
                    Next
                End If
            End If
            MsgBox(My.Resources.FRM_MAIN_MSG42, MsgBoxStyle.Information)
            DataPropertyGrid.Refresh()              ' 表示を更新する
        End If
        chkInitSet.CheckState = CheckState.Unchecked
    End Sub

#End Region
#End Region

#Region "INIファイル書く込み"
    ''' <summary>
    ''' Writes all 255 AttID keys, including those at 210 and above, whatever gblnUsrMode is.
    ''' ToString turns each Boolean into "True" or "False", which is the text subsplReadFunc
    ''' accepts. The store is then saved.
    ''' </summary>
    Private Sub subsplWriteFunc()
        Dim intIndex As Integer

        ' Both branches run the same loop; the branch only picks which store's values are written
        ' and saved.
        If mCurrentculture.Name = My.MyApplication.CU_JP Then           ' 日本語環境の場合
            For intIndex = 1 To 255
                WritePrivateProfileString(My.Resources.KEYPARAMETER, _
                                          "AttID_" & Format(intIndex, "000"), _
                                          My.Settings.Item("AttID_" & Format(intIndex, "000")).ToString, _
                                          mIniFileName)
            Next
            ' Saving the settings here as well keeps the stored settings matching what was just
            ' written to the INI file.
            My.MySettings.Default.Save()
        Else
            For intIndex = 1 To 255
                WritePrivateProfileString(My.Resources.KEYPARAMETER, _
                                          "AttID_" & Format(intIndex, "000"), _
                                          Settings_Us.Default.Item("AttID_" & Format(intIndex, "000")).ToString, _
                                          mIniFileName)
            Next
            Settings_Us.Default.Save()
        End If

    End Sub
#End Region

#Region "パラメータ属性名を設定する"
    ''' <summary>
    ''' Gives each index from 0 to 255 a placeholder name and a data length of 2, then overwrites
    ''' the names of the listed indices. An index not overwritten keeps its placeholder; for
    ''' example, 19 stays "Attribute #019".
    ''' </summary>
    Private Sub Paraattribute()
        Dim intIndex As Integer

        For intIndex = 0 To 255
            ' Format pads the index to three digits, so 7 becomes "Attribute #007".
            AttributeName(intIndex) = "Attribute #" & Format(intIndex, "000")
            ' This method never sets a length other than 2.
            gParaDataLen(intIndex) = 2
        Next
        AttributeName(1) = "Device Code"
        AttributeName(2) = "Product Code"
        AttributeName(3) = "Revision"
        AttributeName(4) = "Serial Number"
        AttributeName(5) = "MAC ID"
        AttributeName(6) = "Baud Rate"
        AttributeName(7) = "Group ID"
        AttributeName(8) = "Interrupt Data ID1"
        AttributeName(9) = "Interrupt Data ID2"
        AttributeName(10) = "Interrupt Data ID3"
        AttributeName(11) = "Interrupt Data TIME"
        AttributeName(12) = "Indirect Data ID"
        AttributeName(13) = "Indirect Data"
        AttributeName(14) = "Indirect Data+"
        AttributeName(15) = "Indirect Data-"
        AttributeName(16) = "Parameters Init"
        AttributeName(17) = "Parameters Save"
        AttributeName(18) = "Program Code"
        AttributeName(20) = "Servo Status"
        AttributeName(21) = "I/O Status"
        AttributeName(22) = "Alarm Code"
        AttributeName(23) = "Alarm History-1"
        AttributeName(24) = "Alarm History-2"
        AttributeName(25) = "Alarm History-3"
        AttributeName(26) = "Alarm History-4"
        AttributeName(27) = "Sensor Status Set"
        AttributeName(30) = "Servo Command"
        AttributeName(31) = "Control Mode"
        AttributeName(32) = "Target Position"
        AttributeName(33) = "Target Velocity"
        AttributeName(34) = "Acceleration"
        AttributeName(35) = "Deceleration"
        AttributeName(36) = "Command Position"
        AttributeName(37) = "Command Velocity"
        AttributeName(38) = "Command Current"
        AttributeName(40) = "Actual Position"
        AttributeName(41) = "Actual Velocity"
        AttributeName(42) = "Actual Current"
        AttributeName(43) = "Actual PVC"
        AttributeName(44) = "Actual SVC"
        AttributeName(45) = "Sensor Position1"
        AttributeName(46) = "Sensor Position2"
        AttributeName(50) = "Kp1"
        AttributeName(51) = "Kv1"
        AttributeName(52) = "Ki1"
        AttributeName(53) = "LPF-f"
        AttributeName(54) = "NotchF-f"
        AttributeName(55) = "NotchF-depth"
        AttributeName(56) = "Kcp1"
        AttributeName(57) = "Kci1"
        AttributeName(58) = "Phase Advance Gain"
        AttributeName(59) = "Load Inertia"
        AttributeName(60) = "Kp2"
        AttributeName(61) = "Kv2"
        AttributeName(62) = "Ki2"
        AttributeName(63) = "NF-f2"
        AttributeName(64) = "NF-d2"
        AttributeName(65) = "Positive Torque Limit2"
        AttributeName(66) = "Negative Torque Limit2"
        AttributeName(69) = "Control_SW"
        AttributeName(70) = "Position Numerator"
        AttributeName(71) = "Position Denominator"
        AttributeName(72) = "Reference Direction"
        AttributeName(73) = "Position FB Select"
        AttributeName(74) = "Position Command Select"
        AttributeName(75) = "Velocity Comand Select"
        AttributeName(76) = "Torque Command Select"
        AttributeName(77) = "In-Position Range"
        AttributeName(78) = "Smoothing Enable"
        AttributeName(79) = "Smoothing Time"
        AttributeName(80) = "Gain change Method"
        AttributeName(81) = "Gain change Point_H"
        AttributeName(82) = "Gain change Point_L"
        AttributeName(83) = "Soft Limit Enable"
        AttributeName(84) = "Positive Soft Limit"
        AttributeName(85) = "Negative Soft Limit"
        AttributeName(86) = "Positive Torque Limit"
        AttributeName(87) = "Negative Torque Limit"
        AttributeName(88) = "Velocity Limit"
        AttributeName(90) = "Homing Type"
        AttributeName(91) = "Preset Data"
        AttributeName(92) = "Homing Direction"
        AttributeName(93) = "Homing Velocity"
        AttributeName(94) = "Creep Velocty"
        AttributeName(95) = "Contact Period"
        AttributeName(96) = "Contact Torque"
        AttributeName(100) = "IN1 Setting"
        AttributeName(101) = "IN2 Setting"
        AttributeName(102) = "IN3 Setting"
        AttributeName(103) = "IN4 Setting"
        AttributeName(104) = "IN5 Setting"
        AttributeName(105) = "IN6 Setting"
        AttributeName(106) = "IN7 Setting"
        AttributeName(107) = "IN8 Setting"
        AttributeName(110) = "OUT1 Setting"
        AttributeName(111) = "OUT2 Setting"
        AttributeName(112) = "OUT3 Setting"
        AttributeName(113) = "OUT4 Setting"
        AttributeName(114) = "OUT5 Setting"
        AttributeName(115) = "OUT6 Setting"
        AttributeName(116) = "OUT7 Setting"
        AttributeName(117) = "IO Filter Time"
        AttributeName(118) = "MONITOR1"
        AttributeName(119) = "MONITOR2"
        AttributeName(120) = "Pulse Mode"
        AttributeName(121) = "Pulse Numerator"
        AttributeName(122) = "Pulse Denominator"
        AttributeName(123) = "Attribute #123"
        AttributeName(124) = "Attribute #124"
        AttributeName(125) = "Attribute #125"
        AttributeName(126) = "Sensor Divide frequency"
        AttributeName(130) = "Analog1 Velocity Scale"
        AttributeName(131) = "Analog1 Current Scale"
        AttributeName(132) = "Analog1 Offset"
        AttributeName(133) = "Analog2 Velocity Scale"
        AttributeName(134) = "Analog2 Current Scale"
        AttributeName(135) = "Analog2 Offset"
        AttributeName(140) = "Abs Mode"
        AttributeName(141) = "Servo Select"
        AttributeName(142) = "Soft Limit Action"
        AttributeName(143) = "Servo-off Delay"
        AttributeName(144) = "Abs Offset"
        AttributeName(145) = "Auto Tuning Kv"
        AttributeName(146) = "Auto Tuning Ki"
        AttributeName(147) = "Break off Delay"
        AttributeName(148) = "Enable-Off-Time"
        AttributeName(149) = "Forced Brake-off"
        AttributeName(150) = "Return Previous"
        AttributeName(151) = "Previous CMD Position"
        AttributeName(152) = "Max Return Error"
        AttributeName(159) = "Overload Monitor"
        AttributeName(160) = "Drive Temperature"
        AttributeName(161) = "Power Voltage"
        AttributeName(162) = "Bit Error Count"
        AttributeName(163) = "No Load Current-1"
        AttributeName(164) = "No Load Current-2"
        AttributeName(165) = "No Load Voltage-1"
        AttributeName(166) = "No Load Voltage-2"
        AttributeName(167) = "Target Voltage"
        AttributeName(200) = "Alarm Load Current"
        AttributeName(201) = "Alarm Velocity"
        AttributeName(202) = "Static Position Error"
        AttributeName(203) = "Dynamic Position Error"
        AttributeName(204) = "Alarm Templerature"
        AttributeName(205) = "High Alarm Voltage"
        AttributeName(206) = "Low Alarm Voltage"
        ' Indices from 210 on are the ones the property guard refuses and the restore skips when
        ' gblnUsrMode is False.
        AttributeName(210) = "Motor Number"
        AttributeName(211) = "Rate Current"
        AttributeName(212) = "Max Current"
        AttributeName(213) = "Torque Constant"
        AttributeName(214) = "Armature Resistance"
        AttributeName(215) = "Armature Inductance"
        AttributeName(216) = "Motor Inertia"
        AttributeName(217) = "Pole Number"
        AttributeName(218) = "Encoder type"
        AttributeName(219) = "Encoder resolution"
        AttributeName(220) = "Rotor Offset"
        AttributeName(221) = "UVW Offset"
        AttributeName(222) = "MAX Velocity"
        AttributeName(230) = "Drive Number"
        AttributeName(231) = "I-Sense Scale"
        AttributeName(232) = "PWR-Scale"
        AttributeName(233) = "Drive Rate Current"
        AttributeName(234) = "Drive Max Current"
        AttributeName(236) = "Temperature Offset"
        AttributeName(237) = "Temperature Scale"
        AttributeName(250) = "Q Current"
        AttributeName(251) = "Velocity"
        AttributeName(252) = "Position Error "
    End Sub
#End Region

End Class
