<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmoscillo
    Inherits System.Windows.Forms.Form

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txt0 = New System.Windows.Forms.TextBox
        Me.txt1 = New System.Windows.Forms.TextBox
        Me.txt2 = New System.Windows.Forms.TextBox
        Me.btnStart = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnEnd = New System.Windows.Forms.Button
        Me.picoscillo = New System.Windows.Forms.PictureBox
        Me.pnlscillo = New System.Windows.Forms.Panel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.cmbVel = New System.Windows.Forms.ComboBox
        Me.cmbPos = New System.Windows.Forms.ComboBox
        Me.cmbTlq = New System.Windows.Forms.ComboBox
        Me.cmbTime = New System.Windows.Forms.ComboBox
        Me.btnCopy = New System.Windows.Forms.Button
        Me.splcnt = New System.Windows.Forms.SplitContainer
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.btnRead = New System.Windows.Forms.Button
        Me.btnWrite = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkTlq = New System.Windows.Forms.CheckBox
        Me.chkVel = New System.Windows.Forms.CheckBox
        Me.chkPos = New System.Windows.Forms.CheckBox
        Me.CSVOpenDlg = New System.Windows.Forms.OpenFileDialog
        Me.CSVSaveDlg = New System.Windows.Forms.SaveFileDialog
        CType(Me.picoscillo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlscillo.SuspendLayout()
        Me.splcnt.Panel1.SuspendLayout()
        Me.splcnt.Panel2.SuspendLayout()
        Me.splcnt.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt0
        '
        Me.txt0.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt0.Location = New System.Drawing.Point(67, 108)
        Me.txt0.Name = "txt0"
        Me.txt0.Size = New System.Drawing.Size(199, 29)
        Me.txt0.TabIndex = 0
        Me.txt0.Visible = False
        '
        'txt1
        '
        Me.txt1.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt1.Location = New System.Drawing.Point(67, 143)
        Me.txt1.Name = "txt1"
        Me.txt1.Size = New System.Drawing.Size(199, 29)
        Me.txt1.TabIndex = 1
        Me.txt1.Visible = False
        '
        'txt2
        '
        Me.txt2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt2.Location = New System.Drawing.Point(67, 178)
        Me.txt2.Name = "txt2"
        Me.txt2.Size = New System.Drawing.Size(199, 29)
        Me.txt2.TabIndex = 2
        Me.txt2.Visible = False
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(15, 15)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(80, 23)
        Me.btnStart.TabIndex = 3
        Me.btnStart.Text = "START"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(103, 14)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(80, 23)
        Me.btnStop.TabIndex = 4
        Me.btnStop.Text = "STOP"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnEnd
        '
        Me.btnEnd.Location = New System.Drawing.Point(481, 14)
        Me.btnEnd.Name = "btnEnd"
        Me.btnEnd.Size = New System.Drawing.Size(80, 23)
        Me.btnEnd.TabIndex = 5
        Me.btnEnd.Text = "END"
        Me.btnEnd.UseVisualStyleBackColor = True
        '
        'picoscillo
        '
        Me.picoscillo.BackColor = System.Drawing.Color.Black
        Me.picoscillo.Location = New System.Drawing.Point(0, 0)
        Me.picoscillo.Name = "picoscillo"
        Me.picoscillo.Size = New System.Drawing.Size(10000, 364)
        Me.picoscillo.TabIndex = 6
        Me.picoscillo.TabStop = False
        '
        'pnlscillo
        '
        Me.pnlscillo.AutoScroll = True
        Me.pnlscillo.Controls.Add(Me.picoscillo)
        Me.pnlscillo.Location = New System.Drawing.Point(84, 1)
        Me.pnlscillo.Name = "pnlscillo"
        Me.pnlscillo.Size = New System.Drawing.Size(840, 381)
        Me.pnlscillo.TabIndex = 7
        '
        'Timer1
        '
        Me.Timer1.Interval = 20
        '
        'cmbVel
        '
        Me.cmbVel.BackColor = System.Drawing.Color.Yellow
        Me.cmbVel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVel.FormattingEnabled = True
        Me.cmbVel.Items.AddRange(New Object() {"10", "50", "100", "250", "500", "1000", "2500", "5000"})
        Me.cmbVel.Location = New System.Drawing.Point(302, 18)
        Me.cmbVel.Name = "cmbVel"
        Me.cmbVel.Size = New System.Drawing.Size(102, 20)
        Me.cmbVel.TabIndex = 8
        '
        'cmbPos
        '
        Me.cmbPos.BackColor = System.Drawing.Color.Cyan
        Me.cmbPos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPos.FormattingEnabled = True
        Me.cmbPos.Items.AddRange(New Object() {"2048", "10240", "20480", "102400", "204800", "1024000", "2048000"})
        Me.cmbPos.Location = New System.Drawing.Point(100, 18)
        Me.cmbPos.Name = "cmbPos"
        Me.cmbPos.Size = New System.Drawing.Size(102, 20)
        Me.cmbPos.TabIndex = 9
        '
        'cmbTlq
        '
        Me.cmbTlq.BackColor = System.Drawing.Color.MediumSpringGreen
        Me.cmbTlq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTlq.FormattingEnabled = True
        Me.cmbTlq.Items.AddRange(New Object() {"0.1", "0.5", "1.0", "2.5", "5.0", "10.0", "25.0"})
        Me.cmbTlq.Location = New System.Drawing.Point(497, 18)
        Me.cmbTlq.Name = "cmbTlq"
        Me.cmbTlq.Size = New System.Drawing.Size(102, 20)
        Me.cmbTlq.TabIndex = 10
        '
        'cmbTime
        '
        Me.cmbTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTime.FormattingEnabled = True
        Me.cmbTime.Items.AddRange(New Object() {"20", "50", "100", "200", "400"})
        Me.cmbTime.Location = New System.Drawing.Point(687, 18)
        Me.cmbTime.Name = "cmbTime"
        Me.cmbTime.Size = New System.Drawing.Size(102, 20)
        Me.cmbTime.TabIndex = 11
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(191, 13)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(80, 23)
        Me.btnCopy.TabIndex = 12
        Me.btnCopy.Text = "COPY"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'splcnt
        '
        Me.splcnt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splcnt.Location = New System.Drawing.Point(0, 0)
        Me.splcnt.Name = "splcnt"
        Me.splcnt.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splcnt.Panel1
        '
        Me.splcnt.Panel1.Controls.Add(Me.GroupBox3)
        Me.splcnt.Panel1.Controls.Add(Me.GroupBox2)
        Me.splcnt.Panel1.Controls.Add(Me.GroupBox1)
        '
        'splcnt.Panel2
        '
        Me.splcnt.Panel2.Controls.Add(Me.pnlscillo)
        Me.splcnt.Size = New System.Drawing.Size(932, 545)
        Me.splcnt.SplitterDistance = 160
        Me.splcnt.SplitterWidth = 1
        Me.splcnt.TabIndex = 14
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnRead)
        Me.GroupBox3.Controls.Add(Me.btnWrite)
        Me.GroupBox3.Controls.Add(Me.btnStart)
        Me.GroupBox3.Controls.Add(Me.btnStop)
        Me.GroupBox3.Controls.Add(Me.btnEnd)
        Me.GroupBox3.Controls.Add(Me.btnCopy)
        Me.GroupBox3.Location = New System.Drawing.Point(353, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(567, 42)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Operation"
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(282, 13)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(80, 23)
        Me.btnRead.TabIndex = 14
        Me.btnRead.Text = "READ"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnWrite
        '
        Me.btnWrite.Location = New System.Drawing.Point(368, 13)
        Me.btnWrite.Name = "btnWrite"
        Me.btnWrite.Size = New System.Drawing.Size(80, 23)
        Me.btnWrite.TabIndex = 13
        Me.btnWrite.Text = "WRITE"
        Me.btnWrite.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.cmbPos)
        Me.GroupBox2.Controls.Add(Me.cmbTlq)
        Me.GroupBox2.Controls.Add(Me.cmbTime)
        Me.GroupBox2.Controls.Add(Me.cmbVel)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 60)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(908, 55)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Scale"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(653, 33)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(28, 12)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "(ms)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(470, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(21, 12)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "(A)"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(264, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 12)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "(rpm)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(53, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "(Pulse)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(619, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 12)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Time Scale"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(416, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Current Scale"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(218, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Velocity Scale"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 12)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Position Scale"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkTlq)
        Me.GroupBox1.Controls.Add(Me.chkVel)
        Me.GroupBox1.Controls.Add(Me.chkPos)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(335, 42)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SELECT Feedback"
        '
        'chkTlq
        '
        Me.chkTlq.AutoSize = True
        Me.chkTlq.Checked = True
        Me.chkTlq.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTlq.Location = New System.Drawing.Point(225, 18)
        Me.chkTlq.Name = "chkTlq"
        Me.chkTlq.Size = New System.Drawing.Size(101, 16)
        Me.chkTlq.TabIndex = 16
        Me.chkTlq.Text = "Actual Cuurent"
        Me.chkTlq.UseVisualStyleBackColor = True
        '
        'chkVel
        '
        Me.chkVel.AutoSize = True
        Me.chkVel.Checked = True
        Me.chkVel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVel.Location = New System.Drawing.Point(120, 18)
        Me.chkVel.Name = "chkVel"
        Me.chkVel.Size = New System.Drawing.Size(103, 16)
        Me.chkVel.TabIndex = 15
        Me.chkVel.Text = "Actual Velocity"
        Me.chkVel.UseVisualStyleBackColor = True
        '
        'chkPos
        '
        Me.chkPos.AutoSize = True
        Me.chkPos.Checked = True
        Me.chkPos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPos.Location = New System.Drawing.Point(12, 18)
        Me.chkPos.Name = "chkPos"
        Me.chkPos.Size = New System.Drawing.Size(102, 16)
        Me.chkPos.TabIndex = 14
        Me.chkPos.Text = "Actual Position"
        Me.chkPos.UseVisualStyleBackColor = True
        '
        'CSVOpenDlg
        '
        Me.CSVOpenDlg.FileName = "OpenFileDialog1"
        '
        'CSVSaveDlg
        '
        Me.CSVSaveDlg.Filter = "CSVファイル(*.csv)|*.csv"
        '
        'frmoscillo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(932, 545)
        Me.Controls.Add(Me.splcnt)
        Me.Controls.Add(Me.txt2)
        Me.Controls.Add(Me.txt1)
        Me.Controls.Add(Me.txt0)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmoscillo"
        Me.Text = "test"
        CType(Me.picoscillo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlscillo.ResumeLayout(False)
        Me.splcnt.Panel1.ResumeLayout(False)
        Me.splcnt.Panel2.ResumeLayout(False)
        Me.splcnt.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt0 As System.Windows.Forms.TextBox
    Friend WithEvents txt1 As System.Windows.Forms.TextBox
    Friend WithEvents txt2 As System.Windows.Forms.TextBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents btnEnd As System.Windows.Forms.Button
    Friend WithEvents picoscillo As System.Windows.Forms.PictureBox
    Friend WithEvents pnlscillo As System.Windows.Forms.Panel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmbVel As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPos As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTlq As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTime As System.Windows.Forms.ComboBox
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents splcnt As System.Windows.Forms.SplitContainer
    Friend WithEvents chkPos As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTlq As System.Windows.Forms.CheckBox
    Friend WithEvents chkVel As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnWrite As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents CSVOpenDlg As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CSVSaveDlg As System.Windows.Forms.SaveFileDialog
End Class
