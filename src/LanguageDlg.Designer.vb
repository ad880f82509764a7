<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LanguageDlg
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
        Me.rdoJapanese = New System.Windows.Forms.RadioButton
        Me.rdoEnglish = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'rdoJapanese
        '
        Me.rdoJapanese.Checked = True
        Me.rdoJapanese.Location = New System.Drawing.Point(20, 15)
        Me.rdoJapanese.Name = "rdoJapanese"
        Me.rdoJapanese.Size = New System.Drawing.Size(150, 24)
        Me.rdoJapanese.Text = "日本語"
        '
        'rdoEnglish
        '
        Me.rdoEnglish.Location = New System.Drawing.Point(20, 45)
        Me.rdoEnglish.Name = "rdoEnglish"
        Me.rdoEnglish.Size = New System.Drawing.Size(150, 24)
        Me.rdoEnglish.Text = "English"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(60, 80)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 25)
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'LanguageDlg
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(200, 120)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rdoEnglish)
        Me.Controls.Add(Me.rdoJapanese)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LanguageDlg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Language"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents rdoJapanese As System.Windows.Forms.RadioButton
    Friend WithEvents rdoEnglish As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
