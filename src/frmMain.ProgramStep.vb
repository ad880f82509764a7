' Fills the frmProg dialog with the stored settings of the program step whose label is clicked,
' then shows the dialog modally. StepNumber is set to the clicked label's index before any field
' is read, and stays set while the dialog is open. Each field is filled from the Prg_ arrays at
' that index.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System
Partial Friend Class frmMain
	Inherits System.Windows.Forms.Form
	
#Region "Windows Form Designer generated code "
	Public WithEvents Frame5 As System.Windows.Forms.GroupBox
	Public WithEvents Label3 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents Text1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents Text2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
	Public WithEvents Text3 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
#End Region
	
	Private Sub Label3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label3.Click
		Dim Index As Short = Label3.GetIndex(eventSender)
		StepNumber = Index
		
		frmProg.Option1(Prg_Cmd(StepNumber)).Checked = True
		frmProg.Text1(0).Text = Prg_Distance(StepNumber)
		' A direction of 0 selects Option2(1), and any other value selects Option2(0).
		If Prg_Direction(StepNumber) = 0 Then
			frmProg.Option2(1).Checked = True
		Else
			frmProg.Option2(0).Checked = True
		End If
		' A stored zero is shown as the current target value instead.
		If Prg_Velocity(StepNumber) = 0 Then
			frmProg.Text1(1).Text = TargetVelocity
		Else
			frmProg.Text1(1).Text = Prg_Velocity(StepNumber)
		End If
		If Prg_Accel(StepNumber) = 0 Then
			frmProg.Text1(2).Text = TargetAccel
		Else
			frmProg.Text1(2).Text = Prg_Accel(StepNumber)
		End If
		
		frmProg.Text3.Text = Prg_Stop(StepNumber)
		frmProg.Check2.CheckState = Prg_RefDir(StepNumber)
		' A return step of 0, or one after this step, is shown as the step itself. For example,
		' step 3 with return 5 shows 3.
		If (Prg_Return(StepNumber) > StepNumber) Or (Prg_Return(StepNumber) = 0) Then
			frmProg.Text2(0).Text = StepNumber
		Else
			frmProg.Text2(0).Text = Prg_Return(StepNumber)
		End If
		frmProg.Text2(1).Text = Prg_Repeat(StepNumber)
		
		frmProg.Text = My.Resources.FRM_MAIN_STEP & StepNumber
		' Places the dialog 1000 twips right of and below the main form's corner.
		frmProg.Top = VB6.TwipsToPixelsY(VB6.PixelsToTwipsY(Me.Top) + 1000)
		frmProg.Left = VB6.TwipsToPixelsX(VB6.PixelsToTwipsX(Me.Left) + 1000)
		
		' Command 1 enables Frame3 and Frame5, and command 2 enables Frame4 and Frame5. Commands 0
		' and 3 disable all three frames, and any other value leaves them unchanged.
		Select Case Prg_Cmd(StepNumber)
			Case 1
				frmProg.Frame3.Enabled = True
				frmProg.Frame4.Enabled = False
				frmProg.Frame5.Enabled = True
			Case 2
				frmProg.Frame3.Enabled = False
				frmProg.Frame4.Enabled = True
				frmProg.Frame5.Enabled = True
			Case 3
				frmProg.Frame3.Enabled = False
				frmProg.Frame4.Enabled = False
				frmProg.Frame5.Enabled = False
			Case 0
				frmProg.Frame3.Enabled = False
				frmProg.Frame4.Enabled = False
				frmProg.Frame5.Enabled = False
		End Select
		frmProg.ShowDialog()
	End Sub
	
	Private Sub Timer1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Disposed
		
	End Sub
End Class
