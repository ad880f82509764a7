' Declares the controls, dialogs, timers and state fields of a Windows Forms main window, among
' them an ActiveX serial-communications control (MSComm1), COM-port and baud-rate selectors, tab
' pages, a parameter grid, a property grid and an alarm list. The WithEvents fields let handlers
' be bound with Handles clauses. The VB6 compatibility arrays let a group of like controls share
' one handler, which tells its members apart by index. Below the controls sit two constants and a
' set of private fields that hold form-wide state for every method of the class. Option Strict Off
' is what lets the two Object-typed fields be used through late binding.
Option Strict Off
Option Explicit On

Imports System.Text
Imports System.Globalization

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Private container of type IContainer; a container disposes each component added to it when
	''' it is itself disposed.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	''' <summary>
	''' Declared Public and without WithEvents, so this and the four dialogs below can be reached by
	''' any code holding the form, and their events can be handled only through AddHandler, never
	''' through a Handles clause.
	''' </summary>
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public CD2Open As System.Windows.Forms.OpenFileDialog
    Public CD2Save As System.Windows.Forms.SaveFileDialog
    Public CD3Save As System.Windows.Forms.SaveFileDialog
    Public CD1Open As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Friend makes the field visible throughout the assembly; with WithEvents, assigning a new
    ''' control to the field detaches the Handles-bound handlers from the old control and attaches
    ''' them to the new one.
    ''' </summary>
    Friend WithEvents _Label6_13 As System.Windows.Forms.Label
    Friend WithEvents _Label9_9 As System.Windows.Forms.Label
    Friend WithEvents _Label6_15 As System.Windows.Forms.Label
    Friend WithEvents _Label6_12 As System.Windows.Forms.Label
    Friend WithEvents _Label6_11 As System.Windows.Forms.Label
    Friend WithEvents _Label8_15 As System.Windows.Forms.Label
    Friend WithEvents _Label8_12 As System.Windows.Forms.Label
    Friend WithEvents _Label8_6 As System.Windows.Forms.Label
    Friend WithEvents _Label8_3 As System.Windows.Forms.Label
    Friend WithEvents _Label8_4 As System.Windows.Forms.Label
    Friend WithEvents _Label8_5 As System.Windows.Forms.Label
    Friend WithEvents _Label8_0 As System.Windows.Forms.Label
    Friend WithEvents _Label6_6 As System.Windows.Forms.Label
    Friend WithEvents _Label6_3 As System.Windows.Forms.Label
    Friend WithEvents _Label6_4 As System.Windows.Forms.Label
    Friend WithEvents _Label6_5 As System.Windows.Forms.Label
    Friend WithEvents _Label8_1 As System.Windows.Forms.Label
    Friend WithEvents _Label8_2 As System.Windows.Forms.Label
    Friend WithEvents _Label6_1 As System.Windows.Forms.Label
    Friend WithEvents _Label6_2 As System.Windows.Forms.Label
    Friend WithEvents _Label8_7 As System.Windows.Forms.Label
    Friend WithEvents _Label6_7 As System.Windows.Forms.Label
    Friend WithEvents _Label8_8 As System.Windows.Forms.Label
    Friend WithEvents _Label6_8 As System.Windows.Forms.Label
    Friend WithEvents _Label8_11 As System.Windows.Forms.Label
    Friend WithEvents Frame6 As System.Windows.Forms.GroupBox
    Friend WithEvents Command7 As System.Windows.Forms.Button
    Friend WithEvents Command2 As System.Windows.Forms.Button
    Friend WithEvents _Command12_0 As System.Windows.Forms.Button
    Friend WithEvents _Check1_11 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_0 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_10 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_9 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_8 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_7 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_6 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_5 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_4 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_3 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_2 As System.Windows.Forms.CheckBox
    Friend WithEvents _Check1_1 As System.Windows.Forms.CheckBox
    Friend WithEvents Command1 As System.Windows.Forms.Button
    Friend WithEvents _LblNetData_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents _Label1_0 As System.Windows.Forms.Label
    Friend WithEvents _LblNetData_0 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents _Label1_4 As System.Windows.Forms.Label
    Friend WithEvents _LblNetData_4 As System.Windows.Forms.Label
    Friend WithEvents _LblNetData_3 As System.Windows.Forms.Label
    Friend WithEvents _LblNetData_1 As System.Windows.Forms.Label
    Friend WithEvents _Label1_3 As System.Windows.Forms.Label
    Friend WithEvents _Label1_1 As System.Windows.Forms.Label
    Friend WithEvents Frame1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread through the message loop, so its handler
    ''' may touch controls directly, but ticks are delayed while that thread is busy and never
    ''' overlap one another.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' Windows Forms host for the MSComm ActiveX serial-communications control; like any ActiveX
    ''' control it needs the form to be created on a single-threaded-apartment thread.
    ''' </summary>
    Friend WithEvents MSComm1 As AxMSCommLib.AxMSComm
    ''' <summary>
    ''' VB6-style control array from Microsoft.VisualBasic.Compatibility: one event handler serves
    ''' all of its member controls, and GetIndex on the sender recovers the index that shows which
    ''' member fired.
    ''' </summary>
    Friend WithEvents Check1 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Friend WithEvents Check3 As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Friend WithEvents Command12 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents Command15 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents Command9 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Friend WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label10 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label13 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label4 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label6 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label7 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label8 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Label9 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents LblNetData As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Prog As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Friend WithEvents Text5 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Friend WithEvents _Label7_0 As System.Windows.Forms.Label
    Friend WithEvents _Label7_2 As System.Windows.Forms.Label
    Friend WithEvents _Label7_1 As System.Windows.Forms.Label
    Friend WithEvents _Command9_4 As System.Windows.Forms.Button
    ''' <summary>
    ''' A second UI-thread timer, independent of Timer1: each timer has its own Interval and Enabled
    ''' state, and stopping one leaves the other running.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblConnectData As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String, so a numeric value shown here has to be formatted on the
    ''' way in and parsed on the way out.
    ''' </summary>
    Friend WithEvents txtPowerVol As System.Windows.Forms.TextBox
    Friend WithEvents txtDriveTemp As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents _Check3_8 As System.Windows.Forms.CheckBox
    Friend WithEvents _Label13_8 As System.Windows.Forms.Label
    Friend WithEvents _Tab_Environment As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    ''' <summary>
    ''' In its default DropDown style a ComboBox accepts typed text as well as list items, so
    ''' SelectedItem can be Nothing while Text still holds a value.
    ''' </summary>
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbComPort As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnDataSave As System.Windows.Forms.Button
    ''' <summary>
    ''' Unlike the Public CD dialogs, this dialog is WithEvents, so its FileOk event can be bound
    ''' with a Handles clause, and setting e.Cancel there keeps the dialog open.
    ''' </summary>
    Friend WithEvents OpenParaFileDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents grpFileSet As System.Windows.Forms.GroupBox
    Friend WithEvents btnPRGFile As System.Windows.Forms.Button
    Friend WithEvents btnSTDFile As System.Windows.Forms.Button
    Friend WithEvents btnParaFile As System.Windows.Forms.Button
    Friend WithEvents txtPRGFile As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtSTDFile As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtParaFile As System.Windows.Forms.TextBox
    Friend WithEvents btnRPTFile As System.Windows.Forms.Button
    Friend WithEvents txtRPTFile As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Frame7 As System.Windows.Forms.GroupBox
    Friend WithEvents MacIDInfGrp As System.Windows.Forms.GroupBox
    Friend WithEvents _Label6_0 As System.Windows.Forms.Label
    Friend WithEvents lblINsts As System.Windows.Forms.Label
    Friend WithEvents lblOUTsts As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Progress bar hosted in a status strip; its Value must stay between Minimum and Maximum (0
    ''' and 100 by default), or setting it throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    ''' <summary>
    ''' A ContextMenuStrip appears only for controls whose ContextMenuStrip property points at it,
    ''' and its items show in the order of its Items collection, not in the order the CntSelect
    ''' fields are declared here.
    ''' </summary>
    Friend WithEvents CntMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CntSelect1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntSelect2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntSelect3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntSelect5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntSelect6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntSelect7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntSelect8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CntSelect4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' The ten CheckBoxes chkTglNum0 to chkTglNum9 are separate fields rather than a control array,
    ''' so code that treats them alike has to name each one or gather them into a collection itself.
    ''' </summary>
    Friend WithEvents chkTglNum1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum9 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum8 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum7 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTglNum2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents _LblNetData_5 As System.Windows.Forms.Label
    Friend WithEvents grpSplSet As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A PropertyGrid uses reflection to list the browsable public properties of whatever object is
    ''' assigned to its SelectedObject, and it writes each edit straight back to that object.
    ''' </summary>
    Friend WithEvents DataPropertyGrid As System.Windows.Forms.PropertyGrid
    Friend WithEvents lblInspFileName As System.Windows.Forms.Label
    Friend WithEvents _Tab_Alarm As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    ''' <summary>
    ''' In Details view, each ListViewItem's Text fills the first column and its SubItems fill the
    ''' following columns in order.
    ''' </summary>
    Friend WithEvents LstAlarm As System.Windows.Forms.ListView
    Friend WithEvents _Tab_Help As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbApBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents pnlSelect As System.Windows.Forms.Panel
    ''' <summary>
    ''' A CheckBox, so it keeps a Checked state and raises CheckedChanged as well as Click.
    ''' </summary>
    Friend WithEvents btnbatch As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A cell's Value is Nothing until something sets it. When AllowUserToAddRows is true, the grid
    ''' shows a blank new-row placeholder at the bottom, so a loop over Rows can meet one row that
    ''' holds no data.
    ''' </summary>
    Friend WithEvents ParaDataGrid As System.Windows.Forms.DataGridView
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.Button
    Friend WithEvents btnExclWrite As System.Windows.Forms.Button
    Friend WithEvents btnExclRead As System.Windows.Forms.Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms, and FileName is meaningful
    ''' only in that case; the same holds for ParaOpenDlg below.
    ''' </summary>
    Friend WithEvents ParaSaveDlg As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ParaOpenDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _Tab_ParameterBatch As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkLangShow As System.Windows.Forms.CheckBox
    Friend WithEvents btnRestore As System.Windows.Forms.Button
    Friend WithEvents btnBackup As System.Windows.Forms.Button
    Friend WithEvents chkInitSet As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SelectedIndex and SelectedTab of a TabControl always change together, and selecting a page
    ''' raises Selecting, then Selected, then SelectedIndexChanged.
    ''' </summary>
    Friend WithEvents cmdTab As System.Windows.Forms.TabControl
    Friend WithEvents controlTab As System.Windows.Forms.TabPage
    Friend WithEvents gainTab As System.Windows.Forms.TabPage
    Friend WithEvents messageTab As System.Windows.Forms.TabPage
    Friend WithEvents DataID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ParameterName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DATAVALUE As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A button column: clicking one of its cells raises CellContentClick instead of entering edit
    ''' mode. Unless UseColumnTextForButtonValue is set, the cell's Value is the text shown on its
    ''' button.
    ''' </summary>
    Friend WithEvents DATATYPE As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents btntest As System.Windows.Forms.Button

    ''' <summary>
    ''' A Double constant with a fractional value. With Option Strict Off it can be assigned to an
    ''' Integer without a cast, and there it rounds to 0 (CInt(0.05) = 0), so it keeps its value
    ''' only in Double or Single arithmetic.
    ''' </summary>
    Private Const mSERVERWAITTIME As Double = 0.05
    ''' <summary>
    ''' A bare file name with no folder, so opening it as given resolves against the process's
    ''' current directory rather than the program's own folder unless a path is put in front of it.
    ''' </summary>
    Private Const HELPDOCUMENT As String = "Manual.pdf"

    ''' <summary>
    ''' Dim at class level makes the field Private. Member calls on an Object compile only because
    ''' Option Strict is Off, so a misspelled member or a Nothing value surfaces only at run time,
    ''' as MissingMemberException or NullReferenceException.
    ''' </summary>
    Dim mobjWaitTimer As Object


    '----------------------------------------------------------------
    '            param for duplicate deadware
    '----------------------------------------------------------------
    ''' <summary>
    ''' Late bound like mobjWaitTimer, so calls on it are checked only at run time.
    ''' </summary>
    Private mobjLastUsed As Object
    ''' <summary>
    ''' The Integers below start at 0 and the String at Nothing until they are assigned, so a 0 here
    ''' cannot be told apart from a value that was never set.
    ''' </summary>
    Private mstrDispMacId As String
    Private mintControlMode As Integer
    Private mintMotorNo As Integer
    Private mintDriveNo As Integer

    '----------------------------------------------------------------
    '                      Decalration 
    '----------------------------------------------------------------
    ''' <summary>
    ''' The profile calls look in the Windows directory when the file name has no folder, so this
    ''' must hold a full path for a file beside the program to be read or written.
    ''' </summary>
    Dim mIniFileName As String
    Dim mblnblinkFlag As Boolean
    ''' <summary>
    ''' Like mMacID and mBackupValue below, this String starts as Nothing, so calling a member such
    ''' as Trim or Length on it before it is assigned throws NullReferenceException.
    ''' </summary>
    Dim mSN As String
    Dim mMacID As String
    Dim mBackupValue As String
    ''' <summary>
    ''' Boolean fields start False, so this one reports no communication error until some code sets
    ''' it, and it stays set until code clears it, because nothing resets it on its own.
    ''' </summary>
    Dim mbComError As Boolean
    ''' <summary>
    ''' Nothing until assigned. Passing Nothing as the IFormatProvider to ToString or Parse makes
    ''' those calls use the thread's current culture, so until this field is set, number text such
    ''' as "1,5" versus "1.5" follows that culture.
    ''' </summary>
    Dim mCurrentculture As CultureInfo
End Class
