''' <summary>
''' Edits one step of the motion program in the shared Prg_ arrays at index StepNumber. The option
''' buttons choose the command and enable the frames that apply to it. OK copies every control into
''' the arrays and sets AccessFlag, while Cancel closes and leaves both untouched.
''' </summary>
Public Class frmProg

    ' Same frame states as frmMain.Label3_Click sets before the dialog opens.
    Private Sub Option1_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _Option1_0.CheckedChanged, _Option1_1.CheckedChanged, _Option1_2.CheckedChanged, _Option1_3.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being set, so only
        ' the newly checked one updates the frames.
        If Not eventSender.Checked Then Exit Sub
        Select Case Option1.GetIndex(eventSender)
            Case 1
                Frame3.Enabled = True
                Frame4.Enabled = False
                Frame5.Enabled = True
            Case 2
                Frame3.Enabled = False
                Frame4.Enabled = True
                Frame5.Enabled = True
            Case 3, 0
                Frame3.Enabled = False
                Frame4.Enabled = False
                Frame5.Enabled = False
        End Select
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim i As Short
        For i = 0 To 3
            If Option1(i).Checked Then Prg_Cmd(StepNumber) = i
        Next i
        If Option2(1).Checked Then
            Prg_Direction(StepNumber) = 0
        Else
            Prg_Direction(StepNumber) = 1
        End If
        ' Val reads a leading number and gives 0 for text that does not start with one, e.g.
        ' "12mm" gives 12 and "abc" gives 0.
        Prg_Distance(StepNumber) = Val(Text1(0).Text)
        Prg_Velocity(StepNumber) = Val(Text1(1).Text)
        Prg_Accel(StepNumber) = Val(Text1(2).Text)
        Prg_Stop(StepNumber) = Val(Text3.Text)
        Prg_RefDir(StepNumber) = Check2.CheckState
        Prg_Return(StepNumber) = Val(Text2(0).Text)
        Prg_Repeat(StepNumber) = Val(Text2(1).Text)
        ' Timer1_Tick redraws the program list only when this is 1.
        AccessFlag = 1
        Me.Close()
    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
