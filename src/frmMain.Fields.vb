' Holds the designer-facing half of the main form: a constructor that builds the controls, a
' Dispose override that releases them, the control fields, and private state for the form's
' handlers. InitializeComponent creates the controls, so any field below that points at a control
' is Nothing until the constructor has called it. Arrays are declared with Visual Basic upper
' bounds, so an array declared with 8 holds nine slots, indices 0 to 8.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' The field initializers below run between the base constructor call and InitializeComponent,
	''' so mMyPath and oscillofm already exist when the controls are built.
	''' </summary>
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		' Calling the base Form constructor first gives the window handle machinery a ready Form
		' before any child control is added.
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナーで必要です。
		InitializeComponent()
	End Sub
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Disposing is True only on an explicit Dispose call; from a finalizer it is False, and
		' the managed components must then be left alone.
		If Disposing Then
			' The components container stays Nothing when the designer added no non-visual
			' components, so it is checked before use.
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' The base class is always called, whatever Disposing is, so the form's own resources are
		' released in both paths.
		MyBase.Dispose(Disposing)
	End Sub

	''' <summary>
	''' WithEvents lets handlers that use a Handles clause attach to these controls, and assigning a
	''' new control to a field moves those handlers to it.
	''' </summary>
	Public WithEvents _Label2_0 As System.Windows.Forms.Label
	Public WithEvents _Label2_1 As System.Windows.Forms.Label
	Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Command3_6 As System.Windows.Forms.Button
    Public WithEvents _Command3_5 As System.Windows.Forms.Button
    Public WithEvents _Command3_4 As System.Windows.Forms.Button
    Public WithEvents _Command3_3 As System.Windows.Forms.Button
    Public WithEvents _Command3_2 As System.Windows.Forms.Button
    Public WithEvents _Command3_1 As System.Windows.Forms.Button
    Public WithEvents Command13 As System.Windows.Forms.Button
	Public WithEvents _Command3_0 As System.Windows.Forms.Button
	Public WithEvents _Text3_6 As System.Windows.Forms.TextBox
	Public WithEvents _Text3_5 As System.Windows.Forms.TextBox
	Public WithEvents _Text3_4 As System.Windows.Forms.TextBox
	Public WithEvents _Text3_3 As System.Windows.Forms.TextBox
	Public WithEvents _Text3_2 As System.Windows.Forms.TextBox
	Public WithEvents _Text3_1 As System.Windows.Forms.TextBox
	Public WithEvents _Text3_0 As System.Windows.Forms.TextBox
	Public WithEvents _Label10_6 As System.Windows.Forms.Label
	Public WithEvents _Label10_5 As System.Windows.Forms.Label
	Public WithEvents _Label10_4 As System.Windows.Forms.Label
	Public WithEvents _Label10_3 As System.Windows.Forms.Label
	Public WithEvents _Label10_2 As System.Windows.Forms.Label
	Public WithEvents _Label10_1 As System.Windows.Forms.Label
	Public WithEvents _Label10_0 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents _Text1_0 As System.Windows.Forms.TextBox
    Public WithEvents _Command16_0 As System.Windows.Forms.Button
    Public WithEvents Command17 As System.Windows.Forms.Button
    Public WithEvents _Command16_1 As System.Windows.Forms.Button
    Public WithEvents _Command16_2 As System.Windows.Forms.Button
	Public WithEvents _Text1_1 As System.Windows.Forms.TextBox
	Public WithEvents _Text1_2 As System.Windows.Forms.TextBox
	Public WithEvents _Text5_2 As System.Windows.Forms.TextBox
	Public WithEvents _Text5_1 As System.Windows.Forms.TextBox
	Public WithEvents _Text5_0 As System.Windows.Forms.TextBox
	Public WithEvents _Label9_2 As System.Windows.Forms.Label
	Public WithEvents _Label9_1 As System.Windows.Forms.Label
	Public WithEvents _Label9_0 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents _Tab_Basic As System.Windows.Forms.TabPage
    Public WithEvents Command11 As System.Windows.Forms.Button
    Public WithEvents Command6 As System.Windows.Forms.Button
    Public WithEvents Command5 As System.Windows.Forms.Button
    Public WithEvents Command4 As System.Windows.Forms.Button
	''' <summary>
	''' Each index from 20 down to 5 has one _Prog_ label and one _Label3_ label declared next to
	''' each other.
	''' </summary>
	Public WithEvents _Prog_20 As System.Windows.Forms.Label
	Public WithEvents _Label3_20 As System.Windows.Forms.Label
	Public WithEvents _Prog_19 As System.Windows.Forms.Label
	Public WithEvents _Label3_19 As System.Windows.Forms.Label
	Public WithEvents _Prog_18 As System.Windows.Forms.Label
	Public WithEvents _Label3_18 As System.Windows.Forms.Label
	Public WithEvents _Prog_17 As System.Windows.Forms.Label
	Public WithEvents _Label3_17 As System.Windows.Forms.Label
	Public WithEvents _Prog_16 As System.Windows.Forms.Label
	Public WithEvents _Label3_16 As System.Windows.Forms.Label
	Public WithEvents _Prog_15 As System.Windows.Forms.Label
	Public WithEvents _Label3_15 As System.Windows.Forms.Label
	Public WithEvents _Prog_14 As System.Windows.Forms.Label
	Public WithEvents _Label3_14 As System.Windows.Forms.Label
	Public WithEvents _Prog_13 As System.Windows.Forms.Label
	Public WithEvents _Label3_13 As System.Windows.Forms.Label
	Public WithEvents _Prog_12 As System.Windows.Forms.Label
	Public WithEvents _Label3_12 As System.Windows.Forms.Label
	Public WithEvents _Prog_11 As System.Windows.Forms.Label
	Public WithEvents _Label3_11 As System.Windows.Forms.Label
	Public WithEvents _Prog_10 As System.Windows.Forms.Label
	Public WithEvents _Label3_10 As System.Windows.Forms.Label
	Public WithEvents _Prog_9 As System.Windows.Forms.Label
	Public WithEvents _Label3_9 As System.Windows.Forms.Label
	Public WithEvents _Prog_8 As System.Windows.Forms.Label
	Public WithEvents _Label3_8 As System.Windows.Forms.Label
	Public WithEvents _Prog_7 As System.Windows.Forms.Label
	Public WithEvents _Label3_7 As System.Windows.Forms.Label
	Public WithEvents _Prog_6 As System.Windows.Forms.Label
	Public WithEvents _Label3_6 As System.Windows.Forms.Label
	Public WithEvents _Prog_5 As System.Windows.Forms.Label

    '変数
    Private mblnSelectAll As Boolean = False                       'SelectAll押しボタン判定用

	'20130705：Bit表示CHK部は押しボタン化
    Private chkBoxArry(8) As CheckBox
	'MAC-ID計上
    Private mlblMacIdArry(63) As Label
	
	'*** auto PLC START ****************************************
	Private marryMacIdDisp(63) As Byte
    ''' <summary>
    ''' These nine fixed values sit at indices 0 to 8 and are set when the form is constructed.
    ''' </summary>
    Private mArryFeedBackData() As Integer = New Integer() {23, 24, 25, 26, 40, 41, 42, 160, 161}
    ''' <summary>
    ''' Declared with upper bound 9, so it has ten slots, indices 0 to 9.
    ''' </summary>
    Private mtglbtnArry(9) As CheckBox

    ''' <summary>
    ''' Ten flags, indices 0 to 9, all False until set.
    ''' </summary>
    Private marryShowDec(9) As Boolean
	
	'Menu2>Manual 下限リミット値
    Private mGainCommand(6) As TextBox
    ''' <summary>
    ''' Seven slots, indices 0 to 6, the same count as the seven _Command3_ buttons declared above.
    ''' </summary>
    Private mGainSet(6) As Button
	
	'Menu1 Basic テキストボックス
    Private mServoCommand(2) As TextBox
    ''' <summary>
    ''' Read once when the form is constructed, so it is the startup folder of the running
    ''' executable.
    ''' </summary>
    Private mMyPath As String = System.Windows.Forms.Application.StartupPath
	
	''' <summary>
	''' Zero-based position into the grid, starting at the first row.
	''' </summary>
	Private miCellindex As Integer = 0    'ExcelデータGrid Index
	''' <summary>
	''' Starts at zero and counts up from there.
	''' </summary>
	Private miParaCnt As Integer = 0      'ExcelデータGrid Count max 256

    ''' <summary>
    ''' All three flags start False when the form is created.
    ''' </summary>
    Private mbMacID As Boolean = False              'macIDパラ一括受信判定
    Private mbPosSend As Boolean = False            'ポジション操作用フラグ
	Private mbParaInit As Boolean = False
    ''' <summary>
    ''' 256 flags, indices 0 to 255, all False at start.
    ''' </summary>
    Private ParaDataInit(255) As Boolean
    ''' <summary>
    ''' Dim at class level makes this field Private, and a new instance is created each time frmMain
    ''' is constructed.
    ''' </summary>
    Dim oscillofm As frmoscillo = New frmoscillo()
End Class
