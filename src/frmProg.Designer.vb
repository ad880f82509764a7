<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProg
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._Option1_0 = New System.Windows.Forms.RadioButton
        Me._Option1_1 = New System.Windows.Forms.RadioButton
        Me._Option1_2 = New System.Windows.Forms.RadioButton
        Me._Option1_3 = New System.Windows.Forms.RadioButton
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me._Option2_0 = New System.Windows.Forms.RadioButton
        Me._Option2_1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me._Text1_0 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me._Text1_1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me._Text1_2 = New System.Windows.Forms.TextBox
        Me.Frame4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me._Text2_0 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me._Text2_1 = New System.Windows.Forms.TextBox
        Me.Frame5 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Text3 = New System.Windows.Forms.TextBox
        Me.Check2 = New System.Windows.Forms.CheckBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Option1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Option2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.Text1 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.Text2 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.Frame3.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.SuspendLayout()
        '
        '_Option1_0
        '
        Me._Option1_0.Location = New System.Drawing.Point(10, 10)
        Me._Option1_0.Name = "_Option1_0"
        Me._Option1_0.Size = New System.Drawing.Size(78, 24)
        Me._Option1_0.Text = "None"
        '
        '_Option1_1
        '
        Me._Option1_1.Location = New System.Drawing.Point(90, 10)
        Me._Option1_1.Name = "_Option1_1"
        Me._Option1_1.Size = New System.Drawing.Size(78, 24)
        Me._Option1_1.Text = "Move"
        '
        '_Option1_2
        '
        Me._Option1_2.Location = New System.Drawing.Point(170, 10)
        Me._Option1_2.Name = "_Option1_2"
        Me._Option1_2.Size = New System.Drawing.Size(78, 24)
        Me._Option1_2.Text = "Repeat"
        '
        '_Option1_3
        '
        Me._Option1_3.Location = New System.Drawing.Point(250, 10)
        Me._Option1_3.Name = "_Option1_3"
        Me._Option1_3.Size = New System.Drawing.Size(78, 24)
        Me._Option1_3.Text = "END"
        '
        'Frame3
        '
        Me.Frame3.Location = New System.Drawing.Point(10, 40)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Size = New System.Drawing.Size(340, 140)
        Me.Frame3.Text = "Move"
        '
        '_Option2_0
        '
        Me._Option2_0.Location = New System.Drawing.Point(10, 20)
        Me._Option2_0.Name = "_Option2_0"
        Me._Option2_0.Size = New System.Drawing.Size(55, 24)
        Me._Option2_0.Text = "+"
        '
        '_Option2_1
        '
        Me._Option2_1.Location = New System.Drawing.Point(70, 20)
        Me._Option2_1.Name = "_Option2_1"
        Me._Option2_1.Size = New System.Drawing.Size(55, 24)
        Me._Option2_1.Text = "-"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "Distance"
        '
        '_Text1_0
        '
        Me._Text1_0.Location = New System.Drawing.Point(130, 50)
        Me._Text1_0.Name = "_Text1_0"
        Me._Text1_0.Size = New System.Drawing.Size(100, 20)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "Velocity"
        '
        '_Text1_1
        '
        Me._Text1_1.Location = New System.Drawing.Point(130, 80)
        Me._Text1_1.Name = "_Text1_1"
        Me._Text1_1.Size = New System.Drawing.Size(100, 20)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 113)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.Text = "Accel"
        '
        '_Text1_2
        '
        Me._Text1_2.Location = New System.Drawing.Point(130, 110)
        Me._Text1_2.Name = "_Text1_2"
        Me._Text1_2.Size = New System.Drawing.Size(100, 20)
        '
        'Frame4
        '
        Me.Frame4.Location = New System.Drawing.Point(10, 185)
        Me.Frame4.Name = "Frame4"
        Me.Frame4.Size = New System.Drawing.Size(340, 80)
        Me.Frame4.Text = "Repeat"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(10, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 20)
        Me.Label4.Text = "Return step"
        '
        '_Text2_0
        '
        Me._Text2_0.Location = New System.Drawing.Point(130, 20)
        Me._Text2_0.Name = "_Text2_0"
        Me._Text2_0.Size = New System.Drawing.Size(100, 20)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 20)
        Me.Label5.Text = "Repeat count"
        '
        '_Text2_1
        '
        Me._Text2_1.Location = New System.Drawing.Point(130, 50)
        Me._Text2_1.Name = "_Text2_1"
        Me._Text2_1.Size = New System.Drawing.Size(100, 20)
        '
        'Frame5
        '
        Me.Frame5.Location = New System.Drawing.Point(10, 270)
        Me.Frame5.Name = "Frame5"
        Me.Frame5.Size = New System.Drawing.Size(340, 80)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 20)
        Me.Label6.Text = "Stop time (ms)"
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(130, 20)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(100, 20)
        '
        'Check2
        '
        Me.Check2.Location = New System.Drawing.Point(10, 50)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(200, 24)
        Me.Check2.Text = "Reverse direction"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(175, 360)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 25)
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(265, 360)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 25)
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Option1
        '
        Me.Option1.SetIndex(Me._Option1_0, CType(0, Short))
        Me.Option1.SetIndex(Me._Option1_1, CType(1, Short))
        Me.Option1.SetIndex(Me._Option1_2, CType(2, Short))
        Me.Option1.SetIndex(Me._Option1_3, CType(3, Short))
        '
        'Option2
        '
        Me.Option2.SetIndex(Me._Option2_0, CType(0, Short))
        Me.Option2.SetIndex(Me._Option2_1, CType(1, Short))
        '
        'Text1
        '
        Me.Text1.SetIndex(Me._Text1_0, CType(0, Short))
        Me.Text1.SetIndex(Me._Text1_1, CType(1, Short))
        Me.Text1.SetIndex(Me._Text1_2, CType(2, Short))
        '
        'Text2
        '
        Me.Text2.SetIndex(Me._Text2_0, CType(0, Short))
        Me.Text2.SetIndex(Me._Text2_1, CType(1, Short))
        Me.Frame3.Controls.Add(Me._Option2_0)
        Me.Frame3.Controls.Add(Me._Option2_1)
        Me.Frame3.Controls.Add(Me.Label1)
        Me.Frame3.Controls.Add(Me._Text1_0)
        Me.Frame3.Controls.Add(Me.Label2)
        Me.Frame3.Controls.Add(Me._Text1_1)
        Me.Frame3.Controls.Add(Me.Label3)
        Me.Frame3.Controls.Add(Me._Text1_2)
        Me.Frame4.Controls.Add(Me.Label4)
        Me.Frame4.Controls.Add(Me._Text2_0)
        Me.Frame4.Controls.Add(Me.Label5)
        Me.Frame4.Controls.Add(Me._Text2_1)
        Me.Frame5.Controls.Add(Me.Label6)
        Me.Frame5.Controls.Add(Me.Text3)
        Me.Frame5.Controls.Add(Me.Check2)
        '
        'frmProg
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(360, 395)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Frame5)
        Me.Controls.Add(Me.Frame4)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me._Option1_3)
        Me.Controls.Add(Me._Option1_2)
        Me.Controls.Add(Me._Option1_1)
        Me.Controls.Add(Me._Option1_0)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Frame3.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents _Option1_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_1 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_2 As System.Windows.Forms.RadioButton
    Public WithEvents _Option1_3 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _Option2_0 As System.Windows.Forms.RadioButton
    Public WithEvents _Option2_1 As System.Windows.Forms.RadioButton
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _Text1_0 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Text1_1 As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _Text1_2 As System.Windows.Forms.TextBox
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _Text2_0 As System.Windows.Forms.TextBox
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _Text2_1 As System.Windows.Forms.TextBox
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Text3 As System.Windows.Forms.TextBox
    Public WithEvents Check2 As System.Windows.Forms.CheckBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    Public WithEvents Option1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Option2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents Text1 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents Text2 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
End Class
