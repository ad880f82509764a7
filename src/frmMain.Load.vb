' Sets up the main form when it loads and tears it down when it closes, and switches the front
' panel between three groups of fields. The load handler runs in a fixed order. It restores the
' window position and caches colours from designer controls. It then builds a grid of servo ID
' labels and gathers numbered controls into arrays. Next it reads the serial and file-path
' settings from an INI file, or writes defaults when the file is missing. Finally it applies admin
' or user mode before wiring the remaining handlers. The close handler shuts the other open forms
' and stores the window position.
Option Strict Off
Option Explicit On
Imports Microsoft.Office.Interop.Excel

Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.IO


Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "フォーム初期化・終了処理＆履歴"

    ''' <summary>
    ''' The order matters here: colours are read before the labels that hold them are hidden, and
    ''' the COM port is stored on MSComm1 before ComSetting runs. Event handlers are added only
    ''' after every control has its starting value, so setting SelectedIndex and CheckState above
    ''' does not trigger them.
    ''' </summary>
    Private Sub frmMain_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Object
        Dim j As Integer
        Dim k As Integer
        ' Refline is the Y coordinate of the current row of ID labels, and RefStart is the running
        ' X offset within that row.
        Dim Refline As Integer           'Reflect line
        Dim RefStart As Integer          'Reflect start position

        ' Horizontal step between ID labels; each label is 19 pixels wide, so neighbouring labels
        ' overlap by one pixel.
        Const MacStart As Integer = 18
        Dim mIniComPort As Integer
        Dim mIniBaudRate As Integer

        Dim mboolInitial As Boolean
        Dim mUserModeControl As String

        Dim mParaPath As String
        Dim mUsrFName As String
        Dim mUsrDName As String         'User name desktop
        Dim mUsrRName As String


        Dim mStrPath_Prg = New System.Text.StringBuilder(256)
        Dim mStrPath_Std = New System.Text.StringBuilder(256)
        Dim mStrPath_Rpt = New System.Text.StringBuilder(256)
        Dim mStrPath_File = New System.Text.StringBuilder(256)  'file path

        Dim splashFrm As frmSplash = CType(My.Application.SplashScreen, frmSplash)

        Try
            ' GetSetting returns an empty string when no position has been saved yet. Converting
            ' that to Integer throws, so on first run the form falls back to centring. Left may
            ' already be applied if only Top fails.
            Left = GetSetting(My.Application.Info.Title, "Settings", "MainLeft")
            Top = GetSetting(My.Application.Info.Title, "Settings", "MainTop")
        Catch ex As Exception
            Me.StartPosition = FormStartPosition.CenterScreen
        End Try

        debug1 = 0
        Debug.Listeners.Add(New TextWriterTraceListener(Console.Out))

        '-----------------------------------------------------------------------------
        Def_Color = Frame1.BackColor                    'フレームの背景色を取得
        ' These colours are captured from designer controls so later code can put a control back
        ' to its original look by assigning these fields.
        NormalColor = LblNetData(0).BackColor           '一般通信色
        YellowColor = Label13(1).BackColor              '黄色背景色
        BlueColor = Label13(0).BackColor                '青色背景色
        RedColor = Label13(2).BackColor                 '赤色背景色
        WhiteColor = Text3(0).BackColor                 '白色背景色
        '-----------------------------------------------------------------------------


        SSTab1.SelectedIndex = 0                        'Tab1 front面
        NumberOfMotors = 0                                  'No Servo
        NewMacId = 0                                        'Mac Id
        Combo3.SelectedIndex = 0                        'Command mode Position
        Combo4.SelectedIndex = 0                        'Response mode Before confirm

        mbComError = False

        ' Fixed attribute numbers are filled by index; the table is not in ascending order (index
        ' 10 holds 59 and index 11 holds 53), so code that reads it depends on position, not
        ' value.
        FrontAttribute(0) = 32
        FrontAttribute(1) = 33
        FrontAttribute(2) = 34
        FrontAttribute(3) = 35
        FrontAttribute(4) = 36
        FrontAttribute(5) = 37
        FrontAttribute(6) = 38
        FrontAttribute(7) = 50
        FrontAttribute(8) = 51
        FrontAttribute(9) = 52
        FrontAttribute(10) = 59
        FrontAttribute(11) = 53
        FrontAttribute(12) = 54
        FrontAttribute(13) = 55
        FrontAttribute2(0) = 31
        FrontAttribute2(1) = 78
        FrontAttribute2(2) = 149

        ' This hides Label13(0) to (2), which only works because their colours were read above
        ' first.
        For i = 0 To 8                                'Number low
            Label13(i).Visible = False                      'Display Disable
        Next

        Paraattribute()
        ParaSetInit()

        Refline = 0

        SuspendLayout()
        ' Labels 0 to 31 form the first row at Y=18 and the rest form a second row at Y=34,
        ' restarting at X=10. For example, i=31 lands at X=10+31*18=568, i=32 at X=10, and i=33 at
        ' X=28.
        For i = 0 To mlblMacIdArry.Length - 1
            If (i < 32) Then
                Refline = 18
            Else
                If (i = 32) Then
                    RefStart = 0
                End If
                Refline = 34
            End If
            mlblMacIdArry(i) = New System.Windows.Forms.Label()     'ServoアドレスのＩＤLabel
            ' With Option Strict Off, i + "1" adds numerically, so the name carries the index plus
            ' one; i=0 gives lblMacId1.
            mlblMacIdArry(i).Name = "lblMacId" & i + (1).ToString()
            mlblMacIdArry(i).ForeColor = System.Drawing.Color.Black
            mlblMacIdArry(i).BorderStyle = BorderStyle.Fixed3D
            mlblMacIdArry(i).TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            mlblMacIdArry(i).Size = New System.Drawing.Size(19, 16)
            mlblMacIdArry(i).Location = New System.Drawing.Point(10 + RefStart, Refline)
            ' Every ID label shares one click handler, which has to work out which label raised it
            ' from the sender.
            AddHandler mlblMacIdArry(i).Click, AddressOf mlblMacIdArry_Click
            RefStart = RefStart + MacStart
        Next

        ' AddRange needs every element filled, which the loop above guarantees; the labels are
        ' added in bulk between SuspendLayout and ResumeLayout to avoid a relayout per label.
        MacIDInfGrp.Controls.AddRange(mlblMacIdArry)
        ResumeLayout(False)

        '------------------------------------------------------------------------------------------
        'Macid
        For i = 0 To UBound(marryMacIdDisp) - 1
            ' Each element below the upper bound holds its index plus one, so element 0 displays
            ' ID 1.
            marryMacIdDisp(i) = i + 1                         'ID
        Next

        'Com
        For i = 1 To 16
            ' Items COM1 to COM16 sit at indexes 0 to 15, so a port number maps to SelectedIndex =
            ' port - 1, as the INI code below relies on.
            cmbComPort.Items.Add(("COM" & i.ToString))
        Next

        mtglbtnArry(0) = chkTglNum0
        mtglbtnArry(1) = chkTglNum1
        mtglbtnArry(2) = chkTglNum2
        mtglbtnArry(3) = chkTglNum3
        mtglbtnArry(4) = chkTglNum4
        mtglbtnArry(5) = chkTglNum5
        mtglbtnArry(6) = chkTglNum6
        mtglbtnArry(7) = chkTglNum7
        mtglbtnArry(8) = chkTglNum8
        mtglbtnArry(9) = chkTglNum9

        'string check
        For i = 0 To marryShowDec.GetLength(0) - 1
            ' The loop length comes from marryShowDec, so Text2 and mtglbtnArry (ten entries
            ' filled above) must have at least as many elements. Each starts flagged True with a
            ' Tag of 4.
            marryShowDec(i) = True
            Text2(i).Tag = True
            mtglbtnArry(i).Tag = 4

        Next

        ' Gathering the numbered gain boxes and buttons into arrays lets other handlers reach them
        ' by index 0 to 6.
        mGainCommand(0) = _Text6_0
        mGainCommand(1) = _Text6_1
        mGainCommand(2) = _Text6_2
        mGainCommand(3) = _Text6_3
        mGainCommand(4) = _Text6_4
        mGainCommand(5) = _Text6_5
        mGainCommand(6) = _Text6_6

        mGainSet(0) = btnGainSet_0
        mGainSet(1) = btnGainSet_1
        mGainSet(2) = btnGainSet_2
        mGainSet(3) = btnGainSet_3
        mGainSet(4) = btnGainSet_4
        mGainSet(5) = btnGainSet_5
        mGainSet(6) = btnGainSet_6

        mServoCommand(0) = _Text7_0
        mServoCommand(1) = _Text7_1
        mServoCommand(2) = _Text7_2
        '10 Clear
        Call SendMessage(_Text5_0.Handle, 10, 1, 0)
        Call SendMessage(_Text5_1.Handle, 10, 1, 0)
        Call SendMessage(_Text5_2.Handle, 10, 1, 0)
        Call SendMessage(txtDriveTemp.Handle, 10, 1, 0)
        Call SendMessage(txtPowerVol.Handle, 10, 1, 0)


        ' The remembered selection must match the checkbox checked next, so both start on
        ' CntSelect1.
        mobjLastUsed = CntSelect1

        CntSelect1.CheckState = CheckState.Checked

        '***************************************************************************'
        '***************************************************************************
        'Settingsの操作を行う場所
        '***************************************************************************
        mCurrentculture = Thread.CurrentThread.CurrentUICulture
        ' The culture picks which settings store the grid edits. The user-mode loop below makes
        ' the same choice, so both stay on one store.
        If mCurrentculture.Name = My.MyApplication.CU_JP Then     'Japanese
            DataPropertyGrid.SelectedObject = My.Settings               'Define each objects
        Else
            DataPropertyGrid.SelectedObject = Settings_Us.Default       'Define each objects
        End If

        ' A trailing backslash is ensured so the resource file names can be appended directly.
        If Not (mMyPath.EndsWith("\")) Then                         'Not root then \ add
            mMyPath = mMyPath & "\"
        End If

        mIniFileName = mMyPath & My.Resources.Resources.IniFileName

        'デバックプログラムを選択して実行を行うとここでパスが異常となり処理が終了するように修正 19071108　SYSDRIVE を定義
        Try
            ' If the Desktop folder cannot be resolved, the root of the system drive is used
            ' instead; all three default folders share the same value.
            mUsrFName = My.Computer.FileSystem.SpecialDirectories.Desktop                      'user name year
            mUsrDName = mUsrFName
            mUsrRName = mUsrFName
        Catch
            mUsrFName = System.Environment.GetEnvironmentVariable("SystemDrive") & "\"
            mUsrDName = mUsrFName
            mUsrRName = mUsrFName
        End Try


        mParaPath = mMyPath & My.Resources.Resources.PARASHEET

        ' When the INI file exists, each value is range-checked. An invalid value gets a warning
        ' and a default, so the combo boxes always end up with a selection.
        If System.IO.File.Exists(mIniFileName) Then             'file exists

            'initialize completion
            mboolInitial = True

            ' Stored as the port number, defaulting to 1; for example 3 selects index 2 (COM3).
            ' Values outside 1 to 16 fall back to COM1.
            mIniComPort = GetPrivateProfileInt(My.Resources.Resources.KEYCOMSET, "COMPort", 1, mIniFileName)
            If (mIniComPort > 0) And (mIniComPort < 17) Then
                cmbComPort.SelectedIndex = mIniComPort - 1
                MSComm1.CommPort = mIniComPort
                mboolInitial = True
            Else
                MsgBox((My.Resources.Resources.FRM_MAIN_ERR06 & ControlChars.CrLf & _
                        My.Resources.Resources.FRM_MAIN_MSG02), MsgBoxStyle.Exclamation)       'comm number not exist
                cmbComPort.SelectedIndex = 0
                MSComm1.CommPort = 1
            End If

            ' BaudRate is stored 1-based (1 to 6) and shifted to a 0-based index for both combos;
            ' the default 4 becomes index 3, matching the fallback.
            mIniBaudRate = GetPrivateProfileInt(My.Resources.Resources.KEYCOMSET, "BaudRate", 4, mIniFileName)
            If (mIniBaudRate > 0) And (mIniBaudRate < 7) Then
                mIniBaudRate = mIniBaudRate - 1
                Combo6.SelectedIndex = mIniBaudRate
                cmbBaudRate.SelectedIndex = mIniBaudRate
            Else
                MsgBox((My.Resources.Resources.FRM_MAIN_ERR07 & ControlChars.CrLf & _
                        My.Resources.Resources.FRM_MAIN_MSG03), MsgBoxStyle.Exclamation)       'setting BaudRate not exist
                cmbBaudRate.SelectedIndex = 3
                Combo6.SelectedIndex = 3
            End If

            ' ApBaudRate is stored already 0-based (0 to 4), unlike BaudRate. ComSetting runs only
            ' when this value is valid, so an invalid value leaves the port unconfigured here.
            mIniBaudRate = GetPrivateProfileInt(My.Resources.Resources.KEYCOMSET, "ApBaudRate", 3, mIniFileName)
            If (mIniBaudRate >= 0) And (mIniBaudRate < 5) Then
                cmbApBaudRate.SelectedIndex = mIniBaudRate
                Call ComSetting()
            Else
                MsgBox((My.Resources.Resources.FRM_MAIN_ERR08 & ControlChars.CrLf & _
                        My.Resources.Resources.FRM_MAIN_MSG04), MsgBoxStyle.Exclamation)       'setting BaudRate not exist
                cmbApBaudRate.SelectedIndex = 3
            End If

            ' The key's default is supplied, so the buffer is empty only when the stored value is
            ' empty. Comparing with Nothing tests for an empty string, and that case rewrites the
            ' default into the file. Values are limited by the 256-character buffer capacity.
            GetPrivateProfileString(My.Resources.Resources.KEYFILEPATH, "ParaExcel", mParaPath, mStrPath_File, mStrPath_File.Capacity, mIniFileName)
            If Not (mStrPath_File.ToString = Nothing) Then
                txtParaFile.Text = mStrPath_File.ToString
            Else
                txtParaFile.Text = mMyPath & My.Resources.Resources.PARASHEET
                WritePrivateProfileString(My.Resources.Resources.KEYFILEPATH, "ParaExcel", txtParaFile.Text, mIniFileName)
            End If

            ' The program, standard and report paths follow the same pattern, with the chosen user
            ' folder as the default.
            GetPrivateProfileString(My.Resources.Resources.KEYFILEPATH, "PrgFilePath", mUsrFName, mStrPath_Prg, mStrPath_Prg.Capacity, mIniFileName)
            If Not (mStrPath_Prg.ToString = Nothing) Then
                txtPRGFile.Text = mStrPath_Prg.ToString
            Else
                txtPRGFile.Text = mUsrFName.ToString
                WritePrivateProfileString(My.Resources.Resources.KEYFILEPATH, "PrgFilePath", mUsrFName, mIniFileName)
            End If

            GetPrivateProfileString(My.Resources.Resources.KEYFILEPATH, "StdFilePath", mUsrDName, mStrPath_Std, mStrPath_Std.Capacity, mIniFileName)
            If Not (mStrPath_Std.ToString = Nothing) Then
                txtSTDFile.Text = mStrPath_Std.ToString
            Else
                txtSTDFile.Text = mUsrDName.ToString
                WritePrivateProfileString(My.Resources.Resources.KEYFILEPATH, "StdFilePath", mUsrDName, mIniFileName)
            End If

            GetPrivateProfileString(My.Resources.Resources.KEYFILEPATH, "RptFilePath", mUsrRName, mStrPath_Rpt, mStrPath_Rpt.Capacity, mIniFileName)
            If Not (mStrPath_Rpt.ToString = Nothing) Then
                txtRPTFile.Text = mStrPath_Rpt.ToString
            Else
                txtRPTFile.Text = mUsrRName.ToString
                WritePrivateProfileString(My.Resources.Resources.KEYFILEPATH, "RptFilePath", mUsrRName, mIniFileName)
            End If

        Else
            ' no file
            cmbComPort.SelectedIndex = 0
            ' Without an INI file, every control gets the same defaults used for invalid values,
            ' and the file is then created so the next start takes the read branch.
            MSComm1.CommPort = 1
            cmbBaudRate.SelectedIndex = 3
            Combo6.SelectedIndex = 3
            cmbApBaudRate.SelectedIndex = 3

            txtParaFile.Text = mMyPath & My.Resources.Resources.PARASHEET
            txtPRGFile.Text = mUsrFName
            txtSTDFile.Text = mUsrDName
            txtRPTFile.Text = mUsrRName
            Call subIniFileCreate()
            Call subsplWriteFunc()
        End If

        If (gblnUsrMode = True) Then
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Administrator Menu Setting
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            mUserModeControl = My.Resources.Resources.FRM_MAIN_ADMIN

            ' Reload discards any unsaved in-memory changes, so the visibility checks below use
            ' the persisted values of the store the grid edits.
            Dim objSettings As Object = DataPropertyGrid.SelectedObject
            objSettings.Reload()

            ' Admin mode works with 255 parameters and user mode with 209; other code presumably
            ' sizes its loops from miParaCnt.
            miParaCnt = 255

            ' Each flag only hides its checkbox and never shows it, so a checkbox already hidden
            ' elsewhere stays hidden. The flags map to indexes 8, 0, 1, 2, 3, 4, 5, 6 and 7 in the
            ' order checked.
            If objSettings.ParametersCheck = False Then                 'Paraeter Visible disable
                Check3(8).Visible = False                               '0x00000000
            End If

            If objSettings.VoltageCheck = False Then                    'Voltage Visible disable
                Check3(0).Visible = False                               '0x00000000
            End If

            If objSettings.CurrentCheck = False Then                    'Current Visible disable
                Check3(1).Visible = False                               '0x00000000
            End If

            If objSettings.SelfCheck = False Then                       'Self-diagnosis Visible disable
                Check3(2).Visible = False                               '0x00000000
            End If

            If objSettings.TorqueCheck = False Then                     'Torque Visible disable
                Check3(3).Visible = False                               '0x00000000
            End If

            If objSettings.VelocityCheck = False Then                   'Velocity Visible disable
                Check3(4).Visible = False                               '0x00000000
            End If

            If objSettings.PositionCheck = False Then                   'Potion Visible disable
                Check3(5).Visible = False                               '0x00000000
            End If

            If objSettings.BrakeCheck = False Then                      'Brake Visible disable
                Check3(6).Visible = False                               '0x00000000
            End If

            If objSettings.MakeReport = False Then                      'Make Report form Visible disable
                Check3(7).Visible = False                               '0x00000000
            End If

            ' Runs only in admin mode, after the settings were reloaded.
            Call subArryAttributeID_DataSetting()

        Else
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'User Menu Setting
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Menuの文字列を代入する

            mUserModeControl = My.Resources.Resources.FRM_MAIN_USER

            ' User mode limits the count to 209 and clears attributes 210 to 255 in the store
            ' picked by culture, so those IDs are switched off.
            miParaCnt = 209

            ' This removes the fourth tab page by position, so it depends on the designer's tab
            ' order and on at least four tabs existing.
            SSTab1.TabPages.RemoveAt(3) 'Delete Main Tap

            _Command9_2.Enabled = False
            _Command9_4.Enabled = False
            grpFileSet.Size = New System.Drawing.Size(367, 46)

            If mCurrentculture.Name = My.MyApplication.CU_JP Then     'Japanese
                For j = 210 To 255 Step 1
                    ' Format pads to three digits, giving keys such as AttID_210.
                    My.Settings.Item("AttID_" & Format(j, "000")) = False
                Next
            Else
                For j = 210 To 255 Step 1
                    Settings_Us.Default.Item("AttID_" & Format(j, "000")) = False
                Next

            End If

        End If


        ' Detail view with three fixed-width columns whose headers come from resources.
        LstAlarm.View = View.Details
        LstAlarm.Columns.Add(My.Resources.Resources.FRM_ALARM_01, 70, HorizontalAlignment.Center)
        LstAlarm.Columns.Add(My.Resources.Resources.FRM_ALARM_02, 100, HorizontalAlignment.Center)
        LstAlarm.Columns.Add(My.Resources.Resources.FRM_ALARM_03, 340, HorizontalAlignment.Center)

        ' With version 1.5 the title reads "Title - Version 1.05(mode)", since the minor number is
        ' padded to two digits.
        Text = My.Application.Info.Title & " - Version " & My.Application.Info.Version.Major & _
                                "." & Format(My.Application.Info.Version.Minor, "00") & _
                                "(" & mUserModeControl & ")"

        ' Handlers are attached only now, so none of the selections made above fire them.
        Call subAddEventHandler()
        Call subInitDisplayDisable(True)
        ' A failed read only warns; loading continues with whatever values are already set.
        If Not (subsplReadFunc()) Then
            MsgBox(My.Resources.Resources.FRM_MAIN_ERR18, MsgBoxStyle.Exclamation)
        End If
        ' This always reads My.Settings, whichever store the culture chose for the grid.
        chkLangShow.Checked = My.Settings.LangShowDialog
        '
        For k = 0 To 100 Step 10
            splashFrm.SetMessage(My.Resources.Resources.FRM_LOAD_01 + k.ToString + My.Resources.Resources.FRM_LOAD_02)
            Thread.Sleep(250)
        Next
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    '-----------------------------------------------------------------------------
    'フォーム終了
    '   機能説明    ：全てのフォームを終了します。
    '   備考        ：None
    '-----------------------------------------------------------------------------
    Private Sub frmMain_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


        ' Short is enough as long as fewer than 32768 forms are open.
        Dim i As Short

        ' The loop walks downward because closing a form removes it from OpenForms, which would
        ' shift later indexes. Index 0 is skipped.
        For i = System.Windows.Forms.Application.OpenForms.Count - 1 To 1 Step -1

            System.Windows.Forms.Application.OpenForms.Item(i).Close()

        Next i

        ' A minimized window reports off-screen coordinates, so the position is saved only in the
        ' normal or maximized state.
        If WindowState <> FormWindowState.Minimized Then
            SaveSetting(My.Application.Info.Title, "Settings", "MainLeft", Left)
            SaveSetting(My.Application.Info.Title, "Settings", "MainTop", Top)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Has no Handles clause, so it runs only when called explicitly. It cycles FrontGroup 0, 1, 2,
    ''' 0; from 2 the increment gives 3, and Mod 3 returns 0.
    ''' </summary>
    Private Sub Frame2_Click()
        Dim i As Object

        FrontGroup = FrontGroup + 1
        FrontGroup = FrontGroup Mod 3   'Groupup

        ' Groups 0 and 1 relabel all seven rows and show the lower four rows and all command
        ' buttons. They also set FrontRequest to 1.
        If FrontGroup = 0 Then              'Grop 1
            Frame2.Text = My.Resources.Resources.FRM_MAIN_FRAME01
            Label10(0).Text = "Target Position (Pulses)"
            Label10(1).Text = "Target Velocity (rpm)"
            Label10(2).Text = "Acceleration (10rpm/sec)"
            Label10(3).Text = "Deceleration (10rpm/sec)"
            Label10(4).Text = "Command Position (Pulses)"
            Label10(5).Text = "Command Velocity (rpm)"
            Label10(6).Text = "Command Current (0.01A)"

            For i = 3 To 6                                'Number low
                Label10(i).Visible = True                 'Display Enable
                Text3(i).Visible = True                   'Display Enable
            Next i

            For i = 0 To 6                                'Number low
                Command3(i).Visible = True                     'Control
            Next

            Command13.Text = My.Resources.Resources.FRM_MAIN_READ       'Control
            FrontRequest = 1                          'Read

        ElseIf FrontGroup = 1 Then
            Frame2.Text = My.Resources.Resources.FRM_MAIN_FRAME02
            Label10(0).Text = "Kp1 (1/sec)"
            Label10(1).Text = "Kv1 (1/sec)"
            Label10(2).Text = "Ki1 (1/sec)"
            Label10(3).Text = "J(Load) (gcmsec2)"
            Label10(4).Text = "Low Pass Filter f (Hz)"
            Label10(5).Text = "Notch Filter f (Hz)"
            Label10(6).Text = "Notch Filter d (0-32767)"

            For i = 3 To 6                                'Number low
                Label10(i).Visible = True                 'Display Enable
                Text3(i).Visible = True                   'Display Enable
            Next i

            For i = 0 To 6                                'Number low
                Command3(i).Visible = True                     'Control
            Next

            Command13.Text = My.Resources.Resources.FRM_MAIN_READ       'Control
            FrontRequest = 1
        Else
            'Grop 3
            Frame2.Text = My.Resources.Resources.FRM_MAIN_FRAME03
            ' Group 3 uses only three rows, filled from cached values with white backgrounds. Rows
            ' 3 to 6 and the command buttons are hidden, and FrontRequest is left unchanged.
            Label10(0).Text = "Servo Data"
            Label10(1).Text = "Monitor Data-ID"
            Label10(2).Text = "Monitor Data"
            Text3(0).Text = ServoData
            Text3(1).Text = MonitorID
            Text3(2).Text = MonitorData
            Text3(0).BackColor = WhiteColor
            Text3(1).BackColor = WhiteColor
            Text3(2).BackColor = WhiteColor

            For i = 3 To 6                                'Number low
                Label10(i).Visible = False                 'Display Disable
                Text3(i).Visible = False                   'Display Disable
            Next i

            For i = 0 To 6                                'Number low
                Command3(i).Visible = False                     'Control Disable
            Next

            Command13.Text = My.Resources.Resources.FRM_MAIN_READ       'Control
        End If
    End Sub

End Class
