Partial Class frmMain
	Inherits System.Windows.Forms.Form
#Region "Code générée par le Concepteur Windows Form "
	Public WithEvents _Label3_5 As System.Windows.Forms.Label
	Public WithEvents _Prog_4 As System.Windows.Forms.Label
	Public WithEvents _Label3_4 As System.Windows.Forms.Label
	Public WithEvents _Prog_3 As System.Windows.Forms.Label
	Public WithEvents _Label3_3 As System.Windows.Forms.Label
	Public WithEvents _Prog_2 As System.Windows.Forms.Label
	Public WithEvents _Label3_2 As System.Windows.Forms.Label
	Public WithEvents _Prog_1 As System.Windows.Forms.Label
	Public WithEvents _Label3_1 As System.Windows.Forms.Label
	Public WithEvents _Tab_Program As System.Windows.Forms.TabPage
	Public WithEvents _Label7_3 As System.Windows.Forms.Label
	Public WithEvents _Label7_4 As System.Windows.Forms.Label
	Public WithEvents _Label7_5 As System.Windows.Forms.Label
	Public WithEvents _Label7_6 As System.Windows.Forms.Label
	Public WithEvents _Label7_7 As System.Windows.Forms.Label
	Public WithEvents _Label7_8 As System.Windows.Forms.Label
	Public WithEvents _Label7_9 As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents _Text2_0 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_2 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_3 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_4 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_5 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_6 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_7 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_8 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_9 As System.Windows.Forms.TextBox
	Public WithEvents _Command9_1 As System.Windows.Forms.Button
	Public WithEvents _Command9_2 As System.Windows.Forms.Button
	Public WithEvents _Command9_3 As System.Windows.Forms.Button
	Public WithEvents Text4 As System.Windows.Forms.TextBox
	Public WithEvents _Text2_1 As System.Windows.Forms.TextBox
	Public WithEvents _Command14_0 As System.Windows.Forms.Button
	Public WithEvents _Command15_0 As System.Windows.Forms.Button
	Public WithEvents _Command15_1 As System.Windows.Forms.Button
	Public WithEvents _Command15_2 As System.Windows.Forms.Button
	Public WithEvents _Command15_3 As System.Windows.Forms.Button
	Public WithEvents _Command15_4 As System.Windows.Forms.Button
	Public WithEvents _Command15_5 As System.Windows.Forms.Button
	Public WithEvents _Command15_6 As System.Windows.Forms.Button
	Public WithEvents _Command15_7 As System.Windows.Forms.Button
	Public WithEvents _Command15_8 As System.Windows.Forms.Button
	Public WithEvents _Command15_9 As System.Windows.Forms.Button
	Public WithEvents _Command14_1 As System.Windows.Forms.Button
	Public WithEvents _Command14_2 As System.Windows.Forms.Button
	Public WithEvents _Command14_3 As System.Windows.Forms.Button
	Public WithEvents _Command14_4 As System.Windows.Forms.Button
	Public WithEvents _Command14_5 As System.Windows.Forms.Button
	Public WithEvents _Command14_6 As System.Windows.Forms.Button
	Public WithEvents _Command14_7 As System.Windows.Forms.Button
	Public WithEvents _Command14_8 As System.Windows.Forms.Button
	Public WithEvents _Command14_9 As System.Windows.Forms.Button
	Public WithEvents _Tab_Parameters As System.Windows.Forms.TabPage
	Public WithEvents Combo4 As System.Windows.Forms.ComboBox
	Public WithEvents _Check3_1 As System.Windows.Forms.CheckBox
	Public WithEvents Combo3 As System.Windows.Forms.ComboBox
	Public WithEvents Command10 As System.Windows.Forms.Button
	Public WithEvents Command8 As System.Windows.Forms.Button
	Public WithEvents _Check3_7 As System.Windows.Forms.CheckBox
	Public WithEvents _Check3_4 As System.Windows.Forms.CheckBox
	Public WithEvents _Check3_3 As System.Windows.Forms.CheckBox
	Public WithEvents _Check3_6 As System.Windows.Forms.CheckBox
	Public WithEvents _Check3_2 As System.Windows.Forms.CheckBox
	Public WithEvents _Check3_5 As System.Windows.Forms.CheckBox
	Public WithEvents _Check3_0 As System.Windows.Forms.CheckBox
	Public WithEvents _Label13_7 As System.Windows.Forms.Label
	Public WithEvents _Label13_6 As System.Windows.Forms.Label
	Public WithEvents _Label4_4 As System.Windows.Forms.Label
	Public WithEvents _Label4_3 As System.Windows.Forms.Label
	Public WithEvents _Label4_2 As System.Windows.Forms.Label
	Public WithEvents _Label4_1 As System.Windows.Forms.Label
	Public WithEvents _Label4_0 As System.Windows.Forms.Label
	Public WithEvents _Label13_5 As System.Windows.Forms.Label
	Public WithEvents _Label13_4 As System.Windows.Forms.Label
	Public WithEvents _Label13_3 As System.Windows.Forms.Label
	Public WithEvents _Label13_2 As System.Windows.Forms.Label
	Public WithEvents _Label13_1 As System.Windows.Forms.Label
	Public WithEvents _Label13_0 As System.Windows.Forms.Label
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents _Tab_Inspection As System.Windows.Forms.TabPage
	Public WithEvents SSTab1 As System.Windows.Forms.TabControl
	Public WithEvents Combo6 As System.Windows.Forms.ComboBox
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim i As Integer
		Dim put = Sub(c As Control, p As Control, n As String, t As String, x As Integer, y As Integer, w As Integer, h As Integer)
			c.Name = n
			c.Text = t
			c.SetBounds(x, y, w, h)
			p.Controls.Add(c)
		End Sub
		Me.components = New System.ComponentModel.Container()
		Me.SuspendLayout()
		Me.ToolTip1 = New ToolTip(Me.components)
		Me.CD1Open = New OpenFileDialog
		Me.CD2Open = New OpenFileDialog
		Me.CD2Save = New SaveFileDialog
		Me.CD3Save = New SaveFileDialog
		Me.OpenParaFileDlg = New OpenFileDialog
		Me.ParaOpenDlg = New OpenFileDialog
		Me.ParaSaveDlg = New SaveFileDialog
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.Timer1.Interval = 10
		Me.Timer1.Enabled = True
		Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
		Me.MSComm1 = New AxMSCommLib.AxMSComm
		Me.MSComm1.Name = "MSComm1"
		Me.MSComm1.Visible = False
		Me.Controls.Add(Me.MSComm1)

		'Control mode menu of _Text1_0: modes 0, 1, 2, 3, 4, 5, 13, 15
		Me.CntMenuStrip = New ContextMenuStrip(Me.components)
		Me.CntMenuStrip.Name = "CntMenuStrip"
		Me.CntSelect1 = New ToolStripMenuItem : Me.CntSelect2 = New ToolStripMenuItem
		Me.CntSelect3 = New ToolStripMenuItem : Me.CntSelect4 = New ToolStripMenuItem
		Me.CntSelect5 = New ToolStripMenuItem : Me.CntSelect6 = New ToolStripMenuItem
		Me.CntSelect7 = New ToolStripMenuItem : Me.CntSelect8 = New ToolStripMenuItem
		Dim menus() As ToolStripMenuItem = {CntSelect1, CntSelect2, CntSelect3, CntSelect4, CntSelect5, CntSelect6, CntSelect7, CntSelect8}
		Dim modes() As Integer = {0, 1, 2, 3, 4, 5, 13, 15}
		For i = 0 To 7
			menus(i).Name = "CntSelect" & (i + 1)
			menus(i).Text = "Mode " & modes(i)
		Next
		Me.CntMenuStrip.Items.AddRange(menus)

		Me.StatusStrip1 = New StatusStrip
		Me.StatusStrip1.Name = "StatusStrip1"
		Me.ToolStripStatusLabel1 = New ToolStripStatusLabel With {.Name = "ToolStripStatusLabel1"}
		Me.ToolStripProgressBar1 = New ToolStripProgressBar With {.Name = "ToolStripProgressBar1"}
		Me.StatusStrip1.Items.AddRange(New ToolStripItem() {ToolStripStatusLabel1, ToolStripProgressBar1})
		Me.Controls.Add(Me.StatusStrip1)

		'Frame1: connection, network data and I/O
		Me.Frame1 = New GroupBox : put(Frame1, Me, "Frame1", "Connection", 4, 4, 380, 250)
		Me.Frame1.BackColor = SystemColors.Control
		Me.Command7 = New Button : put(Command7, Frame1, "Command7", "Search", 10, 20, 80, 26)
		Me.Label11 = New Label : put(Label11, Frame1, "Label11", "Baud", 96, 25, 40, 16)
		Me.Combo6 = New ComboBox : put(Combo6, Frame1, "Combo6", "", 140, 21, 80, 20)
		Me.Label5 = New Label : put(Label5, Frame1, "Label5", "Drives", 230, 25, 50, 16)
		Me.lblConnectData = New Label : put(lblConnectData, Frame1, "lblConnectData", "", 285, 22, 50, 20)
		Me.lblConnectData.BorderStyle = BorderStyle.FixedSingle
		Me.Command1 = New Button : put(Command1, Frame1, "Command1", My.Resources.Resources.FRM_MAIN_START, 10, 52, 80, 26)
		Me._Label1_0 = New Label : Me._Label1_1 = New Label : Me._Label1_2 = New Label : Me._Label1_3 = New Label : Me._Label1_4 = New Label
		Me.Label48 = New Label
		Me._LblNetData_0 = New Label : Me._LblNetData_1 = New Label : Me._LblNetData_2 = New Label
		Me._LblNetData_3 = New Label : Me._LblNetData_4 = New Label : Me._LblNetData_5 = New Label
		Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.LblNetData = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Dim netCap() As Label = {_Label1_0, _Label1_1, _Label1_2, _Label1_3, _Label1_4, Label48}
		Dim netData() As Label = {_LblNetData_0, _LblNetData_1, _LblNetData_2, _LblNetData_3, _LblNetData_4, _LblNetData_5}
		Dim netText() As String = {"MAC ID", "Device Code", "Product Code", "Serial No.", "Revision", "Program Code"}
		For i = 0 To 5
			put(netCap(i), Frame1, If(i < 5, "_Label1_" & i, "Label48"), netText(i), 10 + (i \ 3) * 185, 90 + (i Mod 3) * 24, 85, 16)
			put(netData(i), Frame1, "_LblNetData_" & i, "", 95 + (i \ 3) * 185, 87 + (i Mod 3) * 24, 90, 20)
			netData(i).BorderStyle = BorderStyle.FixedSingle
			netData(i).BackColor = Color.White
			LblNetData.SetIndex(netData(i), CShort(i))
			If i < 5 Then Label1.SetIndex(netCap(i), CShort(i))
		Next
		Me._Check1_0 = New CheckBox : Me._Check1_1 = New CheckBox : Me._Check1_2 = New CheckBox : Me._Check1_3 = New CheckBox
		Me._Check1_4 = New CheckBox : Me._Check1_5 = New CheckBox : Me._Check1_6 = New CheckBox : Me._Check1_7 = New CheckBox
		Me._Check1_8 = New CheckBox : Me._Check1_9 = New CheckBox : Me._Check1_10 = New CheckBox : Me._Check1_11 = New CheckBox
		Me.Check1 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(components)
		Dim chk1() As CheckBox = {_Check1_0, _Check1_1, _Check1_2, _Check1_3, _Check1_4, _Check1_5, _Check1_6, _Check1_7, _Check1_8, _Check1_9, _Check1_10, _Check1_11}
		Dim bits() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 11, 13, 14, 15}
		For i = 0 To 11
			put(chk1(i), Frame1, "_Check1_" & i, "b" & bits(i), 10 + (i Mod 6) * 58, 166 + (i \ 6) * 24, 56, 22)
			Check1.SetIndex(chk1(i), CShort(i))
		Next
		Me._Command12_0 = New Button : put(_Command12_0, Frame1, "_Command12_0", "Write I/O", 10, 216, 90, 26)
		Me.Command12 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.Command12.SetIndex(_Command12_0, CShort(0))

		'Frame6: status word indicators (Label6) with their captions
		Me.Frame6 = New GroupBox : put(Frame6, Me, "Frame6", "Servo Status", 390, 4, 606, 106)
		Me._Label6_0 = New Label : Me._Label6_1 = New Label : Me._Label6_2 = New Label : Me._Label6_3 = New Label
		Me._Label6_4 = New Label : Me._Label6_5 = New Label : Me._Label6_6 = New Label : Me._Label6_7 = New Label
		Me._Label6_8 = New Label : Me._Label6_11 = New Label : Me._Label6_12 = New Label : Me._Label6_13 = New Label : Me._Label6_15 = New Label
		Me._Label8_0 = New Label : Me._Label8_1 = New Label : Me._Label8_2 = New Label : Me._Label8_3 = New Label
		Me._Label8_4 = New Label : Me._Label8_5 = New Label : Me._Label8_6 = New Label : Me._Label8_7 = New Label
		Me._Label8_8 = New Label : Me._Label8_11 = New Label : Me._Label8_12 = New Label : Me._Label9_9 = New Label : Me._Label8_15 = New Label
		Me.Label6 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Label8 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Dim stat() As Label = {_Label6_0, _Label6_1, _Label6_2, _Label6_3, _Label6_4, _Label6_5, _Label6_6, _Label6_7, _Label6_8, _Label6_11, _Label6_12, _Label6_13, _Label6_15}
		Dim statCap() As Label = {_Label8_0, _Label8_1, _Label8_2, _Label8_3, _Label8_4, _Label8_5, _Label8_6, _Label8_7, _Label8_8, _Label8_11, _Label8_12, _Label9_9, _Label8_15}
		Dim statBit() As Integer = {0, 1, 2, 3, 4, 5, 6, 7, 8, 11, 12, 13, 15}
		For i = 0 To 12
			put(statCap(i), Frame6, If(statBit(i) = 13, "_Label9_9", "_Label8_" & statBit(i)), "Bit " & statBit(i), 10 + (i Mod 7) * 84, 18 + (i \ 7) * 42, 80, 16)
			put(stat(i), Frame6, "_Label6_" & statBit(i), "OFF", 10 + (i Mod 7) * 84, 34 + (i \ 7) * 42, 80, 20)
			stat(i).BorderStyle = BorderStyle.FixedSingle
			stat(i).TextAlign = ContentAlignment.MiddleCenter
			stat(i).BackColor = Color.White
			Label6.SetIndex(stat(i), CShort(statBit(i)))
			If statBit(i) <> 13 Then Label8.SetIndex(statCap(i), CShort(statBit(i)))
		Next
		Me._Label8_0.Text = "Servo"
		Me._Label8_1.Text = "Moving"
		Me._Label8_3.Text = "Alarm"

		'Frame7: MAC-ID map (labels added at Load) and I/O status
		Me.Frame7 = New GroupBox : put(Frame7, Me, "Frame7", "Network", 390, 114, 606, 140)
		Me.MacIDInfGrp = New GroupBox : put(MacIDInfGrp, Frame7, "MacIDInfGrp", "MAC ID", 8, 16, 592, 60)
		Me.Label23 = New Label : put(Label23, Frame7, "Label23", "IN", 10, 90, 30, 16)
		Me.lblINsts = New Label : put(lblINsts, Frame7, "lblINsts", "", 44, 87, 70, 20)
		Me.Label24 = New Label : put(Label24, Frame7, "Label24", "OUT", 130, 90, 34, 16)
		Me.lblOUTsts = New Label : put(lblOUTsts, Frame7, "lblOUTsts", "", 168, 87, 70, 20)
		Me.lblINsts.BorderStyle = BorderStyle.FixedSingle
		Me.lblOUTsts.BorderStyle = BorderStyle.FixedSingle

		'SSTab1 and its pages
		Me.SSTab1 = New TabControl : put(SSTab1, Me, "SSTab1", "", 4, 260, 992, 434)
		Me._Tab_Basic = New TabPage : Me._Tab_Program = New TabPage : Me._Tab_Parameters = New TabPage : Me._Tab_Inspection = New TabPage
		Me._Tab_Environment = New TabPage : Me._Tab_Alarm = New TabPage : Me._Tab_Help = New TabPage : Me._Tab_ParameterBatch = New TabPage
		Dim pages() As TabPage = {_Tab_Basic, _Tab_Program, _Tab_Parameters, _Tab_Inspection, _Tab_Environment, _Tab_Alarm, _Tab_Help, _Tab_ParameterBatch}
		Dim pageNames() As String = {"_Tab_Basic", "_Tab_Program", "_Tab_Parameters", "_Tab_Inspection", "_Tab_Environment", "_Tab_Alarm", "_Tab_Help", "_Tab_ParameterBatch"}
		Dim pageText() As String = {"Basic", "Program", "Parameters", "Inspection", "Environment", "Alarm", "Help", "Parameter Batch"}
		For i = 0 To 7
			pages(i).Name = pageNames(i)
			pages(i).Text = pageText(i)
			SSTab1.TabPages.Add(pages(i))
		Next

		'Basic page: cmdTab (motion, gain, message) and Frame3
		Me.GroupBox6 = New GroupBox : put(GroupBox6, _Tab_Basic, "GroupBox6", "Commands", 6, 6, 490, 370)
		Me.cmdTab = New TabControl : put(cmdTab, GroupBox6, "cmdTab", "", 6, 18, 478, 346)
		Me.controlTab = New TabPage With {.Name = "controlTab", .Text = "Control"}
		Me.gainTab = New TabPage With {.Name = "gainTab", .Text = "Gain"}
		Me.messageTab = New TabPage With {.Name = "messageTab", .Text = "Message"}
		Me.cmdTab.TabPages.AddRange(New TabPage() {controlTab, gainTab, messageTab})
		Me.Frame2 = New GroupBox : put(Frame2, controlTab, "Frame2", My.Resources.Resources.FRM_MAIN_FRAME01, 4, 4, 462, 306)
		Me._Label10_0 = New Label : Me._Label10_1 = New Label : Me._Label10_2 = New Label : Me._Label10_3 = New Label
		Me._Label10_4 = New Label : Me._Label10_5 = New Label : Me._Label10_6 = New Label
		Me._Text3_0 = New TextBox : Me._Text3_1 = New TextBox : Me._Text3_2 = New TextBox : Me._Text3_3 = New TextBox
		Me._Text3_4 = New TextBox : Me._Text3_5 = New TextBox : Me._Text3_6 = New TextBox
		Me._Command3_0 = New Button : Me._Command3_1 = New Button : Me._Command3_2 = New Button : Me._Command3_3 = New Button
		Me._Command3_4 = New Button : Me._Command3_5 = New Button : Me._Command3_6 = New Button
		Me.Label50 = New Label : Me.Label51 = New Label : Me.Label52 = New Label : Me.Label53 = New Label
		Me.Label54 = New Label : Me.Label55 = New Label : Me.Label56 = New Label
		Me._Text6_0 = New TextBox : Me._Text6_1 = New TextBox : Me._Text6_2 = New TextBox : Me._Text6_3 = New TextBox
		Me._Text6_4 = New TextBox : Me._Text6_5 = New TextBox : Me._Text6_6 = New TextBox
		Me.btnGainSet_0 = New Button : Me.btnGainSet_1 = New Button : Me.btnGainSet_2 = New Button : Me.btnGainSet_3 = New Button
		Me.btnGainSet_4 = New Button : Me.btnGainSet_5 = New Button : Me.btnGainSet_6 = New Button
		Me.Label10 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Text3 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.Command3 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Dim l10() As Label = {_Label10_0, _Label10_1, _Label10_2, _Label10_3, _Label10_4, _Label10_5, _Label10_6}
		Dim t3() As TextBox = {_Text3_0, _Text3_1, _Text3_2, _Text3_3, _Text3_4, _Text3_5, _Text3_6}
		Dim c3() As Button = {_Command3_0, _Command3_1, _Command3_2, _Command3_3, _Command3_4, _Command3_5, _Command3_6}
		Dim l5x() As Label = {Label50, Label51, Label52, Label53, Label54, Label55, Label56}
		Dim t6() As TextBox = {_Text6_0, _Text6_1, _Text6_2, _Text6_3, _Text6_4, _Text6_5, _Text6_6}
		Dim g6() As Button = {btnGainSet_0, btnGainSet_1, btnGainSet_2, btnGainSet_3, btnGainSet_4, btnGainSet_5, btnGainSet_6}
		Dim cap10() As String = {"Target Position (Pulses)", "Target Velocity (rpm)", "Acceleration (10rpm/sec)", "Deceleration (10rpm/sec)", "Command Position (Pulses)", "Command Velocity (rpm)", "Command Current (0.01A)"}
		Dim cap5x() As String = {"Kp1 (1/sec)", "Kv1 (1/sec)", "Ki1 (1/sec)", "J(Load) (gcmsec2)", "Low Pass Filter f (Hz)", "Notch Filter f (Hz)", "Notch Filter d (0-32767)"}
		For i = 0 To 6
			put(l10(i), Frame2, "_Label10_" & i, cap10(i), 10, 25 + i * 32, 200, 16)
			put(t3(i), Frame2, "_Text3_" & i, "", 215, 22 + i * 32, 110, 20)
			put(c3(i), Frame2, "_Command3_" & i, "Write", 332, 20 + i * 32, 70, 24)
			t3(i).Tag = CStr(i)
			Label10.SetIndex(l10(i), CShort(i))
			Text3.SetIndex(t3(i), CShort(i))
			Command3.SetIndex(c3(i), CShort(i))
			put(l5x(i), gainTab, "Label5" & i, cap5x(i), 14, 29 + i * 32, 200, 16)
			put(t6(i), gainTab, "_Text6_" & i, "", 219, 26 + i * 32, 110, 20)
			put(g6(i), gainTab, "btnGainSet_" & i, "Write", 336, 24 + i * 32, 70, 24)
			t6(i).Tag = CStr(i)
			g6(i).Tag = CStr(i)
		Next
		Me._Text3_0.BackColor = Color.White
		Me.Command13 = New Button : put(Command13, Frame2, "Command13", My.Resources.Resources.FRM_MAIN_READ, 332, 254, 110, 28)
		Me.btnGain = New Button : put(btnGain, gainTab, "btnGain", My.Resources.Resources.FRM_MAIN_READ, 336, 258, 110, 28)
		Me.Label57 = New Label : Me.Label58 = New Label : Me.Label59 = New Label
		Me._Text7_0 = New TextBox : Me._Text7_1 = New TextBox : Me._Text7_2 = New TextBox
		Dim l5y() As Label = {Label57, Label58, Label59}
		Dim t7() As TextBox = {_Text7_0, _Text7_1, _Text7_2}
		Dim cap5y() As String = {"Servo Data", "Monitor Data-ID", "Monitor Data"}
		For i = 0 To 2
			put(l5y(i), messageTab, "Label5" & (7 + i), cap5y(i), 14, 29 + i * 32, 200, 16)
			put(t7(i), messageTab, "_Text7_" & i, "", 219, 26 + i * 32, 110, 20)
		Next
		Me.btnMessage = New Button : put(btnMessage, messageTab, "btnMessage", My.Resources.Resources.FRM_MAIN_READ, 336, 24, 110, 28)

		Me.Frame3 = New GroupBox : put(Frame3, _Tab_Basic, "Frame3", "Basic", 504, 6, 470, 300)
		Me._Label2_0 = New Label : Me._Label2_1 = New Label : Me._Label2_2 = New Label
		Me._Text1_0 = New TextBox : Me._Text1_1 = New TextBox : Me._Text1_2 = New TextBox
		Me._Command16_0 = New Button : Me._Command16_1 = New Button : Me._Command16_2 = New Button
		Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Text1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.Command16 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Dim l2() As Label = {_Label2_0, _Label2_1, _Label2_2}
		Dim t1() As TextBox = {_Text1_0, _Text1_1, _Text1_2}
		Dim c16() As Button = {_Command16_0, _Command16_1, _Command16_2}
		Dim cap2() As String = {"Control Mode", "Smoothing Enable", "Forced Brake-off"}
		For i = 0 To 2
			put(l2(i), Frame3, "_Label2_" & i, cap2(i), 10, 25 + i * 30, 170, 16)
			put(t1(i), Frame3, "_Text1_" & i, "", 185, 22 + i * 30, 100, 20)
			put(c16(i), Frame3, "_Command16_" & i, "Write", 292, 20 + i * 30, 70, 24)
			t1(i).Tag = CStr(i)
			Label2.SetIndex(l2(i), CShort(i))
			Text1.SetIndex(t1(i), CShort(i))
			Command16.SetIndex(c16(i), CShort(i))
		Next
		Me._Text1_0.ContextMenuStrip = Me.CntMenuStrip
		Me._Text1_0.ContextMenu = Nothing
		Me.Command17 = New Button : put(Command17, Frame3, "Command17", "Read all", 370, 20, 90, 26)
		Me._Label9_0 = New Label : Me._Label9_1 = New Label : Me._Label9_2 = New Label : Me.Label16 = New Label : Me.Label15 = New Label
		Me._Text5_0 = New TextBox : Me._Text5_1 = New TextBox : Me._Text5_2 = New TextBox : Me.txtDriveTemp = New TextBox : Me.txtPowerVol = New TextBox
		Me.Label9 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Text5 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Dim l9() As Label = {_Label9_0, _Label9_1, _Label9_2, Label16, Label15}
		Dim t5() As TextBox = {_Text5_0, _Text5_1, _Text5_2, txtDriveTemp, txtPowerVol}
		Dim l9Names() As String = {"_Label9_0", "_Label9_1", "_Label9_2", "Label16", "Label15"}
		Dim t5Names() As String = {"_Text5_0", "_Text5_1", "_Text5_2", "txtDriveTemp", "txtPowerVol"}
		Dim cap9() As String = {"Actual Position", "Actual Velocity", "Actual Current", "Drive Temperature", "Power Voltage"}
		For i = 0 To 4
			put(l9(i), Frame3, l9Names(i), cap9(i), 10, 123 + i * 30, 170, 16)
			put(t5(i), Frame3, t5Names(i), "", 185, 120 + i * 30, 100, 20)
			t5(i).ReadOnly = True
			Text5.SetIndex(t5(i), CShort(i))
			If i < 3 Then Label9.SetIndex(l9(i), CShort(i))
		Next
		Me.Label9.SetIndex(_Label9_9, CShort(9))
		Me.btntest = New Button : put(btntest, Frame3, "btntest", "Oscilloscope", 370, 118, 90, 26)

		'Program page: steps 1-20 (Label3 numbers, Prog texts)
		Me.Frame5 = New GroupBox : put(Frame5, _Tab_Program, "Frame5", "Program", 6, 6, 600, 310)
		Me._Label3_1 = New Label : Me._Label3_2 = New Label : Me._Label3_3 = New Label : Me._Label3_4 = New Label : Me._Label3_5 = New Label
		Me._Label3_6 = New Label : Me._Label3_7 = New Label : Me._Label3_8 = New Label : Me._Label3_9 = New Label : Me._Label3_10 = New Label
		Me._Label3_11 = New Label : Me._Label3_12 = New Label : Me._Label3_13 = New Label : Me._Label3_14 = New Label : Me._Label3_15 = New Label
		Me._Label3_16 = New Label : Me._Label3_17 = New Label : Me._Label3_18 = New Label : Me._Label3_19 = New Label : Me._Label3_20 = New Label
		Me._Prog_1 = New Label : Me._Prog_2 = New Label : Me._Prog_3 = New Label : Me._Prog_4 = New Label : Me._Prog_5 = New Label
		Me._Prog_6 = New Label : Me._Prog_7 = New Label : Me._Prog_8 = New Label : Me._Prog_9 = New Label : Me._Prog_10 = New Label
		Me._Prog_11 = New Label : Me._Prog_12 = New Label : Me._Prog_13 = New Label : Me._Prog_14 = New Label : Me._Prog_15 = New Label
		Me._Prog_16 = New Label : Me._Prog_17 = New Label : Me._Prog_18 = New Label : Me._Prog_19 = New Label : Me._Prog_20 = New Label
		Me.Label3 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Prog = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Dim l3() As Label = {Nothing, _Label3_1, _Label3_2, _Label3_3, _Label3_4, _Label3_5, _Label3_6, _Label3_7, _Label3_8, _Label3_9, _Label3_10, _
			_Label3_11, _Label3_12, _Label3_13, _Label3_14, _Label3_15, _Label3_16, _Label3_17, _Label3_18, _Label3_19, _Label3_20}
		Dim pr() As Label = {Nothing, _Prog_1, _Prog_2, _Prog_3, _Prog_4, _Prog_5, _Prog_6, _Prog_7, _Prog_8, _Prog_9, _Prog_10, _
			_Prog_11, _Prog_12, _Prog_13, _Prog_14, _Prog_15, _Prog_16, _Prog_17, _Prog_18, _Prog_19, _Prog_20}
		For i = 1 To 20
			put(l3(i), Frame5, "_Label3_" & i, CStr(i), 10 + ((i - 1) \ 10) * 290, 22 + ((i - 1) Mod 10) * 28, 30, 22)
			put(pr(i), Frame5, "_Prog_" & i, "", 44 + ((i - 1) \ 10) * 290, 22 + ((i - 1) Mod 10) * 28, 240, 22)
			l3(i).BorderStyle = BorderStyle.FixedSingle
			l3(i).TextAlign = ContentAlignment.MiddleCenter
			l3(i).BackColor = SystemColors.Control
			pr(i).BorderStyle = BorderStyle.FixedSingle
			pr(i).TextAlign = ContentAlignment.MiddleLeft
			pr(i).BackColor = Color.White
			Label3.SetIndex(l3(i), CShort(i))
			Prog.SetIndex(pr(i), CShort(i))
		Next
		Me.Command4 = New Button : put(Command4, _Tab_Program, "Command4", My.Resources.Resources.FRM_MAIN_START, 620, 26, 110, 28)
		Me.Command5 = New Button : put(Command5, _Tab_Program, "Command5", "Load...", 620, 62, 110, 28)
		Me.Command6 = New Button : put(Command6, _Tab_Program, "Command6", "Save...", 620, 98, 110, 28)
		Me.Command11 = New Button : put(Command11, _Tab_Program, "Command11", "Store", 620, 134, 110, 28)

		'Parameters page: ten rows from the start ID in Text4
		Me.Label14 = New Label : put(Label14, _Tab_Parameters, "Label14", "Start ID", 10, 13, 60, 16)
		Me.Text4 = New TextBox : put(Text4, _Tab_Parameters, "Text4", "1", 75, 10, 60, 20)
		Me.Label22 = New Label : put(Label22, _Tab_Parameters, "Label22", "Display", 360, 13, 60, 16)
		Me._Label7_0 = New Label : Me._Label7_1 = New Label : Me._Label7_2 = New Label : Me._Label7_3 = New Label : Me._Label7_4 = New Label
		Me._Label7_5 = New Label : Me._Label7_6 = New Label : Me._Label7_7 = New Label : Me._Label7_8 = New Label : Me._Label7_9 = New Label
		Me._Text2_0 = New TextBox : Me._Text2_1 = New TextBox : Me._Text2_2 = New TextBox : Me._Text2_3 = New TextBox : Me._Text2_4 = New TextBox
		Me._Text2_5 = New TextBox : Me._Text2_6 = New TextBox : Me._Text2_7 = New TextBox : Me._Text2_8 = New TextBox : Me._Text2_9 = New TextBox
		Me.chkTglNum0 = New CheckBox : Me.chkTglNum1 = New CheckBox : Me.chkTglNum2 = New CheckBox : Me.chkTglNum3 = New CheckBox : Me.chkTglNum4 = New CheckBox
		Me.chkTglNum5 = New CheckBox : Me.chkTglNum6 = New CheckBox : Me.chkTglNum7 = New CheckBox : Me.chkTglNum8 = New CheckBox : Me.chkTglNum9 = New CheckBox
		Me._Command14_0 = New Button : Me._Command14_1 = New Button : Me._Command14_2 = New Button : Me._Command14_3 = New Button : Me._Command14_4 = New Button
		Me._Command14_5 = New Button : Me._Command14_6 = New Button : Me._Command14_7 = New Button : Me._Command14_8 = New Button : Me._Command14_9 = New Button
		Me._Command15_0 = New Button : Me._Command15_1 = New Button : Me._Command15_2 = New Button : Me._Command15_3 = New Button : Me._Command15_4 = New Button
		Me._Command15_5 = New Button : Me._Command15_6 = New Button : Me._Command15_7 = New Button : Me._Command15_8 = New Button : Me._Command15_9 = New Button
		Me.Label7 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Me.Text2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
		Me.Command14 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Me.Command15 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Dim l7() As Label = {_Label7_0, _Label7_1, _Label7_2, _Label7_3, _Label7_4, _Label7_5, _Label7_6, _Label7_7, _Label7_8, _Label7_9}
		Dim t2() As TextBox = {_Text2_0, _Text2_1, _Text2_2, _Text2_3, _Text2_4, _Text2_5, _Text2_6, _Text2_7, _Text2_8, _Text2_9}
		Dim tg() As CheckBox = {chkTglNum0, chkTglNum1, chkTglNum2, chkTglNum3, chkTglNum4, chkTglNum5, chkTglNum6, chkTglNum7, chkTglNum8, chkTglNum9}
		Dim c14() As Button = {_Command14_0, _Command14_1, _Command14_2, _Command14_3, _Command14_4, _Command14_5, _Command14_6, _Command14_7, _Command14_8, _Command14_9}
		Dim c15() As Button = {_Command15_0, _Command15_1, _Command15_2, _Command15_3, _Command15_4, _Command15_5, _Command15_6, _Command15_7, _Command15_8, _Command15_9}
		For i = 0 To 9
			put(l7(i), _Tab_Parameters, "_Label7_" & i, "", 10, 40 + i * 30, 220, 22)
			put(t2(i), _Tab_Parameters, "_Text2_" & i, "", 235, 41 + i * 30, 120, 20)
			put(tg(i), _Tab_Parameters, "chkTglNum" & i, My.Resources.FRM_MAIN_DEC, 360, 39 + i * 30, 50, 24)
			put(c14(i), _Tab_Parameters, "_Command14_" & i, "Write", 415, 39 + i * 30, 60, 24)
			put(c15(i), _Tab_Parameters, "_Command15_" & i, "Read", 480, 39 + i * 30, 60, 24)
			l7(i).BorderStyle = BorderStyle.FixedSingle
			l7(i).TextAlign = ContentAlignment.MiddleLeft
			tg(i).Appearance = Appearance.Button
			tg(i).TextAlign = ContentAlignment.MiddleCenter
			Label7.SetIndex(l7(i), CShort(i))
			Text2.SetIndex(t2(i), CShort(i))
			Command14.SetIndex(c14(i), CShort(i))
			Command15.SetIndex(c15(i), CShort(i))
		Next
		Me._Command9_1 = New Button : Me._Command9_2 = New Button : Me._Command9_3 = New Button : Me._Command9_4 = New Button
		Me.Command9 = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		Dim c9() As Button = {_Command9_1, _Command9_2, _Command9_3, _Command9_4}
		Dim cap9b() As String = {"Read", "Initialize", "Save", "Download"}
		For i = 0 To 3
			put(c9(i), _Tab_Parameters, "_Command9_" & (i + 1), cap9b(i), 580, 39 + i * 36, 110, 28)
			Command9.SetIndex(c9(i), CShort(i + 1))
		Next

		'Inspection page
		Me.Frame4 = New GroupBox : put(Frame4, _Tab_Inspection, "Frame4", "Inspection", 6, 6, 600, 312)
		Me._Check3_0 = New CheckBox : Me._Check3_1 = New CheckBox : Me._Check3_2 = New CheckBox : Me._Check3_3 = New CheckBox : Me._Check3_4 = New CheckBox
		Me._Check3_5 = New CheckBox : Me._Check3_6 = New CheckBox : Me._Check3_7 = New CheckBox : Me._Check3_8 = New CheckBox
		Me._Label13_0 = New Label : Me._Label13_1 = New Label : Me._Label13_2 = New Label : Me._Label13_3 = New Label : Me._Label13_4 = New Label
		Me._Label13_5 = New Label : Me._Label13_6 = New Label : Me._Label13_7 = New Label : Me._Label13_8 = New Label
		Me.Check3 = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(components)
		Me.Label13 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Dim c3b() As CheckBox = {_Check3_0, _Check3_1, _Check3_2, _Check3_3, _Check3_4, _Check3_5, _Check3_6, _Check3_7, _Check3_8}
		Dim l13() As Label = {_Label13_0, _Label13_1, _Label13_2, _Label13_3, _Label13_4, _Label13_5, _Label13_6, _Label13_7, _Label13_8}
		Dim cap3() As String = {"Voltage sensing", "Current sensing", "Self-diagnosis", "Torque", "Velocity", "Position", "Brake", "Make report", "Parameters"}
		For i = 0 To 8
			put(c3b(i), Frame4, "_Check3_" & i, cap3(i), 10, 20 + i * 28, 200, 24)
			put(l13(i), Frame4, "_Label13_" & i, "", 215, 22 + i * 28, 50, 20)
			l13(i).BorderStyle = BorderStyle.FixedSingle
			l13(i).TextAlign = ContentAlignment.MiddleCenter
			Check3.SetIndex(c3b(i), CShort(i))
			Label13.SetIndex(l13(i), CShort(i))
		Next
		Me._Label13_0.BackColor = Color.LightSkyBlue
		Me._Label13_1.BackColor = Color.Yellow
		Me._Label13_2.BackColor = Color.FromArgb(255, 128, 128)
		Me.Combo3 = New ComboBox : put(Combo3, Frame4, "Combo3", "", 290, 22, 200, 20)
		Me.Combo3.Items.AddRange(New Object() {"Voltage sensing", "Current sensing", "Self-diagnosis", "Torque", "Velocity", "Position", "Brake"})
		Me.Combo4 = New ComboBox : put(Combo4, Frame4, "Combo4", "", 290, 52, 200, 20)
		For i = 1 To 11
			Me.Combo4.Items.Add("Point " & i)
		Next
		Me._Label4_0 = New Label : Me._Label4_1 = New Label : Me._Label4_2 = New Label : Me._Label4_3 = New Label : Me._Label4_4 = New Label
		Me.Label4 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
		Dim l4() As Label = {_Label4_0, _Label4_1, _Label4_2, _Label4_3, _Label4_4}
		For i = 0 To 4
			put(l4(i), Frame4, "_Label4_" & i, "", 290, 86 + i * 24, 290, 20)
			l4(i).BorderStyle = BorderStyle.FixedSingle
			Label4.SetIndex(l4(i), CShort(i))
		Next
		Me.Command10 = New Button : put(Command10, Frame4, "Command10", "Limits file...", 290, 214, 130, 28)
		Me.Command8 = New Button : put(Command8, Frame4, "Command8", My.Resources.Resources.FRM_MAIN_START, 430, 214, 110, 28)
		Me.lblInspFileName = New Label : put(lblInspFileName, Frame4, "lblInspFileName", "", 10, 282, 580, 20)
		Me.lblInspFileName.BorderStyle = BorderStyle.FixedSingle

		'Environment page
		Me.grpFileSet = New GroupBox : put(grpFileSet, _Tab_Environment, "grpFileSet", "Files", 6, 244, 367, 134)
		Me.Label20 = New Label : Me.txtPRGFile = New TextBox : Me.btnPRGFile = New Button
		Me.Label18 = New Label : Me.txtParaFile = New TextBox : Me.btnParaFile = New Button
		Me.Label19 = New Label : Me.txtSTDFile = New TextBox : Me.btnSTDFile = New Button
		Me.Label21 = New Label : Me.txtRPTFile = New TextBox : Me.btnRPTFile = New Button
		Dim fl() As Label = {Label20, Label18, Label19, Label21}
		Dim ft() As TextBox = {txtPRGFile, txtParaFile, txtSTDFile, txtRPTFile}
		Dim fb() As Button = {btnPRGFile, btnParaFile, btnSTDFile, btnRPTFile}
		Dim flNames() As String = {"Label20", "Label18", "Label19", "Label21"}
		Dim fKeys() As String = {"PRG", "Para", "STD", "RPT"}
		Dim fCap() As String = {"Program", "Parameters", "Limits", "Report"}
		For i = 0 To 3
			put(fl(i), grpFileSet, flNames(i), fCap(i), 8, 21 + i * 28, 72, 16)
			put(ft(i), grpFileSet, "txt" & fKeys(i) & "File", "", 82, 18 + i * 28, 240, 20)
			put(fb(i), grpFileSet, "btn" & fKeys(i) & "File", "...", 326, 17 + i * 28, 34, 22)
		Next
		Me.GroupBox2 = New GroupBox : put(GroupBox2, _Tab_Environment, "GroupBox2", "Communication", 6, 6, 367, 88)
		Me.Label17 = New Label : put(Label17, GroupBox2, "Label17", "COM port", 10, 25, 85, 16)
		Me.cmbComPort = New ComboBox : put(cmbComPort, GroupBox2, "cmbComPort", "", 100, 21, 100, 20)
		Me.Label12 = New Label : put(Label12, GroupBox2, "Label12", "Network baud", 10, 55, 85, 16)
		Me.cmbBaudRate = New ComboBox : put(cmbBaudRate, GroupBox2, "cmbBaudRate", "", 100, 51, 100, 20)
		Me.btnDataSave = New Button : put(btnDataSave, GroupBox2, "btnDataSave", "Save", 250, 20, 100, 28)
		Me.GroupBox4 = New GroupBox : put(GroupBox4, _Tab_Environment, "GroupBox4", "PC link", 6, 100, 367, 50)
		Me.Label49 = New Label : put(Label49, GroupBox4, "Label49", "Baud rate", 10, 23, 85, 16)
		Me.cmbApBaudRate = New ComboBox : put(cmbApBaudRate, GroupBox4, "cmbApBaudRate", "", 100, 19, 100, 20)
		Dim netBauds() As String = {"50K", "100K", "125K", "250K", "500K", "1M"}
		Me.Combo6.Items.AddRange(netBauds)
		Me.cmbBaudRate.Items.AddRange(netBauds)
		Me.cmbApBaudRate.Items.AddRange(New Object() {"1200", "2400", "4800", "9600", "19200"})
		For Each cb As ComboBox In New ComboBox() {Combo3, Combo4, Combo6, cmbComPort, cmbBaudRate, cmbApBaudRate}
			cb.DropDownStyle = ComboBoxStyle.DropDownList
		Next
		Me.GroupBox5 = New GroupBox : put(GroupBox5, _Tab_Environment, "GroupBox5", "Settings", 6, 156, 367, 82)
		Me.chkLangShow = New CheckBox : put(chkLangShow, GroupBox5, "chkLangShow", "Ask language at start", 10, 20, 210, 24)
		Me.chkInitSet = New CheckBox : put(chkInitSet, GroupBox5, "chkInitSet", "Reset to defaults", 10, 48, 210, 24)
		Me.btnBackup = New Button : put(btnBackup, GroupBox5, "btnBackup", "Backup", 240, 18, 110, 26)
		Me.btnRestore = New Button : put(btnRestore, GroupBox5, "btnRestore", "Restore", 240, 48, 110, 26)
		Me.grpSplSet = New GroupBox : put(grpSplSet, _Tab_Environment, "grpSplSet", "Writable parameters", 380, 6, 596, 396)
		Me.DataPropertyGrid = New PropertyGrid : put(DataPropertyGrid, grpSplSet, "DataPropertyGrid", "", 8, 18, 580, 370)

		'Alarm page
		Me.GroupBox1 = New GroupBox : put(GroupBox1, _Tab_Alarm, "GroupBox1", "Alarm history", 6, 6, 600, 390)
		Me.LstAlarm = New ListView : put(LstAlarm, GroupBox1, "LstAlarm", "", 10, 20, 580, 320)
		Me.LstAlarm.FullRowSelect = True
		Me.btnUpdate = New Button : put(btnUpdate, GroupBox1, "btnUpdate", "Update", 10, 350, 100, 28)

		'Help page
		Me.GroupBox3 = New GroupBox : put(GroupBox3, _Tab_Help, "GroupBox3", "Help", 6, 6, 400, 100)
		Me.Label47 = New Label : put(Label47, GroupBox3, "Label47", "Open the user manual (Manual.pdf).", 10, 26, 380, 16)
		Me.Button1 = New Button : put(Button1, GroupBox3, "Button1", "Manual", 10, 54, 100, 28)

		'Parameter batch page
		Me.pnlSelect = New Panel : put(pnlSelect, _Tab_ParameterBatch, "pnlSelect", "", 6, 6, 970, 38)
		Me.btnImport = New Button : put(btnImport, pnlSelect, "btnImport", "Read drive", 4, 5, 110, 28)
		Me.btnExport = New Button : put(btnExport, pnlSelect, "btnExport", "Write drive", 120, 5, 110, 28)
		Me.btnExclRead = New Button : put(btnExclRead, pnlSelect, "btnExclRead", "Open file...", 250, 5, 110, 28)
		Me.btnExclWrite = New Button : put(btnExclWrite, pnlSelect, "btnExclWrite", "Save file...", 366, 5, 110, 28)
		Me.btnbatch = New CheckBox : put(btnbatch, pnlSelect, "btnbatch", "Hex", 500, 5, 80, 28)
		Me.btnbatch.Appearance = Appearance.Button
		Me.btnbatch.TextAlign = ContentAlignment.MiddleCenter
		Me.btnExport.Enabled = False
		Me.btnExclWrite.Enabled = False
		Me.ParaDataGrid = New DataGridView : put(ParaDataGrid, _Tab_ParameterBatch, "ParaDataGrid", "", 6, 48, 970, 352)
		Me.DataID = New DataGridViewTextBoxColumn With {.Name = "DataID", .HeaderText = "ID", .Width = 60, .ReadOnly = True}
		Me.ParameterName = New DataGridViewTextBoxColumn With {.Name = "ParameterName", .HeaderText = "Parameter", .Width = 260, .ReadOnly = True}
		Me.DATAVALUE = New DataGridViewTextBoxColumn With {.Name = "DATAVALUE", .HeaderText = "Value", .Width = 150}
		Me.DATATYPE = New DataGridViewButtonColumn With {.Name = "DATATYPE", .HeaderText = "Type", .Width = 80, .UseColumnTextForButtonValue = False}
		Me.ParaDataGrid.Columns.AddRange(New DataGridViewColumn() {DataID, ParameterName, DATAVALUE, DATATYPE})
		Me.ParaDataGrid.AllowUserToAddRows = False
		Me.ParaDataGrid.AllowUserToDeleteRows = False

		Me.ClientSize = New Size(1000, 720)
		Me.Name = "frmMain"
		Me.Text = "frmMain"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
