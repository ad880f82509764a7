''' <summary>
''' Asks whether to run as administrator or user and stores the choice in gblnUsrMode; closing the
''' dialog any way other than OK leaves that value unchanged.
''' </summary>
Public Class frmUserSelect

    Private Sub frmUserSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = My.Resources.FRM_USERSELECT_01
        rdoAdmin.Text = My.Resources.FRM_MAIN_ADMIN
        rdoUser.Text = My.Resources.FRM_MAIN_USER
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' With neither button chosen, the dialog stays open after the warning.
        If Not rdoAdmin.Checked And Not rdoUser.Checked Then
            MsgBox(My.Resources.FRM_USRSEL_ERR01, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' True = administrator, False = user.
        gblnUsrMode = rdoAdmin.Checked
        Me.Close()
    End Sub
End Class
