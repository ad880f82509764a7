''' <summary>
''' Shows parameter-initialisation progress while other code advances the shared counter
''' gshtProgressCnt. A 100 ms timer polls that counter and moves the bar. Once the counter reaches
''' the bar's maximum, the dialog shows the finish message in red and enables OK. OK closes the
''' dialog and clears the global reference to it.
''' </summary>
Public Class DlgSetParaMsg
    '起動後の初期処理数
    Private Const bytParaInitProcCnt As Byte = 8
    '進行度の表示の際に再描画を行っているかのチェック
    Private intRefreshCheck As Integer

    Private Sub btnInitOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitOK.Click
        Me.Close()
        gobjDlgSetParaMsg = Nothing
    End Sub

    Private Sub DlgSetParaMsg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrBarMSG.Minimum = 0
        ' Index 2 through UBound gives UBound-1 IDs, plus eight startup steps; with
        ' UBound(gArryAttID) = 10, Maximum = 10 - 1 + 8 = 17.
        PrBarMSG.Maximum = UBound(gArryAttID) - 1 + bytParaInitProcCnt
        btnInitOK.Enabled = False
        gshtProgressCnt = 0
        intRefreshCheck = 0
        '最初の二つのデータは現在値や測定値のため飛ばす
        gshtArrIDCount = 2
        TimerProgBar.Interval = 100
        TimerProgBar.Enabled = True
        'レスポンス向上のためバッファを有効にする
        Me.DoubleBuffered = True
        Me.Text = My.Resources.FRM_SETLPARA_MSG01 & My.Application.Info.Title
        PrBarMSG.ForeColor = Color.Lime
        lblParaInitMsg.Text = My.Resources.FRM_SETLPARA_MSG02
        lblDriveType.Text = gstrDriverName
        lblMotorType.Text = gstrSelectMotorType
    End Sub
    Private Sub TimerProgBar_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerProgBar.Tick
        '進行度バーの更新
        If gshtProgressCnt < PrBarMSG.Maximum Then
            ' The bar is redrawn only when the counter has changed since the last tick.
            If intRefreshCheck <> gshtProgressCnt Then
                PrBarMSG.Refresh()
                PrBarMSG.Value = gshtProgressCnt
                intRefreshCheck = gshtProgressCnt

            End If
        Else
            lblParaInitMsg.Text = My.Resources.FRM_SETLPARA_MSG03
            lblParaInitMsg.ForeColor = Color.Red
            PrBarMSG.ForeColor = Color.Red
            ' The timer is stopped so the finish state is applied only once.
            TimerProgBar.Enabled = False
            btnInitOK.Enabled = True
        End If
    End Sub
End Class
