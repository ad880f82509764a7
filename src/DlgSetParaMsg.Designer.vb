<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgSetParaMsg
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgSetParaMsg))
        Me.PrBarMSG = New System.Windows.Forms.ProgressBar
        Me.lblParaInitMsg = New System.Windows.Forms.Label
        Me.btnInitOK = New System.Windows.Forms.Button
        Me.TimerProgBar = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDriveType = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblMotorType = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'PrBarMSG
        '
        Me.PrBarMSG.AccessibleDescription = Nothing
        Me.PrBarMSG.AccessibleName = Nothing
        resources.ApplyResources(Me.PrBarMSG, "PrBarMSG")
        Me.PrBarMSG.BackgroundImage = Nothing
        Me.PrBarMSG.Font = Nothing
        Me.PrBarMSG.Name = "PrBarMSG"
        '
        'lblParaInitMsg
        '
        Me.lblParaInitMsg.AccessibleDescription = Nothing
        Me.lblParaInitMsg.AccessibleName = Nothing
        resources.ApplyResources(Me.lblParaInitMsg, "lblParaInitMsg")
        Me.lblParaInitMsg.Name = "lblParaInitMsg"
        '
        'btnInitOK
        '
        Me.btnInitOK.AccessibleDescription = Nothing
        Me.btnInitOK.AccessibleName = Nothing
        resources.ApplyResources(Me.btnInitOK, "btnInitOK")
        Me.btnInitOK.BackgroundImage = Nothing
        Me.btnInitOK.Font = Nothing
        Me.btnInitOK.Name = "btnInitOK"
        Me.btnInitOK.UseVisualStyleBackColor = True
        '
        'TimerProgBar
        '
        Me.TimerProgBar.Interval = 500
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'lblDriveType
        '
        Me.lblDriveType.AccessibleDescription = Nothing
        Me.lblDriveType.AccessibleName = Nothing
        resources.ApplyResources(Me.lblDriveType, "lblDriveType")
        Me.lblDriveType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblDriveType.Name = "lblDriveType"
        '
        'Label4
        '
        Me.Label4.AccessibleDescription = Nothing
        Me.Label4.AccessibleName = Nothing
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Font = Nothing
        Me.Label4.Name = "Label4"
        '
        'lblMotorType
        '
        Me.lblMotorType.AccessibleDescription = Nothing
        Me.lblMotorType.AccessibleName = Nothing
        resources.ApplyResources(Me.lblMotorType, "lblMotorType")
        Me.lblMotorType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMotorType.Name = "lblMotorType"
        '
        'DlgSetParaMsg
        '
        Me.AcceptButton = Me.btnInitOK
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        resources.ApplyResources(Me, "$this")
        Me.BackgroundImage = Nothing
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMotorType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblDriveType)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnInitOK)
        Me.Controls.Add(Me.lblParaInitMsg)
        Me.Controls.Add(Me.PrBarMSG)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgSetParaMsg"
        Me.ShowInTaskbar = False
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PrBarMSG As System.Windows.Forms.ProgressBar
    Friend WithEvents lblParaInitMsg As System.Windows.Forms.Label
    Friend WithEvents btnInitOK As System.Windows.Forms.Button
    Friend WithEvents TimerProgBar As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblDriveType As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblMotorType As System.Windows.Forms.Label
End Class
