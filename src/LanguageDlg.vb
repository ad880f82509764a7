''' <summary>
''' Stores the chosen language, Japanese or otherwise English, in both My.Settings and Settings_Us,
''' then closes; neither settings object is saved here.
''' </summary>
Public Class LanguageDlg

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If rdoJapanese.Checked Then
            My.Settings.LANGUAGE = My.MyApplication.CU_JP
        Else
            My.Settings.LANGUAGE = My.MyApplication.CU_EN
        End If
        Settings_Us.Default.LANGUAGE = My.Settings.LANGUAGE
        Me.Close()
    End Sub
End Class
