' Toggles serial communication with a connected device from one button, whose caption decides
' whether to start or stop. Starting picks a target device number from MacIdList when the current
' MacId is unset or no longer marked. It then opens the MSComm1 port and initializes the device.
' Stopping closes the port and resets the shared ComState, RxState and TxFlag to their idle
' values. ComState guards both paths, so the port is opened or closed only when the state really
' changes.
Option Strict Off
Option Explicit On

Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' These are declared WithEvents so that event handlers can bind to the controls through
    ''' Handles clauses.
    ''' </summary>
    Public WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Public WithEvents btnGain As System.Windows.Forms.Button
    Public WithEvents btnGainSet_6 As System.Windows.Forms.Button
    Public WithEvents Label50 As System.Windows.Forms.Label
    Public WithEvents Label51 As System.Windows.Forms.Label
    Public WithEvents Label52 As System.Windows.Forms.Label
    Public WithEvents _Text6_3 As System.Windows.Forms.TextBox
    Public WithEvents btnGainSet_1 As System.Windows.Forms.Button
    Public WithEvents btnGainSet_5 As System.Windows.Forms.Button
    Public WithEvents btnGainSet_0 As System.Windows.Forms.Button
    Public WithEvents _Text6_2 As System.Windows.Forms.TextBox
    Public WithEvents Label53 As System.Windows.Forms.Label
    Public WithEvents _Text6_4 As System.Windows.Forms.TextBox
    Public WithEvents Label54 As System.Windows.Forms.Label
    Public WithEvents btnGainSet_4 As System.Windows.Forms.Button
    Public WithEvents btnGainSet_2 As System.Windows.Forms.Button
    Public WithEvents _Text6_1 As System.Windows.Forms.TextBox
    Public WithEvents _Text6_6 As System.Windows.Forms.TextBox
    Public WithEvents Label55 As System.Windows.Forms.Label
    Public WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents _Text6_5 As System.Windows.Forms.TextBox
    Public WithEvents _Text6_0 As System.Windows.Forms.TextBox
    Public WithEvents btnGainSet_3 As System.Windows.Forms.Button
    Public WithEvents btnMessage As System.Windows.Forms.Button
    Public WithEvents Label57 As System.Windows.Forms.Label
    Public WithEvents _Text7_2 As System.Windows.Forms.TextBox
    Public WithEvents _Text7_1 As System.Windows.Forms.TextBox
    Public WithEvents Label58 As System.Windows.Forms.Label
    Public WithEvents Label59 As System.Windows.Forms.Label
    Public WithEvents _Text7_0 As System.Windows.Forms.TextBox
    '--------------------------------------
    '***2007.5.16ADD
    '***
    '--------------------------------------
#End Region

    Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click

        Dim i As Byte

        If Command1.Text = My.Resources.FRM_MAIN_START Then

            '接続中MACが未発見の場合 1MAC目を対象にする(2007.06.19)
            If MacId = 0 Or MacIdList(MacId) = 0 Then
                MacId = 0
                ' Scans slots 1 to 63 and keeps the lowest slot marked 1, because MacId stops
                ' being 0 after the first hit; with slots 5 and 9 marked, MacId becomes 5.
                For i = 1 To 63
                    If MacIdList(i) = 1 And MacId = 0 Then
                        MacId = i
                    End If
                Next i
            End If


            ' A MacId still at 0 means no slot was marked, so the display is disabled and nothing
            ' is opened.
            If MacId = 0 Then
                MsgBox(My.Resources.FRM_MAIN_ERR01, MsgBoxStyle.Exclamation) '"機器が接続されていません"
                subInitDisplayDisable(False)
                Exit Sub
            End If

            ' Opening only from ComState 0 keeps a second start click from reopening the port;
            ' ComState is still set to 1 below either way.
            If ComState = 0 Then '通信有りから通信開始時

                '非同期通信 ポートをオープンする
                MSComm1.PortOpen = True

                Command1.Text = My.Resources.FRM_MAIN_STOP      '通信停止
                RxState = 1
                '--------------------------------------------------
                '機器初期化（通信開始時）
                subInitMacIdCont()
                '--------------------------------------------------
            End If
            ComState = 1
        Else '通信停止

            If ComState <> 0 Then
                '非同期通信 ポートをクローズする
                MSComm1.PortOpen = False

                ComState = 0     '切断
                RxState = 0
                'まだデータのやり取りをしていない状態に戻す
                TxFlag = 0

                Command1.Text = My.Resources.FRM_MAIN_START     '通信開始
                Command1.BackColor = Def_Color
            End If
            ' This runs even when the port was already closed, so the display ends disabled after
            ' any stop click.
            subInitDisplayDisable(False)
        End If
    End Sub

End Class
