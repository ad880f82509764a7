Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProduct.Text = My.Resources.TITLEPRODUCT1 & vbCrLf & My.Resources.TITLEPRODUCT2
        lblVersion.Text = My.Resources.TITLEVERSION & " " & My.Resources.FRM_VERSION_X1 & vbCrLf & My.Resources.FRM_VERSION_X2
        lblCompany.Text = My.Resources.TITLECOMPANY & " " & My.Resources.FRM_COMPANY_X1 & vbCrLf & My.Resources.FRM_COMPANY_X2
        lblComment.Text = My.Resources.TITLECOMMENT & " " & My.Resources.FRM_COMMENT_X1 & vbCrLf & My.Resources.FRM_COMMENT_X2
    End Sub

    ' Called from frmMain_Load; on Windows the splash runs on a thread of its own.
    Friend Sub SetMessage(ByVal msg As String)
        If (Me.IsDisposed = True _
            OrElse Me.IsHandleCreated = False) Then
            Exit Sub
        End If

        If (Me.InvokeRequired = True) Then
            Me.Invoke(New EventHandler(AddressOf SetData), msg, Nothing)
        Else
            SetData(msg, Nothing)
        End If
    End Sub

    Private Sub SetData(ByVal sender As Object, ByVal e As System.EventArgs)
        lblMessage.Text = sender
        ' Under Mono the splash shares the busy main thread, so the label is repainted here.
        lblMessage.Refresh()
    End Sub
End Class
