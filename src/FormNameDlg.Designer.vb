<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormNameDlg
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form 設計工具機需要使用。
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具機所需的程序
    '可以使用 Windows Form 設計工具機進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormNameDlg))
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.cmbDriveNType = New System.Windows.Forms.ComboBox
        Me.cmbMotorName = New System.Windows.Forms.ComboBox
        Me.cmbMotorNType = New System.Windows.Forms.ComboBox
        Me.cmbDriveEType = New System.Windows.Forms.ComboBox
        Me.cmbMotorEType = New System.Windows.Forms.ComboBox
        Me.cmbDriveName = New System.Windows.Forms.ComboBox
        Me.SuspendLayout()
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'cmbDriveNType
        '
        Me.cmbDriveNType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDriveNType.FormattingEnabled = True
        resources.ApplyResources(Me.cmbDriveNType, "cmbDriveNType")
        Me.cmbDriveNType.Name = "cmbDriveNType"
        Me.cmbDriveNType.Sorted = True
        Me.cmbDriveNType.Tag = ""
        '
        'cmbMotorName
        '
        Me.cmbMotorName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotorName.FormattingEnabled = True
        resources.ApplyResources(Me.cmbMotorName, "cmbMotorName")
        Me.cmbMotorName.Name = "cmbMotorName"
        Me.cmbMotorName.Sorted = True
        '
        'cmbMotorNType
        '
        Me.cmbMotorNType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotorNType.FormattingEnabled = True
        resources.ApplyResources(Me.cmbMotorNType, "cmbMotorNType")
        Me.cmbMotorNType.Name = "cmbMotorNType"
        Me.cmbMotorNType.Sorted = True
        '
        'cmbDriveEType
        '
        Me.cmbDriveEType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDriveEType.FormattingEnabled = True
        resources.ApplyResources(Me.cmbDriveEType, "cmbDriveEType")
        Me.cmbDriveEType.Name = "cmbDriveEType"
        Me.cmbDriveEType.Sorted = True
        '
        'cmbMotorEType
        '
        Me.cmbMotorEType.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmbMotorEType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMotorEType.FormattingEnabled = True
        resources.ApplyResources(Me.cmbMotorEType, "cmbMotorEType")
        Me.cmbMotorEType.Name = "cmbMotorEType"
        Me.cmbMotorEType.Sorted = True
        '
        'cmbDriveName
        '
        Me.cmbDriveName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDriveName.FormattingEnabled = True
        resources.ApplyResources(Me.cmbDriveName, "cmbDriveName")
        Me.cmbDriveName.Name = "cmbDriveName"
        Me.cmbDriveName.Sorted = True
        '
        'FormNameDlg
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.ControlBox = False
        Me.Controls.Add(Me.cmbDriveName)
        Me.Controls.Add(Me.cmbMotorEType)
        Me.Controls.Add(Me.cmbDriveEType)
        Me.Controls.Add(Me.cmbMotorNType)
        Me.Controls.Add(Me.cmbMotorName)
        Me.Controls.Add(Me.cmbDriveNType)
        Me.Controls.Add(Me.Cancel_Button)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormNameDlg"
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents cmbDriveNType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMotorName As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMotorNType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDriveEType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMotorEType As System.Windows.Forms.ComboBox
    Friend WithEvents cmbDriveName As System.Windows.Forms.ComboBox

End Class
