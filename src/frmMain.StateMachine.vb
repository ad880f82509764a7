' Runs a serial link to devices addressed by MacId from a single timer tick. Each tick sends at
' most one pending request frame, gathers incoming characters into frames, decodes replies into
' shared buffers and labels, and then advances a numbered state machine held in ComState. A state
' that needs the device fills TxMessageID1, TxMessageID2, TxData and TxDataLength and sets TxFlag
' to 1. A later tick transmits the frame and sets TxFlag to 2, and an accepted reply moves
' ComState on by one so the next state can use GetData or RxData. State 100 picks the next job
' from request flags, falls back to a polling loop at state 24 when none is set, and drives
' program runs, file transfers and an inspection sequence that ends in a written report.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.Threading
Imports System.Math
Imports System.Diagnostics

''' <summary>
''' フォームクラスのメインの部分集
''' </summary>
''' <remarks></remarks>
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

    '''<summary> 
    ''' タイマイベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        Static timer1_tickcnt As Short = 0              'displ_5用
        Static Io_Repeat As Short = 0                   'Io_Repeat表示用
        Static Set_LedCount As Short = 0                'Set_LedCount表示用
        ' Static, so the same Stopwatch lives across ticks. State 285 starts it when it builds its
        ' request, and state 286 reads the elapsed milliseconds and then resets it.
        Static starttime As New Stopwatch

        Dim strShowMsg As String
        Dim TxBuffer1 As Int16
        Dim TxBuffer2 As Int16
        Dim intTemp As Integer
        Dim objBits As Object
        Dim i As Byte
        Dim intBit As Integer
        Dim strFileName As String
        Dim intAttId As Integer
        Dim GoKensa As Boolean
        Dim blnParaCheck As Boolean
        Dim intDataId As Integer
        Dim objRet As Object

        ' The program list is redrawn only when AccessFlag is 1, which a program file load
        ' sets, and the flag is cleared right after. Example: command 1, direction 1, distance 1000
        ' with a dwell shows "Move +1000, S". Command 2 returning to 3 with repeat 5 shows
        ' "Repeat from3, 5".
        If AccessFlag = 1 Then
            ' Prog has twenty rows indexed 1 to 20, like the Prg_ arrays. A step whose command is
            ' not 0 to 3 matches no case and keeps whatever text it already had.
            For i = 1 To 20
                Select Case Prg_Cmd(i)
                    Case 0
                        Prog(i).Text = ""
                    Case 1
                        'set string
                        strShowMsg = "Move "
                        ' Any Prg_Direction other than 1 is shown with a minus sign.
                        If Prg_Direction(i) = 1 Then
                            strShowMsg = strShowMsg & "+" & Prg_Distance(i)
                        Else
                            strShowMsg = strShowMsg & "-" & Prg_Distance(i)
                        End If

                        ' S marks a nonzero dwell (Prg_Stop) and D a nonzero RefDir. State 44
                        ' waits Prg_Stop milliseconds after the step and then toggles
                        ' BaseDirection by RefDir.
                        If Prg_Stop(i) <> 0 Then
                            strShowMsg = strShowMsg & ", S"
                        End If
                        If Prg_RefDir(i) <> 0 Then
                            strShowMsg = strShowMsg & ", D"
                        End If
                        'display
                        Prog(i).Text = strShowMsg
                    Case 2
                        strShowMsg = "Repeat from" & Prg_Return(i) & ", " & Prg_Repeat(i)

                        If Prg_Stop(i) <> 0 Then
                            strShowMsg = strShowMsg & ", S"
                        End If
                        If Prg_RefDir(i) <> 0 Then
                            strShowMsg = strShowMsg & ", D"
                        End If

                        Prog(i).Text = strShowMsg
                    Case 3
                        Prog(i).Text = "END"
                End Select
            Next i
        End If
        ' Cleared on every tick, whether or not the list was redrawn, so each file load must set
        ' it again to force another redraw.
        AccessFlag = 0

        ' ComState 0 means no link is active. The Start button text and colour are reset on every
        ' tick, and none of the link, file or state handling below runs until ComState becomes
        ' nonzero.
        If ComState = 0 Then
            Command1.Text = My.Resources.FRM_MAIN_START
            Command1.BackColor = Def_Color
        Else
            ' TxFlag is the send handshake. A value of 1 means a request is built and waiting, 2
            ' means it was sent and a reply is awaited, and 0 lets the current state build a new
            ' one. The frame is rebuilt from TxMessageID1, TxMessageID2, MacId and TxData at each
            ' send, so a resend after a timeout repeats the same request byte for byte.
            If MSComm1.PortOpen AndAlso TxFlag = 1 Then 'Start send character
                'Set communication parameter
                mstrDispMacId = MacId

                ' Every header and data character stays below 16, so neither the 0x10 start marker
                ' nor the space terminator can appear inside a frame. The first character packs
                ' TxMessageID1 into bits 2-3 and the top two MacId bits into bits 0-1. This stays
                ' below 16 only while TxMessageID1 is at most 3 and MacId at most 63.
                TxBuffer1 = TxMessageID1 * &H4 + MacId \ &H10
                TxBuffer2 = MacId Mod &H10
                strShowMsg = Chr(TxBuffer1) & Chr(TxBuffer2)

                ' TxMessageID2 is shifted left one bit and followed by a zero character. The
                ' receiver undoes this below by halving the first character and dropping
                ' the second, so a TxMessageID2 above 7 would produce a character of 16 or
                ' more.
                TxBuffer1 = TxMessageID2 * &H2
                TxBuffer2 = 0
                strShowMsg = strShowMsg & Chr(TxBuffer1) & Chr(TxBuffer2)

                ' Each data byte goes out as two characters, high nibble first. Example: a TxData
                ' value of 200 is sent as characters 12 and 8. TxData entries must stay within 0
                ' to 255 to keep the below-16 rule, and the loop sends exactly TxDataLength bytes
                ' starting at TxData(1).
                For i = 1 To TxDataLength
                    TxBuffer1 = TxData(i) \ &H10
                    TxBuffer2 = TxData(i) Mod &H10
                    strShowMsg = strShowMsg & Chr(TxBuffer1) & Chr(TxBuffer2)
                Next i

                ' Frame layout is the 0x10 start marker, then the header and data characters,
                ' then a space as terminator. The receive loops below depend on both
                ' markers.
                MSComm1.Output = Chr(&H10) & strShowMsg & " "
                ' Microsoft.VisualBasic.Timer gives seconds since midnight with a fraction. The
                ' no-response check further down measures its 0.1 s limit from this stamp.
                TxSentTime = Microsoft.VisualBasic.Timer
                TxFlag = 2
            End If                                      'Send data end

            If MSComm1.PortOpen = True Then             'Data has come or not
                ' RxChars persists between ticks. A frame that arrives split across several ticks
                ' is therefore assembled piece by piece through the receive steps that follow.
                RxChars = RxChars & MSComm1.Input
            End If
            ' Receive step 1 throws away characters until a 0x10 marker, then switches RxState to
            ' 2 with an empty frame buffer. TxBuffer1 is borrowed here and in the next loop purely
            ' as a loop-exit flag.
            If RxState = 1 And Len(RxChars) > 0 Then
                TxBuffer1 = 0
                Do While TxBuffer1 = 0
                    If RxChars = "" Then
                        TxBuffer1 = 1
                    Else
                        strShowMsg = Microsoft.VisualBasic.Left(RxChars, 1)
                        RxChars = Microsoft.VisualBasic.Right(RxChars, Len(RxChars) - 1)
                        If Asc(strShowMsg) = &H10 Then           'Identifier Found
                            RxState = 2
                            RxFrameChars = ""
                            TxBuffer1 = 1
                        End If
                    End If
                Loop
            End If

            'Get 内部データへ保存
            If RxState = 2 Then
                ' Receive step 2 copies characters into RxFrameChars until a space. A second 0x10
                ' restarts the frame. When the input runs out, RxState stays 2, so the next tick
                ' continues the same frame with the characters that arrive then.
                TxBuffer1 = 0                           'get message ID
                Do While TxBuffer1 = 0
                    If RxChars = "" Then                     'ends up waiting
                        TxBuffer1 = 1
                    ElseIf Microsoft.VisualBasic.Left(RxChars, 1) = Chr(&H10) Then   ' if XON is returned
                        RxFrameChars = ""
                        RxChars = Microsoft.VisualBasic.Right(RxChars, Len(RxChars) - 1)
                    ElseIf Microsoft.VisualBasic.Left(RxChars, 1) <> " " Then
                        RxFrameChars = RxFrameChars & Microsoft.VisualBasic.Left(RxChars, 1)
                        RxChars = Microsoft.VisualBasic.Right(RxChars, Len(RxChars) - 1)
                    Else
                        RxChars = Microsoft.VisualBasic.Right(RxChars, Len(RxChars) - 1)

                        ' A space with nothing collected, such as a marker directly followed by a
                        ' space, does not end a frame; it is skipped and collection goes on.
                        If RxFrameChars <> "" Then
                            TxBuffer1 = 1
                            RxState = 3
                        End If
                    End If
                Loop
            End If

            'Store Data to buffer
            If RxState = 3 Then
                ' Decoding mirrors the send above. The first character holds RxMessageID1 and the
                ' upper two MacId bits, and the second holds the lower four. Example:
                ' characters 10 and 5 give RxMessageID1 2 and RtnMacId 37.
                TxBuffer1 = Asc(Microsoft.VisualBasic.Left(RxFrameChars, 1))  'get Rtned Mac ID
                RxFrameChars = Microsoft.VisualBasic.Right(RxFrameChars, Len(RxFrameChars) - 1)
                TxBuffer2 = Asc(Microsoft.VisualBasic.Left(RxFrameChars, 1))
                RxFrameChars = Microsoft.VisualBasic.Right(RxFrameChars, Len(RxFrameChars) - 1)
                RxMessageID1 = TxBuffer1 \ &H4
                RtnMacId = (TxBuffer1 Mod &H4) * &H10 + TxBuffer2

                ' The third character carries RxMessageID2 shifted left one bit, and the fourth is
                ' dropped unread, mirroring the zero character the send side appends. Example:
                ' character 8 gives RxMessageID2 4, the only reply ID2 the reply check accepts for
                ' a request sent with TxMessageID2 5.
                TxBuffer1 = Asc(Microsoft.VisualBasic.Left(RxFrameChars, 1))    'get Message ID 2 et bit 0
                RxFrameChars = Microsoft.VisualBasic.Right(RxFrameChars, Len(RxFrameChars) - 1)
                RxFrameChars = Microsoft.VisualBasic.Right(RxFrameChars, Len(RxFrameChars) - 1)
                RxMessageID2 = TxBuffer1 \ &H2
                RxDataLength = 0

                ' At most 8 data bytes are taken, and extra characters are dropped when
                ' RxFrameChars is cleared below. An odd trailing character becomes a byte with
                ' low nibble 0. Unused slots up to RxData(8) are zeroed so bytes from the
                ' previous frame do not linger.
                For i = 1 To 8
                    TxBuffer1 = 0
                    TxBuffer2 = 0
                    If RxFrameChars <> "" Then
                        TxBuffer1 = Asc(Microsoft.VisualBasic.Left(RxFrameChars, 1))
                        RxFrameChars = Microsoft.VisualBasic.Right(RxFrameChars, Len(RxFrameChars) - 1)
                        If RxFrameChars <> "" Then
                            TxBuffer2 = Asc(Microsoft.VisualBasic.Left(RxFrameChars, 1))
                            RxFrameChars = Microsoft.VisualBasic.Right(RxFrameChars, Len(RxFrameChars) - 1)
                        End If
                        ' Example: data characters 1, 14, 0, 5 give RxData(1) 30 and RxData(2) 5,
                        ' with RxDataLength 2.
                        RxDataLength = RxDataLength + 1
                        RxData(i) = TxBuffer1 * &H10 + TxBuffer2
                    Else
                        RxData(i) = 0
                    End If
                Next i

                ' RxFlag 1 marks RxData as fresh for the decode blocks and the reply check. It
                ' is cleared only by the reply check below, after a match.
                RxFlag = 1
                ' The receiver goes back to scanning for a marker. NoResponseRepeat is cleared by
                ' any decoded frame, whether or not the reply check below accepts it.
                RxState = 1
                RxFrameChars = ""
                NoResponseRepeat = 0
                debug2 = debug1 Mod 1000
            End If

            ' RtxRepeat counts replies that reach the reply check but fail its echo test, each of
            ' which queues a resend. An accepted reply zeros it, as do states 20, 21, 193, 194 and
            ' 196. More than five such rejections close the link exactly as a timeout run does.
            If RtxRepeat > 5 Then
                RxChars = ""
                RxFrameChars = ""
                ' Closing the port and setting ComState to 0 returns the form to its idle branch.
                ' The next tick shows the Start button again.
                MSComm1.PortOpen = False
                RtxRepeat = 0
                NoResponseRepeat = 0
                ComState = 0
                TxFlag = 0
                RxFlag = 0
                'INITIAL DISPLAY DISABLE
                subInitDisplayDisable(False)
                ' MsgBox is modal and keeps processing window messages, so Timer1 would otherwise
                ' fire this handler again while the box is open. The same Stop and Start pairing
                ' surrounds the other dialogs in this handler.
                Timer1.Stop()
                MsgBox(My.Resources.FRM_MAIN_ERR09, MsgBoxStyle.Exclamation)
                Timer1.Start()
            End If

            'Command No Response
            If NoResponseRepeat > 5 Then
                ' Six 0.1 s timeouts in a row (counted below) end the connection: the port is
                ' closed and every flag is reset, as for RtxRepeat above.
                RxChars = ""
                RxFrameChars = ""
                MSComm1.PortOpen = False
                RtxRepeat = 0
                NoResponseRepeat = 0
                ComState = 0
                TxFlag = 0
                RxFlag = 0
                ' A report left open by 205/206 is closed with what it holds.
                FileClose(1)

                'INITIAL DISPLAY DISABLE
                subInitDisplayDisable(False)
                Timer1.Stop()
                MsgBox(My.Resources.FRM_MAIN_ERR10, MsgBoxStyle.Exclamation)
                mbComError = True
                'パラメータ設定中に異常が発生した場合
                If Not IsNothing(gobjDlgSetParaMsg) Then
                    ' This block covers a drop during the parameter download of states 250 to 261.
                    ' The progress dialog is closed only when the entry being sent has attribute
                    ' 6, since 6 - 1 equals 5. In every case the form is enabled again, undoing
                    ' the Me.Enabled False of state 250.
                    If (gArryAttID(gshtArrIDCount, 1) - 1) = 5 Then
                        _Command9_4.BackColor = Def_Color
                        gobjDlgSetParaMsg.Close()
                        gobjDlgSetParaMsg = Nothing
                        MsgBox(My.Resources.FRM_MAIN_MSG05, MsgBoxStyle.Exclamation)
                    End If
                    Me.Enabled = True
                End If

                'パラメータ取得中に異常が発生した場合
                If Not IsNothing(gobjMsgbox) Then
                    ' gobjMsgbox is the progress box that StartMessageSet opens in states 270 and
                    ' 280. TxData(1) still holds the last service byte. Any value other than 1 is
                    ' treated as the interrupted grid write, so only the export button colour is
                    ' restored. A 1 means the grid read was interrupted, so the partial grid is
                    ' cleared and only the import and read buttons stay usable.
                    If TxData(1) <> 1 Then
                        ' mbMacID marks a write to attribute 5 from states 32 and 282. It is
                        ' cleared once its message is shown, so the MSG07 check further down does
                        ' not repeat it.
                        If mbMacID = True Then
                            MsgBox(My.Resources.FRM_MAIN_ERR06, MsgBoxStyle.Exclamation)
                            mbMacID = False
                        End If
                        btnExport.BackColor = Def_Color
                    Else
                        btnImport.BackColor = Def_Color
                        ParaDataGrid.Rows.Clear()
                        btnExclWrite.Enabled = False
                        btnExport.Enabled = False
                        btnImport.Enabled = True
                        btnExclRead.Enabled = True
                    End If
                    Me.Enabled = True
                    gobjMsgbox.Close()
                    gobjMsgbox = Nothing
                End If

                ' Reached with mbMacID still set when no progress box was open, for example after
                ' a single write to attribute 5 from state 32.
                If mbMacID = True Then
                    MsgBox(My.Resources.FRM_MAIN_MSG07, MsgBoxStyle.Exclamation)
                    mbMacID = False
                End If

                Timer1.Start()
            End If

            'System setup mode No Response
            If TxFlag > 1 And Microsoft.VisualBasic.Timer - TxSentTime > 0.1 Then  '0.1 sec no response
                ' Drops the buffered characters and any half-built frame and sends the receiver
                ' back to marker scanning. TxFlag 1 makes the next tick resend the request, and
                ' TxData is left as it was so the same bytes go out again.
                RxChars = ""
                RxFrameChars = ""
                TxFlag = 1
                NoResponseRepeat = NoResponseRepeat + 1
                RxState = 1
            End If

            'Decode data
            If RxFlag = 1 And RxMessageID2 = 4 And RxData(2) = 20 And RxDataLength = 4 Then  'Digital Input Display
                intTemp = RxData(4)
                ' Example: RxData(3) 0x09 and RxData(4) 0x00 set bits 0 and 3, so Label6(0) shows
                ' ON in green and Label6(3) shows the alarm. Bits 9, 10 and 14 match no branch,
                ' and their labels are never touched here.
                intTemp = intTemp * &H100 + RxData(3)

                For i = 0 To 15
                    If (intTemp And 1) <> 0 Then
                        If i < 3 Or i = 11 Then
                            Label6(i).Text = "ON"
                            Label6(i).BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(10))
                        ElseIf i = 3 Then
                            ' AlarmRequest is raised on every status reply with bit 3 set. State
                            ' 100 therefore keeps routing through the alarm code read of state 8
                            ' after each such poll until the bit clears.
                            AlarmRequest = 1
                            If AlarmCode <> 0 Then
                                Label6(3).Text = AlarmCode
                            Else
                                Label6(3).Text = "ON"
                            End If
                            Label6(3).BackColor = RedColor
                        ElseIf i < 9 Or i = 12 Or i = 13 Or i = 15 Then
                            Label6(i).Text = "ON"
                            Label6(i).BackColor = YellowColor
                        End If
                    Else
                        If i < 9 Or i = 11 Or i = 12 Or i = 13 Or i = 15 Then
                            Label6(i).Text = "OFF"
                            Label6(i).BackColor = NormalColor
                        End If
                    End If
                    intTemp = intTemp \ &H2
                Next i
            End If

            'Io_Repeat
            If RxFlag = 1 And RxMessageID2 = 4 And RxData(2) = 21 And RxDataLength = 4 Then
                ' Only the low six bits of RxData(3) and the low three of RxData(4) are shown, in
                ' hex. Example: RxData(3) 0x45 shows 0x5.
                lblINsts.Text = "0x" & Hex(RxData(3) And &H3F)
                lblINsts.BackColor = NormalColor
                lblOUTsts.Text = "0x" & Hex(RxData(4) And &H7)
                lblOUTsts.BackColor = NormalColor
            End If

            'oldall
            If RxFlag = 1 And RxMessageID2 = 2 Then  'Digital Input Display
                ' RxMessageID2 2 answers a request sent with ID2 3, which state 80 sends. The
                ' first reply byte is spread over Label6(0) to Label6(7). Unlike the status block
                ' above, bit 3 here shows the alarm colour without raising AlarmRequest.
                objBits = RxData(1)
                For i = 0 To 7
                    If objBits Mod &H2 <> 0 Then
                        If i < 3 Then
                            Label6(i).Text = "ON"
                            Label6(i).BackColor = System.Drawing.ColorTranslator.FromOle(QBColor(10))
                        ElseIf i = 3 Then
                            If AlarmCode <> 0 Then
                                Label6(3).Text = AlarmCode
                            Else
                                Label6(3).Text = "ON"
                            End If
                            Label6(3).BackColor = RedColor
                        Else
                            Label6(i).Text = "ON"
                            Label6(i).BackColor = YellowColor
                        End If
                    Else
                        Label6(i).Text = "OFF"
                        Label6(i).BackColor = NormalColor
                    End If
                    objBits = objBits \ &H2
                Next i
            End If

            If RxFlag = 1 And RxMessageID2 = 4 And RxData(1) = 1 And RxData(2) = 22 And RxDataLength = 3 Then  'Alarm Code
                ' AlarmCode is kept between replies, and the status blocks above show it on
                ' Label6(3) whenever their alarm bit is set.
                AlarmCode = RxData(3)
                If AlarmCode <> 0 Then
                    Label6(3).Text = AlarmCode
                    Label6(3).BackColor = RedColor
                Else
                    Label6(3).Text = "OFF"
                    Label6(3).BackColor = NormalColor
                End If
            End If

            'Decode net data
            If RxFlag = 1 And RxMessageID2 = 4 And RxData(1) = 1 And RxDataLength > 3 Then
                ' RxData(1) 1 is the echo of a read. Attributes 1 and 18 are shown in hex, 2 and 4
                ' in decimal, and 3 as whole and hundredths.
                If RxData(2) = 1 Then
                    LblNetData(1).Text = Hex(RxData(3) + RxData(4) * &H100)
                    LblNetData(1).BackColor = NormalColor
                ElseIf RxData(2) = 2 Then
                    ' RxData(4) is capped at 127 in place, so attribute 2 shows at most 32767.
                    ' Because RxData itself is changed before the reply check runs, GetData for
                    ' this same reply is built from the capped byte as well.
                    If RxData(4) > 127 Then
                        RxData(4) = 127
                    End If
                    LblNetData(2).Text = RxData(3) + RxData(4) * &H100
                    LblNetData(2).BackColor = NormalColor
                ElseIf RxData(2) = 4 Then
                    ' The same cap applies to the second of the four bytes. RxData(5) and
                    ' RxData(6) are added unchanged.
                    If RxData(4) > 127 Then
                        RxData(4) = 127
                    End If
                    LblNetData(3).Text = RxData(3) + RxData(4) * &H100 + RxData(5) * &H10000 + RxData(6) * &H1000000
                    LblNetData(3).BackColor = NormalColor
                    ' gshtSerialNo keeps the value only when it fits a Short, and otherwise holds
                    ' 0. State 258 writes it back as attribute 4 during a parameter download.
                    If Val(LblNetData(3).Text) <= &H7FFF Then
                        gshtSerialNo = CShort(LblNetData(3).Text)
                    Else
                        gshtSerialNo = 0
                    End If
                ElseIf RxData(2) = 3 Then
                    ' Shown as whole.hundredths, so 258 gives "2.58" and 105 "1.05". Str puts a
                    ' leading space before non-negative numbers, and Replace strips it.
                    TxBuffer1 = RxData(4) * &H100 + RxData(3)
                    LblNetData(4).Text = Replace(Str(TxBuffer1 \ 100) & "." & VB.Format(TxBuffer1 Mod 100, "00"), " ", "")
                    LblNetData(4).BackColor = NormalColor
                ElseIf RxData(2) = 18 Then
                    LblNetData(5).Text = Hex(RxData(3) + RxData(4) * &H100)
                    LblNetData(5).BackColor = NormalColor
                End If
                ' LblNetData(0) shows the MacId that the decoded frame came from.
                LblNetData(0).Text = RtnMacId
                LblNetData(0).BackColor = NormalColor
            End If

            '　矩形波の制御値を読み込む
            If ReadFileFlag = 2 Then
                ' ReadFileFlag 2 asks for a program file. The chosen name is copied to the save
                ' dialog so that a later save starts at the same name. File number 1 is also used
                ' by the expectation loader and by the report of states 203 to 207, so only one of
                ' these can hold it at a time.
                Timer1.Stop()
                CD2Open.Filter = My.Resources.FRM_MAIN_MSG08
                CD2Save.Filter = My.Resources.FRM_MAIN_MSG08
                CD2Open.Title = My.Resources.FRM_MAIN_MSG08
                CD2Open.InitialDirectory = txtPRGFile.Text

                If CD2Open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    CD2Save.FileName = CD2Open.FileName
                    ' An OK with an empty name leaves ReadFileFlag at 2, and the dialog opens
                    ' again on the next tick.
                    If CD2Save.FileName <> "" Then
                        FileOpen(1, CD2Open.FileName, OpenMode.Input)
                        Try
                            For i = 1 To 20
                                ' Nine fields per step for 20 steps, read in the same order
                                ' the WriteLine below writes them. Changing either order breaks files
                                ' written by the other.
                                Input(1, Prg_Cmd(i))
                                Input(1, Prg_Distance(i))
                                Input(1, Prg_Direction(i))
                                Input(1, Prg_Velocity(i))
                                Input(1, Prg_Accel(i))
                                Input(1, Prg_Stop(i))
                                Input(1, Prg_RefDir(i))
                                Input(1, Prg_Return(i))
                                Input(1, Prg_Repeat(i))
                            Next i
                        Catch
                            ' A short or unreadable file keeps the steps read before the failure.
                            MsgBox(My.Resources.FRM_MAIN_MSG38, MsgBoxStyle.Exclamation)
                        End Try
                        ' Set even after a failed read, so the next tick redraws the list from
                        ' whatever the Prg_ arrays now hold.
                        AccessFlag = 1

                        FileClose(1)
                        ReadFileFlag = 0
                    End If
                Else
                    ReadFileFlag = 0
                End If
                Timer1.Start()
            End If

            '　矩形波の制御値を保存する
            If SaveFileFlag = 2 Then
                ' Saving mirrors loading. An OK with an empty name leaves SaveFileFlag at 2, and
                ' the dialog reappears on the next tick.
                Timer1.Stop()
                CD2Open.Filter = My.Resources.FRM_MAIN_MSG08
                CD2Save.Filter = My.Resources.FRM_MAIN_MSG08
                CD2Save.Title = My.Resources.FRM_MAIN_MSG09
                CD2Save.InitialDirectory = txtPRGFile.Text

                If CD2Save.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    CD2Open.FileName = CD2Save.FileName
                    ' All 20 steps are written, including empty steps whose command is 0, so a
                    ' saved file always has the 20 lines the loader expects.
                    If CD2Open.FileName <> "" Then
                        ' WriteLine writes comma-separated fields, one step per line, which is
                        ' the format Input reads back above.
                        FileOpen(1, CD2Open.FileName, OpenMode.Output)
                        For i = 1 To 20
                            WriteLine(1, Prg_Cmd(i), Prg_Distance(i), Prg_Direction(i), Prg_Velocity(i), Prg_Accel(i), Prg_Stop(i), Prg_RefDir(i), Prg_Return(i), Prg_Repeat(i))
                        Next i

                        FileClose(1)
                        SaveFileFlag = 0
                    End If
                Else
                    SaveFileFlag = 0
                End If
                Timer1.Start()
            End If

            '測定対象の値を読み込む
            If ReadFileFlag = 1 Then
                ' ReadFileFlag 1 loads the inspection limits. The Timer is stopped around the
                ' dialog and any message for the reason given at the link-loss handler.
                Timer1.Stop()
                CD1Open.Filter = My.Resources.FRM_MAIN_MSG10
                CD1Open.Title = My.Resources.FRM_MAIN_MSG11
                CD1Open.InitialDirectory = txtSTDFile.Text

                If CD1Open.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    If CD1Open.FileName <> "" Then
                        ' An empty file is refused before it is opened. TestFileFlag becomes 1
                        ' only after every value has been read, and state 100 will not start a
                        ' test while it is 0.
                        If FileLen(CD1Open.FileName) > 0 Then
                            strFileName = CD1Open.FileName.Substring(CD1Open.FileName.LastIndexOf("\") + 1)
                            FileOpen(1, CD1Open.FileName, OpenMode.Input)

                            Try
                                'Vsense
                                For i = 0 To 1
                                    ' The file holds 31 triples of expected value, maximum and
                                    ' minimum in a fixed order. There are 2 rows for group 0, 7
                                    ' for group 1, 5 for group 2, 7 each for groups 3 and 4, 2 for
                                    ' group 5 and 1 for group 6. These are the group and row
                                    ' indices that the test states and the result labels use.
                                    Input(1, TestExpectVal(0, i))
                                    Input(1, TestExpectMax(0, i))
                                    Input(1, TestExpectMin(0, i))
                                Next

                                'CURRENT
                                For i = 0 To 6
                                    Input(1, TestExpectVal(1, i))
                                    Input(1, TestExpectMax(1, i))
                                    Input(1, TestExpectMin(1, i))
                                Next

                                'No Load Current Mean
                                For i = 0 To 4
                                    Input(1, TestExpectVal(2, i))
                                    Input(1, TestExpectMax(2, i))
                                    Input(1, TestExpectMin(2, i))
                                Next

                                'No load U+
                                For i = 0 To 6
                                    Input(1, TestExpectVal(3, i))
                                    Input(1, TestExpectMax(3, i))
                                    Input(1, TestExpectMin(3, i))
                                Next

                                'No load U-
                                For i = 0 To 6
                                    Input(1, TestExpectVal(4, i))
                                    Input(1, TestExpectMax(4, i))
                                    Input(1, TestExpectMin(4, i))
                                Next

                                'Speed No load
                                For i = 0 To 1
                                    Input(1, TestExpectVal(5, i))
                                    Input(1, TestExpectMax(5, i))
                                    Input(1, TestExpectMin(5, i))
                                Next

                                'Brake
                                Input(1, TestExpectVal(6, 0))
                                Input(1, TestExpectMax(6, 0))
                                Input(1, TestExpectMin(6, 0))
                                TestFileFlag = 1
                                FileClose(1)
                                ' StrConv with Wide converts the file name to full-width
                                ' characters before it is shown.
                                lblInspFileName.Text = My.Resources.FRM_MAIN_MSG12 & StrConv(strFileName, VbStrConv.Wide)
                                lblInspFileName.BackColor = NormalColor
                                lblInspFileName.ForeColor = System.Drawing.SystemColors.ControlText

                            Catch
                                MsgBox(My.Resources.FRM_MAIN_MSG38, MsgBoxStyle.Exclamation)
                                FileClose(1)
                            End Try
                        Else
                            MsgBox(My.Resources.FRM_MAIN_MSG37, MsgBoxStyle.Exclamation)
                            FileClose(1)
                        End If
                    End If
                End If
                ReadFileFlag = 0
                Timer1.Start()
            End If

            'CheckBox showing Test Result
            Label4(0).Text = "Expected:" & TestExpectVal(Combo3.SelectedIndex, Combo4.SelectedIndex)
            ' These labels show the stored result for the group picked in Combo3 and the row
            ' picked in Combo4, refreshed on every tick. The test states move both combos as each
            ' row finishes. Both combos need a selection, because their indices address the result
            ' arrays directly.
            Label4(1).Text = "Mean:  " & TestResultMean(Combo3.SelectedIndex, Combo4.SelectedIndex)
            Label4(2).Text = "Max:   " & TestResultMax(Combo3.SelectedIndex, Combo4.SelectedIndex)
            Label4(3).Text = "Min:   " & TestResultMin(Combo3.SelectedIndex, Combo4.SelectedIndex)
            ' A judgement of 1 shows OK in blue, and any other value shows NG in red.
            If TestResultJudg(Combo3.SelectedIndex, Combo4.SelectedIndex) = 1 Then
                Label4(4).Text = "Judge: OK  (n =" & TestResultSamp(Combo3.SelectedIndex, Combo4.SelectedIndex) & ")"
                Label4(4).BackColor = BlueColor
            Else
                Label4(4).Text = "Judge: NG  (n =" & TestResultSamp(Combo3.SelectedIndex, Combo4.SelectedIndex) & ")"
                Label4(4).BackColor = RedColor
            End If

            If ComState <> 0 Then

                '通信成功
                If TxFlag = 2 And RxFlag = 1 And TxMessageID2 = (RxMessageID2 + 1) And RtnMacId = MacId Then
                    'パラメータ設定中の場合
                    If TxMessageID2 = 5 And (TxData(1) And 7) = (RxData(1) And 7) And TxData(2) = RxData(2) Then
                        ' For a parameter request (ID2 5), the low three bits of the service
                        ' byte and the attribute ID must echo the request, so a late reply to
                        ' an older request is ignored. gshtProgressCnt counts confirmed replies
                        ' while the parameter download (250-261) runs.
                        If mbParaInit Then
                            gshtProgressCnt += 1
                        End If
                        ' Moving ComState on by one here is how every request-sending state
                        ' advances. Such a state sets TxFlag to 1 and stays put, and only a reply
                        ' from the addressed MacId with an ID2 one below the request's lifts it to
                        ' the next state. Because this runs before the Select below, the next
                        ' state executes on the same tick and sees the fresh GetData and RxData.
                        ComState = ComState + 1
                        ' GetData is the reply value built little-endian from RxData(3). Lengths 4
                        ' and 6 sign-extend their top byte, length 3 gives 0 to 255, and any other
                        ' length gives 0. Example: bytes 24 and 252 with length 4 give (252 - 256)
                        ' * 256 + 24 = -1000, the reverse of the split used by the write states.
                        If RxDataLength = 3 Then
                            GetData = RxData(3)
                        ElseIf RxDataLength = 4 Then
                            GetData = RxData(4)
                            If GetData >= &H80L Then GetData = GetData - &H100L
                            GetData = GetData * &H100L + RxData(3)
                        ElseIf RxDataLength = 6 Then
                            GetData = RxData(6)
                            If GetData >= &H80L Then GetData = GetData - &H100L
                            GetData = GetData * &H100L + RxData(5)
                            GetData = GetData * &H100L + RxData(4)
                            GetData = GetData * &H100L + RxData(3)
                        ElseIf RxDataLength = 8 Then
                            GetData = RxData(8)
                            GetData = GetData * &H100L + RxData(7)
                            GetData = GetData * &H100L + RxData(6)
                            GetData = GetData * &H100L + RxData(5)
                            GetData = GetData * &H100L + RxData(4)
                            GetData = GetData * &H100L + RxData(3)
                        Else
                            GetData = 0
                        End If
                        '目標速度か?
                        If RxData(2) = 33 Then
                            ' Accepted replies for attributes 33 and 34 also refresh
                            ' TargetVelocity and TargetAccel, which states 47 and 46 set when they
                            ' send them.
                            TargetVelocity = GetData
                            '目標加速度か?
                        ElseIf RxData(2) = 34 Then
                            TargetAccel = GetData
                        End If

                        '制御モード応答かどうか
                    ElseIf TxMessageID2 = 3 Then
                        ' An ID2 3 request, sent by state 80, is accepted without any echo test.
                        ' GetData is decoded as above except that a length of 8 gives 0.
                        ComState = ComState + 1
                        If RxDataLength = 3 Then
                            GetData = RxData(3)
                        ElseIf RxDataLength = 4 Then
                            GetData = RxData(4)
                            If GetData >= &H80L Then GetData = GetData - &H100L
                            GetData = GetData * &H100L + RxData(3)
                        ElseIf RxDataLength = 6 Then
                            GetData = RxData(6)
                            If GetData >= &H80L Then GetData = GetData - &H100L
                            GetData = GetData * &H100L + RxData(5)
                            GetData = GetData * &H100L + RxData(4)
                            GetData = GetData * &H100L + RxData(3)
                        Else
                            GetData = 0
                        End If
                    Else
                        ' Every other reply that reaches this point, such as a read whose echo
                        ' differs from the request or a reply to the ID2 7 search, queues a resend
                        ' and counts toward the RtxRepeat limit.
                        TxFlag = 1
                        RtxRepeat = RtxRepeat + 1
                    End If

                    ' These flags are cleared after every matching reply so the next state can
                    ' build its own request; a reply that echoes another request leaves the
                    ' resend and its count set above.
                    If TxFlag = 2 Then
                        TxFlag = 0
                        RtxRepeat = 0
                    End If
                    RxFlag = 0
                End If

                ' Each case below is one step. Request states build their frame only while TxFlag
                ' is 0 and then wait for the reply check to advance them, while bookkeeping states
                ' set ComState themselves. Most sequences end by returning to the dispatcher in
                ' state 100.
                Select Case ComState

                    ' State 1 is also entered from state 100 when NewMacId is set. It redraws the
                    ' display and shows tab group 2. Through FrontRequest2 it queues the read of
                    ' that group's values, which state 100 starts once the identity reads are
                    ' done.
                    Case 1                    'Intial
                        'INITIAL DISPLAY
                        InitDisplay()

                        FrontGroup = 2
                        TabChanged()

                        FrontRequest2 = 1
                        RW_Count = 1
                        ComState = ComState + 1

                    ' Reads attributes 1 to 4 in turn (RW_Count 1-4). The replies fill
                    ' LblNetData through the decode above.
                    Case 2                    'Servo ID Request
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = RW_Count
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    ' Returning to state 2 with TxFlag cleared makes it send the next attribute,
                    ' from 1 to 4.
                    Case 3
                        RW_Count = RW_Count + 1
                        If RW_Count > 4 Then
                            ComState = ComState + 1
                        Else
                            ComState = ComState - 1
                        End If

                    ' After attribute 18 is read, state 5 jumps straight into the polling loop at
                    ' 24. The replies to these identity reads fill LblNetData through the net data
                    ' block above.
                    Case 4                    'Driver power voltage request
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 18
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 5
                        ComState = 24

                    Case 6           'IO Write
                        If TxFlag = 0 Then
                            Command12(0).BackColor = YellowColor

                            TxMessageID1 = 2
                            TxMessageID2 = 5

                            ' Builds the output word from the check boxes, each weighted by its
                            ' CheckState value. Check1(0) to Check1(7) give bits 0 to 7 of
                            ' TxData(3), and Check1(8) to Check1(11) give bits 3, 5, 6 and 7 of
                            ' TxData(4). Example: Check1(0) and Check1(2) checked with the rest
                            ' clear give TxData(3) 5 and TxData(4) 0.
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = 0

                            intBit = 1
                            For i = 0 To 7
                                If Check1(i).CheckState = CheckState.Checked Then
                                    TxData(3) = TxData(3) + intBit
                                End If
                                intBit = intBit * 2
                            Next i

                            TxData(4) = Check1(8).CheckState * 8
                            TxData(4) = TxData(4) + Check1(9).CheckState * &H20
                            TxData(4) = TxData(4) + Check1(10).CheckState * &H40
                            TxData(4) = TxData(4) + Check1(11).CheckState * &H80

                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    ' Runs after the write is accepted. Check1(2), Check1(3), Check1(10) and
                    ' Check1(11) are cleared, so the next IO write sends them as off unless they
                    ' are checked again.
                    Case 7
                        Check1(2).CheckState = CheckState.Unchecked
                        Check1(3).CheckState = CheckState.Unchecked
                        Check1(10).CheckState = CheckState.Unchecked
                        Check1(11).CheckState = CheckState.Unchecked
                        Command12(0).BackColor = Def_Color
                        ComState = 100

                    ' State 8 reads attribute 22. The alarm code block above stores the reply in
                    ' AlarmCode before state 9 runs on the same tick.
                    Case 8                'Alarm Code
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 22
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 9
                        ' State 9 runs after the alarm block, so its colours win. A zero code ends
                        ' as OFF in yellow rather than NormalColor.
                        If AlarmCode <> 0 Then
                            Label6(3).Text = AlarmCode
                            Label6(3).BackColor = RedColor
                        Else
                            Label6(3).Text = "OFF"
                            Label6(3).BackColor = YellowColor
                        End If
                        ComState = 100

                    ' Tab groups 0 and 1 each read seven values. RW_Count is both the field index
                    ' 0 to 6 and the offset into FrontAttribute. Example: FrontGroup 1 and
                    ' RW_Count 3 request FrontAttribute(10).
                    Case 10
                        'SETUP Button を押した場合
                        If FrontGroup = 0 Then
                            Command13.BackColor = YellowColor
                        ElseIf FrontGroup = 1 Then
                            btnGain.BackColor = YellowColor
                        End If

                        RW_Count = 0
                        ComState = ComState + 1

                    Case 11
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = FrontAttribute(RW_Count + FrontGroup * 7)
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 12
                        ' The reply width in bytes is kept in FrontProperty so that state 13
                        ' writes back the same width. FrontProperty is indexed by field only, so
                        ' it describes whichever group was read last. A differing service echo or
                        ' a reply without a value blanks the field and sets width 0.
                        If RxData(1) = TxData(1) And RxDataLength > 2 Then
                            FrontProperty(RW_Count) = RxDataLength - 2

                            If FrontGroup = 0 Then
                                Text3(RW_Count).Text = GetData
                                Text3(RW_Count).BackColor = NormalColor
                            ElseIf FrontGroup = 1 Then
                                mGainCommand(RW_Count).Text = GetData
                                mGainCommand(RW_Count).BackColor = NormalColor
                            End If
                        Else
                            FrontProperty(RW_Count) = 0

                            If FrontGroup = 0 Then
                                Text3(RW_Count).Text = ""
                                Text3(RW_Count).BackColor = Def_Color
                            ElseIf FrontGroup = 1 Then
                                mGainCommand(RW_Count).Text = ""
                                mGainCommand(RW_Count).BackColor = Def_Color
                            End If
                        End If

                        RW_Count = RW_Count + 1
                        If RW_Count < 7 Then
                            ComState = ComState - 1
                        Else
                            If FrontGroup = 0 Then
                                Command13.BackColor = Def_Color
                            ElseIf FrontGroup = 1 Then
                                btnGain.BackColor = Def_Color
                            End If
                            ComState = 100
                        End If

                    Case 13
                        If FrontGroup = 0 Then
                            Command3(ListIndex).BackColor = YellowColor
                        ElseIf FrontGroup = 1 Then
                            mGainSet(ListIndex).BackColor = YellowColor
                        End If

                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = FrontAttribute(ListIndex + FrontGroup * 7)

                            If FrontGroup = 0 Then
                                SetData = Text3(ListIndex).Text
                            ElseIf FrontGroup = 1 Then
                                SetData = mGainCommand(ListIndex).Text
                            End If

                            ' The value is split into four little-endian bytes in two's
                            ' complement, and only FrontProperty(ListIndex) of them are sent.
                            ' Example: -1000 And 255 is 24, and (-1000 - 24) \ 256 is -4, whose
                            ' low byte is 252. The rest are 255, so width 2 sends 24 and 252.
                            For i = 1 To 4
                                TxData(2 + i) = SetData And &HFF
                                SetData = (SetData - TxData(2 + i)) \ 256
                            Next i
                            ' A width of 0, left by a failed read, sends only the service and
                            ' attribute bytes.
                            TxDataLength = FrontProperty(ListIndex) + 2
                            TxFlag = 1
                        End If

                    Case 14
                        ' Blue marks a write whose reply echoed the full service byte. Anything
                        ' else restores the default colour.
                        If RxData(1) = TxData(1) Then  'Change device complete
                            If FrontGroup = 0 Then
                                Text3(ListIndex).BackColor = BlueColor
                            ElseIf FrontGroup = 1 Then
                                mGainCommand(ListIndex).BackColor = BlueColor
                            End If
                        Else
                            If FrontGroup = 0 Then
                                Text3(ListIndex).BackColor = Def_Color
                            ElseIf FrontGroup = 1 Then
                                mGainCommand(ListIndex).BackColor = Def_Color
                            End If
                        End If

                        If FrontGroup = 0 Then
                            Command3(ListIndex).BackColor = Def_Color
                        ElseIf FrontGroup = 1 Then
                            mGainSet(ListIndex).BackColor = Def_Color
                        End If

                        ComState = 100

                    ' Tab group 2 uses the separate three-entry FrontAttribute2 list shown in
                    ' Text1, with widths kept in FrontProperty2. States 15 to 19 mirror states 10
                    ' to 14 for it.
                    Case 15
                        Command17.BackColor = YellowColor
                        RW_Count = 0
                        ComState = ComState + 1

                    Case 16
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = FrontAttribute2(RW_Count)
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 17
                        If RxData(1) = TxData(1) And RxDataLength > 2 Then
                            FrontProperty2(RW_Count) = RxDataLength - 2

                            Text1(RW_Count).Text = GetData
                            Text1(RW_Count).BackColor = NormalColor
                        Else
                            FrontProperty2(RW_Count) = 0

                            Text1(RW_Count).Text = ""
                            Text1(RW_Count).BackColor = Def_Color
                        End If

                        RW_Count = RW_Count + 1
                        If RW_Count < 3 Then
                            ComState = ComState - 1
                        Else
                            Command17.BackColor = Def_Color
                            ComState = 100
                        End If

                    Case 18
                        If TxFlag = 0 Then
                            Command16(ListIndex).BackColor = YellowColor
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = FrontAttribute2(ListIndex)
                            SetData = Text1(ListIndex).Text

                            For i = 1 To 4
                                TxData(2 + i) = SetData And &HFF
                                SetData = (SetData - TxData(2 + i)) \ 256
                            Next i
                            TxDataLength = FrontProperty2(ListIndex) + 2
                            TxFlag = 1
                        End If

                    Case 19
                        If RxData(1) = TxData(1) Then   'change device complete
                            Text1(ListIndex).BackColor = BlueColor
                        Else
                            Text1(ListIndex).BackColor = Def_Color
                        End If
                        Command16(ListIndex).BackColor = Def_Color
                        ComState = 100

                    Case 20
                        Try
                            If TxFlag = 0 Then
                                ' Opening the port here lets a search start while no link is
                                ' active. RxState 1 starts the receiver scanning for a marker.
                                If MSComm1.PortOpen = False Then
                                    MSComm1.PortOpen = True
                                    RxState = 1
                                End If

                                'Initialization Mac Id
                                For i = 1 To 63
                                    ' MacIdList(1) to MacIdList(63) record which IDs answer during
                                    ' the scan. Slot 0 is neither cleared here nor counted in
                                    ' state 23.
                                    MacIdList(i) = 0
                                Next i

                                Command7.BackColor = YellowColor
                                RtnMacId = 0
                                RW_Count = 1

                                ' Broadcast to MacId 0 with ID1 and ID2 at 0 and one data byte
                                ' from Combo6. No reply can pass the reply check, because ID2
                                ' 0 would need a reply ID2 of -1. The state therefore moves on
                                ' after 0.1 s by itself and clears the retry counters the
                                ' unanswered frame raised.
                                TxMessageID1 = 0
                                TxMessageID2 = 0
                                MacId = 0
                                TxData(1) = Combo6.SelectedIndex
                                TxDataLength = 1
                                TxFlag = 1
                                ListTimer = Microsoft.VisualBasic.Timer
                            ElseIf Microsoft.VisualBasic.Timer - ListTimer > 0.1 Then
                                ComState = ComState + 1
                                TxFlag = 0
                                RtxRepeat = 0
                                NoResponseRepeat = 0
                                ListTimer = Microsoft.VisualBasic.Timer
                            End If
                        Catch ex As Exception
                            ' A failure, such as the port failing to open, shows its Err.Number
                            ' and returns to the idle ComState 0.
                            Timer1.Stop()
                            MsgBox(My.Resources.FRM_MAIN_ERR11 & "(" & Err.Number & ")", MsgBoxStyle.Exclamation)
                            Timer1.Start()
                            ComState = 0
                        End Try

                    ' Tries each MacId from 1 to 63 with an ID2 7 request carrying four fixed
                    ' bytes, waiting mSERVERWAITTIME seconds per ID. Any frame decoded meanwhile
                    ' sets RtnMacId, and MacIdList(RtnMacId) is marked on every tick. RtnMacId
                    ' stays 0 until something answers, so slot 0 collects marks that state 23
                    ' ignores.
                    Case 21                   'Search motor ID
                        If (Microsoft.VisualBasic.Timer - ListTimer) * 8 Mod 2 = 1 Then
                            Command7.BackColor = Def_Color
                        Else
                            Command7.BackColor = YellowColor
                        End If
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 7
                            MacId = RW_Count
                            TxData(1) = &H12
                            TxData(2) = &H34
                            TxData(3) = &H56
                            TxData(4) = &H78
                            TxDataLength = 4
                            TxFlag = 1
                            ServoTimer = Microsoft.VisualBasic.Timer
                        End If

                        If Microsoft.VisualBasic.Timer - ServoTimer > mSERVERWAITTIME Then
                            ' Resetting the retry counters on every step means timeouts from
                            ' absent IDs do not add up across IDs toward the disconnect limit
                            ' of six timeouts.
                            TxFlag = 0
                            RtxRepeat = 0
                            NoResponseRepeat = 0
                            RW_Count = RW_Count + 1
                        End If

                        ' After ID 63, adding 2 skips state 22 and goes straight to the count in
                        ' state 23.
                        If RW_Count > 63 Then
                            ComState = ComState + 2
                        End If
                        MacIdList(RtnMacId) = 1

                    Case 22
                        MacIdList(RtnMacId) = 1
                        ComState = ComState - 1

                    Case 23
                        ' Counts the marked IDs 1 to 63. The result is shown in the message box
                        ' and in lblConnectData.
                        NumberOfMotors = 0
                        For i = 1 To 63
                            If MacIdList(i) = 1 Then
                                NumberOfMotors = NumberOfMotors + 1
                            End If
                        Next i
                        ' The port is closed after the search. Command1.PerformClick below
                        ' then runs the Start button handler as if it had been clicked.
                        MSComm1.PortOpen = False
                        ComState = 0
                        Timer1.Stop()
                        MsgBox(NumberOfMotors & My.Resources.FRM_MAIN_MSG13, MsgBoxStyle.Information)
                        Timer1.Start()
                        lblConnectData.Text = NumberOfMotors.ToString()

                        If NumberOfMotors <> 0 Then
                            Command1.Enabled = True
                            subInitMacIdCont()
                        End If

                        Command7.BackColor = Def_Color
                        Me.Command1.PerformClick()

                    ' State 24 opens the idle polling loop that state 100 falls back to. It reads
                    ' attribute 20 for the status block, then attribute 21 in state 25, then each
                    ' entry of mArryFeedBackData in states 26 and 27, and returns to 100. debug1
                    ' counts ticks spent here, not completed polls.
                    Case 24
                        debug1 = debug1 + 1
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 20
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 25                   'Get Io Repeat
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 21
                            TxDataLength = 2
                            TxFlag = 1
                            ' RW_Count1 is reset when the attribute 21 request is built, so the
                            ' feedback list starts from its first entry on each pass.
                            RW_Count1 = 0
                        End If

                    Case 26
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = mArryFeedBackData(RW_Count1)
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 27
                        ' Attributes 23 to 26 are kept as eight hex digits in gstrAlarm at the
                        ' same index. Example: 0x1A2 becomes 000001A2. All other entries go to
                        ' Text5 four places lower, so any entry outside 23 to 26 must sit at index
                        ' 4 or later.
                        If mArryFeedBackData(RW_Count1) >= 23 And mArryFeedBackData(RW_Count1) <= 26 Then
                            gstrAlarm(RW_Count1) = Microsoft.VisualBasic.Right("0000000" & Hex(GetData), 8)
                        Else
                            Text5(RW_Count1 - 4).Text = GetData
                        End If

                        RW_Count1 = RW_Count1 + 1
                        ' Returns to state 26 for the next entry until the whole first dimension
                        ' of mArryFeedBackData has been read.
                        If RW_Count1 < mArryFeedBackData.GetLength(0) Then
                            ComState = ComState - 1
                        Else
                            RW_Count1 = 0
                            ComState = 100
                        End If

                    ' Reads list rows 0 to 9, whose attributes run on from the number in Text4.
                    ' Example: Text4 10 and RW_Count 3 read attribute 13. An attribute above 255
                    ' ends the list early and clears the rows not yet read, and an empty Text4
                    ' returns to 100 without reading.
                    Case 30
                        'Start preference file read
                        If TxFlag = 0 Then
                            If Text4.Text <> String.Empty Then

                                intAttId = CInt(Text4.Text) + RW_Count

                                If intAttId <= 255 Then
                                    Attribute_Id = intAttId
                                    Label7(RW_Count).Text = AttributeName(Attribute_Id)
                                    TxMessageID1 = 2
                                    TxMessageID2 = 5
                                    TxData(1) = 1
                                    TxData(2) = Attribute_Id
                                    TxDataLength = 2
                                    TxFlag = 1

                                    ' Attribute 0 makes the row unusable. The read is still sent,
                                    ' and state 31 shows its reply.
                                    If Attribute_Id = 0 Then  '0=disable
                                        Command14(RW_Count).Enabled = False
                                        Command15(RW_Count).Enabled = False
                                        Text2(RW_Count).ReadOnly = True

                                        mtglbtnArry(RW_Count).Enabled = False
                                    Else
                                        Command14(RW_Count).Enabled = True
                                        Command15(RW_Count).Enabled = True
                                        Text2(RW_Count).ReadOnly = False    'Can change

                                        mtglbtnArry(RW_Count).Enabled = True
                                    End If

                                    'メニューモードでなければ
                                    If gblnUsrMode = False And Attribute_Id <> 0 Then
                                        ' Outside the gblnUsrMode mode, the setting AttID_ plus
                                        ' the three-digit attribute decides whether the write
                                        ' button and text box are usable. Example: attribute 5
                                        ' uses AttID_005. The read button Command15 is not
                                        ' affected. Japanese culture reads My.Settings and any
                                        ' other culture reads Settings_Us.
                                        If mCurrentculture.Name = My.MyApplication.CU_JP Then
                                            '日本語NET
                                            If My.Settings("AttID_" & VB.Format(Attribute_Id, "000")) = True Then
                                                Command14(RW_Count).Enabled = True
                                                Text2(RW_Count).ReadOnly = False
                                            Else
                                                Command14(RW_Count).Enabled = False
                                                Text2(RW_Count).ReadOnly = True
                                            End If
                                        Else
                                            '米国語NET
                                            If Settings_Us.Default("AttID_" & VB.Format(Attribute_Id, "000")) = True Then
                                                Command14(RW_Count).Enabled = True
                                                Text2(RW_Count).ReadOnly = False
                                            Else
                                                Command14(RW_Count).Enabled = False
                                                Text2(RW_Count).ReadOnly = True
                                            End If
                                        End If
                                    End If

                                Else
                                    'End preference file read
                                    For i = RW_Count To 9
                                        Label7(i).Text = "" 'Clear Text
                                        Text2(i).Text = ""
                                        Text2(i).BackColor = Def_Color
                                        Command14(i).Enabled = False
                                        Command15(i).Enabled = False

                                        mtglbtnArry(i).Enabled = False
                                    Next i
                                    ComState = 100
                                End If
                            Else
                                ComState = 100
                            End If
                        End If

                    Case 31
                        ' Compares the whole service byte, while the reply check compares only its
                        ' low three bits. A reply with any upper bit set is therefore shown as
                        ' empty. A reply without a value byte also leaves the row empty with width
                        ' 0.
                        If RxData(1) = TxData(1) And RxData(2) = TxData(2) Then  'Receive data normally

                            If RxDataLength < 3 Then 'Receive empty dataitem
                                ListProperty(RW_Count) = 0
                                Text2(RW_Count).Text = ""
                                Text2(RW_Count).BackColor = Def_Color
                            Else
                                'The data is good.
                                ListProperty(RW_Count) = RxDataLength - 2

                                ' The width in bytes (1 for a three-byte reply, 2 for four, and so
                                ' on) goes to ListProperty and to the toggle button's Tag. The
                                ' conversions and the write of state 32 take their byte count from
                                ' it.
                                mtglbtnArry(RW_Count).Tag = ListProperty(RW_Count)

                                ' marryShowDec picks which conversion shows the value, and
                                ' state 32 picks its parse by the same flag.
                                If marryShowDec(RW_Count) = False Then
                                    Text2(RW_Count).Text = funcDecToHex(GetData, mtglbtnArry(RW_Count).Tag)
                                Else
                                    Text2(RW_Count).Text = funcHexToDec(GetData, mtglbtnArry(RW_Count).Tag).ToString()
                                End If

                                Text2(RW_Count).BackColor = NormalColor
                            End If
                        Else
                            ListProperty(RW_Count) = 0
                            Text2(RW_Count).Text = ""
                            Text2(RW_Count).BackColor = Def_Color
                        End If

                        RW_Count = RW_Count + 1

                        ' Going back to state 30 with TxFlag cleared sends the next row. After row
                        ' 9 the read button colour is restored.
                        If RW_Count < 10 Then
                            ComState = ComState - 1
                        Else
                            Command9(1).BackColor = Def_Color
                            ComState = 100
                        End If

                    Case 32
                        'Parameter Write Give a preference for a driver
                        If TxFlag = 0 Then
                            Try
                                If Text2(ListIndex).Text.Length <> 0 Then
                                    Command14(ListIndex).BackColor = YellowColor
                                    ' VB converts the text to a number before adding, so Text4 10
                                    ' and ListIndex 3 give attribute 13. An empty text skips the
                                    ' write and returns to 100.
                                    Attribute_Id = Text4.Text + ListIndex
                                    TxMessageID1 = 2
                                    TxMessageID2 = 5
                                    TxData(1) = 2
                                    TxData(2) = Attribute_Id

                                    ' mbMacID marks a write to attribute 5. The no-response
                                    ' handler shows its own message when this flag is set and the
                                    ' link drops.
                                    If Attribute_Id = 5 Then
                                        mbMacID = True
                                    Else
                                        mbMacID = False
                                    End If

                                    If marryShowDec(ListIndex) = False Then
                                        SetData = funcHexToDec2(Text2(ListIndex).Text, mtglbtnArry(ListIndex).Tag)
                                    Else
                                        SetData = funcHexToDec(Text2(ListIndex).Text, mtglbtnArry(ListIndex).Tag)
                                    End If

                                    ' Exactly Tag bytes are filled, little-endian, with
                                    ' negatives in two's complement as in state 13.
                                    For i = 1 To CByte(mtglbtnArry(ListIndex).Tag)
                                        TxData(2 + i) = SetData And &HFF
                                        SetData = (SetData - TxData(2 + i)) \ 256
                                    Next i
                                    TxDataLength = 2 + ListProperty(ListIndex)
                                    TxFlag = 1
                                Else
                                    ComState = 100
                                End If
                            Catch
                                ' A conversion failure skips the send and goes to state 33, which
                                ' restores the button colour and returns to 100.
                                ComState = ComState + 1
                            End Try
                        End If

                    Case 33
                        'Parameter Write Complete procedure（文字色を青に戻す）
                        If RxData(1) = TxData(1) Then
                            Text2(ListIndex).BackColor = BlueColor
                        Else
                            Text2(ListIndex).BackColor = Def_Color
                        End If
                        Command14(ListIndex).BackColor = Def_Color
                        ComState = 100

                    Case 34
                        'Parameter Read Give a preference for a driver
                        If TxFlag = 0 Then
                            Command15(ListIndex).BackColor = YellowColor
                            Attribute_Id = Text4.Text + ListIndex
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = Attribute_Id
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    ' State 35 shows the reply only when the row had a nonzero width from state
                    ' 31. A row that read empty there stays empty here even if the device now
                    ' answers.
                    Case 35
                        'Parameter Read Complete procedure（読み込んだ値を表示）
                        If RxData(1) = TxData(1) And ListProperty(ListIndex) > 0 Then
                            If RxDataLength < 3 Then
                                ListProperty(ListIndex) = 0
                                Text2(ListIndex).Text = ""
                                Text2(ListIndex).BackColor = Def_Color
                            Else
                                ListProperty(ListIndex) = RxDataLength - 2

                                If marryShowDec(ListIndex) = False Then
                                    Text2(ListIndex).Text = funcDecToHex(GetData, mtglbtnArry(ListIndex).Tag)
                                Else
                                    Text2(ListIndex).Text = funcHexToDec(GetData, mtglbtnArry(ListIndex).Tag).ToString()
                                End If

                                Text2(ListIndex).BackColor = NormalColor
                            End If
                            intTemp = 0
                        Else
                            Text2(ListIndex).Text = ""
                            Text2(ListIndex).BackColor = Def_Color
                        End If
                        Command15(ListIndex).BackColor = Def_Color
                        ComState = 100

                    ' Writes attribute 17 with 1. State 39 then keeps the button yellow until half
                    ' a second after the request was built, and returns to 100.
                    Case 38
                        '## テストランの制御値を本体へ送る
                        If TxFlag = 0 Then
                            ListTimer = Microsoft.VisualBasic.Timer
                            Command9(3).BackColor = YellowColor
                            TxMessageID1 = 2
                            TxMessageID2 = 5  'Set Attribute
                            TxData(1) = 2
                            TxData(2) = 17  'Set Attribute ID
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 39
                        If Microsoft.VisualBasic.Timer - ListTimer > 0.5 Then
                            Command9(3).BackColor = Def_Color
                            ComState = 100
                        End If

                    ' States 40 and 41 write attributes 31 and 30 with 1, each advancing on its
                    ' reply, before state 42 resets the program run.
                    Case 40
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 41
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    ' The run starts at step 1 with every repeat counter at 0 and BaseDirection 0,
                    ' so directions are used as stored until a RefDir step flips them.
                    Case 42
                        StepNumber = 1

                        For i = 1 To 20
                            RepeatCount(i) = 0
                        Next i
                        BaseDirection = 0              'Set Base Direction
                        ComState = ComState + 1

                    Case 43
                        ' This interprets 20 steps. Command 1 moves through 46-51, command 2
                        ' repeats, command 3 (END) ends the program at 45, as running past
                        ' step 20 does, and anything else (0 is empty) is skipped.
                        If Prg_Cmd(StepNumber) = 1 Then
                            Label3(StepNumber).BackColor = NormalColor
                            ComState = 46
                        ElseIf Prg_Cmd(StepNumber) = 2 Then
                            ' RepeatCount counts arrivals at this step. Example: Prg_Repeat 3 with
                            ' Prg_Return 1 sends control back to step 1 on the first and second
                            ' arrival and carries on at the third, so the block runs three times.
                            ' Prg_Repeat 0 or 1 never jumps back. A finished repeat step also
                            ' passes through the dwell of state 44.
                            RepeatCount(StepNumber) = RepeatCount(StepNumber) + 1
                            If RepeatCount(StepNumber) >= Prg_Repeat(StepNumber) Then
                                RepeatCount(StepNumber) = 0
                                Prg_Timer1 = Microsoft.VisualBasic.Timer
                                ComState = ComState + 1
                            Else
                                ' Only StepNumber changes, so state 43 runs the target step on the
                                ' next tick.
                                StepNumber = Prg_Return(StepNumber)
                            End If
                        ElseIf Prg_Cmd(StepNumber) = 3 Then
                            ComState = 45
                        Else
                            StepNumber = StepNumber + 1
                            If StepNumber > 20 Then
                                ComState = ComState + 2
                            End If
                        End If

                    ' Dwell after a step. It waits Prg_Stop milliseconds from Prg_Timer1, then
                    ' applies the step's RefDir and moves on. Example: Prg_Stop 500 waits just
                    ' over half a second. A Prg_Start value of 2 ends the run on any tick of the
                    ' wait.
                    Case 44
                        If Prg_Start = 2 Then
                            End_Pgm(2)
                        ElseIf (Microsoft.VisualBasic.Timer - Prg_Timer1) * 1000 > Prg_Stop(StepNumber) Then
                            ' Xor with RefDir 1 flips BaseDirection, reversing the sign of every
                            ' later move until another RefDir step flips it back.
                            BaseDirection = BaseDirection Xor Prg_RefDir(StepNumber)
                            Label3(StepNumber).BackColor = Def_Color
                            StepNumber = StepNumber + 1
                            If StepNumber > 20 Then
                                ComState = ComState + 1
                            Else
                                ComState = ComState - 1
                            End If
                        End If

                    Case 45
                        End_Pgm(1)

                    ' A move step sends acceleration (attribute 34), velocity (33) and target
                    ' position (32) in turn. State 49 then writes attribute 30, and states 50 and
                    ' 51 poll attribute 20 until the status bits allow the dwell to begin.
                    Case 46
                        If TxFlag = 0 Then
                            SetData = Prg_Accel(StepNumber)
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 34
                            ' Two bytes, little-endian; negatives are encoded as in state 13.
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                            TargetAccel = Prg_Accel(StepNumber)
                        End If

                    Case 47
                        If TxFlag = 0 Then
                            SetData = Prg_Velocity(StepNumber)
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 33
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                            TargetVelocity = Prg_Velocity(StepNumber)
                        End If

                    Case 48
                        If TxFlag = 0 Then
                            ' mbPosSend stays True until state 49 builds its frame. Re-entering 48
                            ' before then resends the bytes already in TxData instead of
                            ' rebuilding them.
                            If mbPosSend = False Then
                                ' The sign comes from the step direction Xor BaseDirection, where
                                ' 1 keeps the distance positive and 0 negates it. Example:
                                ' direction 1 after one RefDir flip gives 0, so distance 1000 is
                                ' sent as -1000.
                                i = Prg_Direction(StepNumber) Xor BaseDirection
                                If i = 0 Then
                                    SetData = -Prg_Distance(StepNumber)
                                Else
                                    SetData = Prg_Distance(StepNumber)
                                End If

                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 2
                                TxData(2) = 32
                                ' Four little-endian bytes in two's complement. Example: 100000
                                ' (0x186A0) is sent as 0xA0, 0x86, 0x01, 0x00.
                                For i = 3 To 6
                                    TxData(i) = SetData And &HFF
                                    SetData = (SetData - TxData(i)) \ 256
                                Next i

                                TxDataLength = 6
                                mbPosSend = True
                            End If
                            TxFlag = 1
                        End If

                    Case 49
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            ' Service byte 5 rather than 2. The reply check compares the low three
                            ' bits of the echo with it, so the reply must carry 5 in those bits.
                            TxData(1) = 5
                            TxData(2) = 30
                            TxData(3) = 2
                            TxDataLength = 3
                            TxFlag = 1
                            mbPosSend = False
                        End If

                    Case 50
                        If TxFlag = 0 Then             ' System Status read
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 20
                            TxDataLength = 2
                            TxFlag = 1
                            Prg_Timer1 = Microsoft.VisualBasic.Timer
                        End If

                    ' Uses RxData(3) from the attribute 20 reply requested in state 50. With bits
                    ' 1 and 3 both clear, the dwell of state 44 starts. Bit 3 set ends the run
                    ' through End_Pgm(3), and bit 1 alone goes back to state 50 to poll again.
                    Case 51
                        If Prg_Start = 2 Then
                            End_Pgm(2)
                        ElseIf (RxData(3) And 10) = 0 Then
                            Prg_Timer1 = Microsoft.VisualBasic.Timer
                            ComState = 44
                        ElseIf (RxData(3) And 8) = 8 Then     ' Emergency stop
                            End_Pgm(3)
                        Else
                            ComState = ComState - 1
                        End If

                    ' Stores the program in the device. For each step 1 to 20, states 56 to 62
                    ' write attributes 169 to 175, and state 63 moves to the next step. After step
                    ' 20, state 63 writes attribute 168 with 1, and state 64 finishes.
                    Case 55
                        Command11.BackColor = YellowColor
                        StepNumber = 1
                        ComState = ComState + 1

                    Case 56
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 169
                            TxData(3) = StepNumber
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 57           'Entry program
                        ' Packs a 16-bit step header: command in bits 14-15, direction 1 in bit
                        ' 13, RefDir 1 in bit 12, and distance bits 16 to 27 in bits 0 to 11.
                        ' Example: command 1, direction 1, RefDir 0 and distance 0x12345 give
                        ' 0x4000 + 0x2000 + 0x1 = 0x6001, sent as bytes 0x01 and 0x60. It is
                        ' recomputed on every tick but sent only when TxFlag is 0.
                        SetData = Prg_Cmd(StepNumber) And 3
                        SetData = SetData * &H4000
                        If Prg_Direction(StepNumber) = 1 Then
                            SetData = SetData + 8192
                        End If
                        If Prg_RefDir(StepNumber) = 1 Then
                            SetData = SetData + &H1000
                        End If

                        intTemp = Prg_Distance(StepNumber) And &HFFF0000
                        intTemp = intTemp / &H10000

                        SetData = SetData + intTemp
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 170
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 58
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 171
                            ' A repeat step sends its return step here, and other steps send the
                            ' distance. Only the low two bytes of SetData reach the frame, and
                            ' together with the header of state 57 that carries 28 bits of
                            ' distance.
                            If Prg_Cmd(StepNumber) = 2 Then
                                SetData = Prg_Return(StepNumber)
                            Else
                                SetData = Prg_Distance(StepNumber) And &HFFFFS
                            End If

                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 59  'Data is Repetition setting
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 172
                            ' A repeat step sends its repeat count, and every other step sends 0.
                            If Prg_Cmd(StepNumber) = 2 Then
                                SetData = Prg_Repeat(StepNumber)
                            Else
                                SetData = 0
                            End If
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 60
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 173
                            ' Velocity here and acceleration in state 61 are sent as 0 for a
                            ' repeat step.
                            If Prg_Cmd(StepNumber) = 2 Then
                                SetData = 0
                            Else
                                SetData = Prg_Velocity(StepNumber)
                            End If
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 61
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 174
                            If Prg_Cmd(StepNumber) = 2 Then
                                SetData = 0
                            Else
                                SetData = Prg_Accel(StepNumber)
                            End If
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 62  'Data is stopping time setting
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 175
                            ' The dwell time is sent as two little-endian bytes for every step,
                            ' repeat steps included.
                            SetData = Prg_Stop(StepNumber)
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 63
                        ' Below 21, the next step starts at state 56 without sending. Past step 20
                        ' the final write is built once. StepNumber keeps rising on later ticks
                        ' while that write is outstanding, which has no effect because only its
                        ' being above 20 is tested.
                        StepNumber = StepNumber + 1
                        If StepNumber < 21 Then
                            ComState = 56
                        ElseIf TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 168
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 64
                        Command11.BackColor = Def_Color
                        ComState = 100

                    ' States 70 to 77 write a fixed series of attributes, each advancing on its
                    ' reply: 210, 230, 220, 16 twice, 31, 4 and 31. State 78 keeps the button
                    ' yellow until half a second after the last request was built.
                    Case 70
                        If TxFlag = 0 Then
                            Command9(2).BackColor = YellowColor
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 210
                            TxData(3) = 2
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 71
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 230
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 72
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 220
                            TxData(3) = 0
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 73
                        If TxFlag = 0 Then
                            ListTimer = Microsoft.VisualBasic.Timer
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 16
                            TxData(3) = InitializeData
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 74
                        If TxFlag = 0 Then
                            ListTimer = Microsoft.VisualBasic.Timer
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 16
                            TxData(3) = 226
                            TxData(4) = 1
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 75
                        If TxFlag = 0 Then
                            ListTimer = Microsoft.VisualBasic.Timer
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 77
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 76
                        If TxFlag = 0 Then             'Serial No.Write
                            ListTimer = Microsoft.VisualBasic.Timer
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 4
                            ' SerialNoSet is split into a low and a high byte. Example: 300 gives
                            ' 44 and 1.
                            TxData(3) = SerialNoSet And &HFF
                            TxData(4) = (SerialNoSet And &HFF00S) \ &H100S 'Upper
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 77
                        If TxFlag = 0 Then             'Flash Write
                            ListTimer = Microsoft.VisualBasic.Timer
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 78
                        If Microsoft.VisualBasic.Timer - ListTimer > 0.5 Then
                            Command9(2).BackColor = Def_Color
                            ComState = 100
                        End If

                    ' Sends an ID2 3 request whose data are the low two bytes of the number in
                    ' mServoCommand(0), plus one byte from mServoCommand(1) when that is nonzero.
                    ' Example: 1000 with monitor 0 sends 232 and 3 with TxDataLength 2. Both boxes
                    ' must be filled, or the state returns to 100 without sending.
                    Case 80
                        If TxFlag = 0 Then

                            TxMessageID1 = 2
                            TxMessageID2 = 3
                            If ((mServoCommand(0).Text <> String.Empty) And (mServoCommand(1).Text <> String.Empty)) Then

                                SetData = mServoCommand(0).Text

                                ServoData = SetData
                                MonitorID = mServoCommand(1).Text

                                TxData(1) = SetData And &HFF

                                SetData = (SetData - TxData(1)) \ &H100
                                TxData(2) = SetData And &HFF

                                'Monitor Data setting
                                If mServoCommand(1).Text = 0 Then
                                    TxDataLength = 2
                                Else
                                    TxData(3) = CLng(mServoCommand(1).Text) And &HFFL
                                    TxDataLength = 3
                                End If

                                btnMessage.BackColor = YellowColor
                                For i = 0 To 2
                                    mServoCommand(i).BackColor = Def_Color
                                Next
                                TxFlag = 1
                            Else
                                'Return before state cause Data is null
                                ComState = 100
                            End If
                        End If

                    ' The reply was decoded by the ID2 3 branch of the reply check, and its first
                    ' byte by the Label6 block. A value from the third byte onward goes to
                    ' mServoCommand(2) and MonitorData.
                    Case 81
                        btnMessage.BackColor = Def_Color
                        mServoCommand(0).BackColor = NormalColor
                        If RxDataLength > 1 Then

                            mServoCommand(1).BackColor = NormalColor
                            If RxDataLength > 2 Then     'macID and data1
                                mServoCommand(2).Text = GetData
                                MonitorData = GetData
                                mServoCommand(2).BackColor = NormalColor
                            Else
                                mServoCommand(2).Text = ""
                                MonitorData = 0
                                mServoCommand(2).BackColor = Def_Color
                            End If
                        End If
                        ComState = 100

                    Case 100
                        ' The dispatcher. Each tick in state 100 takes the first pending request
                        ' in the fixed order below, clears its flag and jumps to its first state.
                        ' A flag further down waits while earlier flags keep being raised. With
                        ' nothing pending, the polling loop restarts at state 24.
                        If NewMacId <> 0 Then
                            'MAC ID has been changed by MAC Manager
                            MacId = NewMacId
                            mstrDispMacId = MacId.ToString
                            NewMacId = 0
                            ComState = 1
                        ElseIf SetServoCommand = 1 Then
                            ComState = 6
                            SetServoCommand = 0
                        ElseIf AlarmRequest = 1 Then
                            'Alarm reset
                            ComState = 8
                            AlarmRequest = 0
                        ElseIf FrontRequest = 1 Then
                            '動作設定データ取得
                            'Tab pressed Request
                            If FrontGroup = 0 Or FrontGroup = 1 Then
                                ComState = 10
                            Else
                                ComState = 80
                            End If
                            FrontRequest = 0
                        ElseIf FrontRequest = 2 Then
                            'Change now value
                            ComState = 13
                            FrontRequest = 0
                        ElseIf FrontRequest2 = 1 Then
                            'Pulserate tab was pushed
                            ComState = 15
                            FrontRequest2 = 0
                        ElseIf FrontRequest2 = 2 Then
                            'Pulserate value change
                            ComState = 18
                            FrontRequest2 = 0
                        ElseIf AddMotorFlag = 1 Then
                            ' AddMotorFlag starts the MacId search at state 20.
                            ComState = 20
                            AddMotorFlag = 0
                        ElseIf ParametersRequest = 1 Then
                            'Parameter
                            ComState = 30
                            ' List reads start at row 0, and state 30 adds RW_Count to the
                            ' attribute typed in Text4.
                            RW_Count = 0
                            ParametersRequest = 0
                            Command9(1).BackColor = YellowColor
                        ElseIf ParametersRequest = 2 Then
                            ' ParametersRequest values start separate sequences: 2 the attribute
                            ' series at 70, 3 the single write at 38, 4 the parameter download at
                            ' 250, 5 the grid read at 270 and 6 the grid write at 280.
                            ComState = 70
                            ParametersRequest = 0
                        ElseIf ParametersRequest = 3 Then
                            ComState = 38
                            ParametersRequest = 0
                        ElseIf ParametersRequest = 4 Then
                            ComState = 250
                            ParametersRequest = 0
                        ElseIf ParametersRequest = 5 Then
                            ComState = 270
                            ParametersRequest = 0
                        ElseIf ParametersRequest = 6 Then
                            ComState = 280
                            ParametersRequest = 0
                        ElseIf ListReadFlag = 1 Then
                            'Parameter Read
                            ComState = 34
                            ListReadFlag = 0
                        ElseIf ListWriteFlag = 1 Then
                            'Parameter Write
                            ComState = 32
                            ListWriteFlag = 0
                        ElseIf Prg_Start = 1 Then
                            'Programming Running
                            ComState = 40
                            Prg_Start = 0
                        ElseIf StoreProgram = 1 Then
                            'Prg Store
                            ComState = 55
                            StoreProgram = 0
                        ElseIf TestFlag = 1 Then
                            ' A test needs the limits file loaded through ReadFileFlag 1. Without
                            ' it, only a message is shown and the button returns to its start
                            ' text.
                            If TestFileFlag = 0 Then    '検査対照値ファイル無い場合
                                Timer1.Stop()
                                MsgBox(My.Resources.FRM_MAIN_MSG14, MsgBoxStyle.Information)
                                Timer1.Start()
                                Command8.Text = My.Resources.FRM_MAIN_START 'start
                            Else
                                Command8.Text = My.Resources.FRM_MAIN_STOP  'stop
                                ComState = 106
                            End If
                            TestFlag = 0
                        ElseIf Not oscillofm.txt1.IsDisposed And oscillofm.IsStart Then
                            ' The oscilloscope loop runs only while its form is open and started.
                            ' States 285 and 286 then alternate until it stops.
                            ComState = 285
                        Else
                            ComState = 24
                        End If

                    ' The inspection runs its groups in order, each gated by its Check3 box being
                    ' checked and visible. The order is state 106 for the parameter check
                    ' (Check3(8)), 110 for group 0, 120 group 1, 130 group 2, 150 group 3, 160
                    ' group 4, 170 group 5 and 180 group 6. State 190 then handles the final
                    ' record (Check3(7)). Each group sets its judgements to 1 first and clears any
                    ' row that falls outside its limits.
                    Case 106
                        GoKensa = True
                        If Check3(8).CheckState = CheckState.Checked And Check3(8).Visible = True Then
                            If _Command9_4.Enabled = True Then
                                'Request Parameter File Read
                                Check3(8).BackColor = YellowColor
                                _Label13_8.Visible = False

                                Timer1.Stop()
                                Dim dlgSetName As New FormNameDlg
                                ' A cancelled name dialog marks the parameter check NG and skips
                                ' to the first test group.
                                If System.Windows.Forms.DialogResult.Cancel = dlgSetName.ShowDialog() Then
                                    GoKensa = False
                                Else
                                    'Read Parameter File
                                    ComState = ComState + 1
                                End If
                                dlgSetName.Close()
                                dlgSetName = Nothing
                                Timer1.Start()
                            Else
                                _Check3_8.Tag = "Parameters Setting Checkの検査異常となりました。" & vbCrLf & _
                                    "現在、パラメータファイルの読み込みが行えない状態です。" & vbCrLf & _
                                    "ＥＸＣＥＬ環境の確認を行ってください。"
                                GoKensa = False
                            End If

                            If GoKensa = False Then
                                Check3(8).BackColor = NormalColor
                                _Label13_8.Visible = True
                                _Label13_8.Text = "NG"
                                _Label13_8.BackColor = RedColor
                                ComState = 110
                            End If
                        Else
                            ComState = 110
                        End If

                    ' Compares the device with the loaded parameter file row by row from row 2.
                    ' Row i requests attribute gArryAttID(i, 1) and expects gArryDataProc(i + 2),
                    ' the same pairing that states 250 and 256 use.
                    Case 107
                        RW_Count = 2
                        ComState = ComState + 1

                    Case 108
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = gArryAttID(RW_Count, 1)
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 109
                        blnParaCheck = True
                        ' A reply without a value, or with a differing echo, is not compared and
                        ' so counts as a match. The first mismatch records the attribute and value
                        ' in the Tag text and jumps RW_Count to the last row to end the loop.
                        If RxData(1) = TxData(1) And RxData(2) = TxData(2) AndAlso RxDataLength >= 3 Then
                            If gArryDataProc(RW_Count + 2) <> GetData Then
                                _Check3_8.Tag = "Parameters Setting Checkの検査異常となりました。" & vbCrLf & _
                                                "現在、ドライバに設定されているパラメータの内容と異なります。" & _
                                                "(Data ID:" & gArryAttID(RW_Count, 1) & " DATA=" & GetData & ")"
                                blnParaCheck = False
                                RW_Count = UBound(gArryAttID)
                            End If
                        End If

                        If RW_Count < UBound(gArryAttID) Then
                            RW_Count = RW_Count + 1
                            ComState = ComState - 1
                        Else
                            _Label13_8.Visible = True
                            Check3(8).BackColor = NormalColor

                            If blnParaCheck = False Then
                                _Label13_8.Text = "NG"
                                _Label13_8.BackColor = RedColor
                            Else
                                _Label13_8.Text = "OK"
                                _Label13_8.BackColor = BlueColor
                            End If
                            ComState = ComState + 1
                        End If

                    Case 110
                        If Check3(0).CheckState = CheckState.Checked And Check3(0).Visible = True Then
                            ' Group 0 has two rows. For each, state 111 asks the operator to set
                            ' the supply to TestExpectVal \ 10 volts, and attribute 161 is then
                            ' sampled through Get_TestData. Example: an expected value of 240 asks
                            ' for 24 V.
                            TestCount = 0
                            Check3(0).BackColor = YellowColor
                            For i = 0 To 10
                                TestResultJudg(0, i) = 1
                            Next i
                            ComState = ComState + 1
                        Else
                            ComState = 120
                        End If

                    Case 111
                        TxBuffer1 = TestExpectVal(0, TestCount) \ 10
                        Timer1.Stop()
                        MsgBox("駆動用電源の電圧を " & TxBuffer1 & "Vにセットしてください", MsgBoxStyle.Information)
                        Timer1.Start()
                        Object_Id = 37
                        Attribute_Id = 161
                        TestTimer1 = Microsoft.VisualBasic.Timer
                        ComState = ComState + 1

                    Case 112
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 161
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 113
                        If TestFlag = 2 Then
                            End_Test(2)
                        Else
                            ' Get_TestData is called on every tick of this state and signals
                            ' completion through TestDataEnd. A row is NG when its Max exceeds the
                            ' expected maximum or its Min falls below the expected minimum.
                            ' Example: Max 125 against a limit of 120 sets the judgement to 0.
                            Get_TestData(0, TestCount, 5)
                            If TestDataEnd = 1 Then
                                If TestResultMax(0, TestCount) > TestExpectMax(0, TestCount) Or TestResultMin(0, TestCount) < TestExpectMin(0, TestCount) Then
                                    TestResultJudg(0, TestCount) = 0
                                End If

                                Combo3.SelectedIndex = 0
                                Combo4.SelectedIndex = TestCount
                                TestCount = TestCount + 1
                                If TestCount < 2 Then
                                    ComState = 111
                                Else
                                    IndicateTestResult(0)
                                    ComState = 120
                                End If
                            End If
                        End If

                    Case 120
                        If Check3(1).CheckState = CheckState.Checked And Check3(1).Visible = True Then
                            ' Group 1 has seven rows. PositionCommand starts from the value shown
                            ' in Text5(0), and states 240 to 242 first derive SensingVoltage and
                            ' then return to 121. Each row moves 171 further with velocity 3000
                            ' and acceleration 10000 through the move routine at 215.
                            PositionCommand = Text5(0).Text    'Save position sensing pattern
                            TestCount = 0
                            Check3(1).BackColor = YellowColor
                            For i = 0 To 10
                                TestResultJudg(1, i) = 1 '検査結果の配列をここで設定
                            Next i
                            ComState = 240
                            RtnComState = 121
                        Else
                            ComState = 130
                        End If

                    Case 121
                        PositionCommand = PositionCommand + 171
                        VelocityCommand = 3000
                        AccelCommand = 10000
                        RtnComState = ComState + 1
                        ComState = 215

                    Case 122
                        ' ServoError is left by the move routine. Any nonzero value ends the test
                        ' through End_Test(0).
                        If ServoError = 0 Then
                            If TxFlag = 0 Then
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 2
                                TxData(2) = 149
                                TxData(3) = 99
                                TxDataLength = 3
                                TxFlag = 1
                            End If
                        Else
                            End_Test(0)
                        End If

                    Case 123
                        TestTimer1 = Microsoft.VisualBasic.Timer
                        ComState = ComState + 1

                    Case 124
                        If Microsoft.VisualBasic.Timer - TestTimer1 > 0.5 Then
                            If TxFlag = 0 Then
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 2
                                TxData(2) = 31
                                TxData(3) = 11
                                TxDataLength = 3
                                TxFlag = 1
                            End If
                        End If

                    Case 125
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 167

                            ' Row 0 sends 0, rows 1 to 3 the negative SensingVoltage and rows 4 to
                            ' 6 the positive one, as two's-complement bytes. Example:
                            ' SensingVoltage 1000 on row 2 sends 24 and 252.
                            If TestCount = 0 Then
                                TxBuffer1 = 0
                            ElseIf TestCount < 4 Then
                                TxBuffer1 = -SensingVoltage
                            Else
                                TxBuffer1 = SensingVoltage
                            End If

                            TxData(3) = TxBuffer1 And 255
                            TxBuffer1 = (TxBuffer1 - TxData(3)) \ 256
                            TxData(4) = TxBuffer1 And 255
                            TxDataLength = 4
                            TxFlag = 1
                        End If
                        ' Restamped on every tick until the reply arrives, so TestTimer1 ends up
                        ' at about the moment the write was accepted.
                        TestTimer1 = Microsoft.VisualBasic.Timer

                    Case 126
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 42
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 127
                        'Current Sensing Values Are Reflected Display
                        If TestFlag = 2 Then
                            End_Test(2)
                        Else
                            Get_TestData(1, TestCount, 1)
                            If TestDataEnd = 1 Then
                                If TestResultMax(1, TestCount) > TestExpectMax(1, TestCount) _
                                    Or TestResultMin(1, TestCount) < TestExpectMin(1, TestCount) Then
                                    TestResultJudg(1, TestCount) = 0
                                End If
                                Combo3.SelectedIndex = 1
                                Combo4.SelectedIndex = TestCount
                                TestCount = TestCount + 1
                                ' Each of the seven rows loops back to 121 and so moves the motor
                                ' again before the next reading.
                                If TestCount < 7 Then
                                    ComState = 121
                                Else
                                    IndicateTestResult(1)
                                    ComState = 130
                                End If
                            End If
                        End If

                    Case 130
                        If Check3(2).CheckState = CheckState.Checked And Check3(2).Visible = True Then
                            ' Group 2 is a single pass giving five values. After servo command 0
                            ' through states 210 to 212, attributes 149, 31 and 30 are written.
                            ' States 135 and 136 then poll attribute 20 until bit 0 of RxData(3)
                            ' clears, after which attributes 162 to 166 are read.
                            TestCount = 0
                            Check3(2).BackColor = YellowColor
                            For i = 0 To 10
                                TestResultJudg(2, i) = 1
                            Next i
                            ComState = ComState + 1
                        Else
                            ComState = 150
                        End If

                    Case 131
                        ServoCommand = 0
                        RtnComState = ComState + 1
                        ComState = 210

                    Case 132
                        If ServoError = 0 Then
                            If TxFlag = 0 Then
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 2
                                TxData(2) = 149
                                TxData(3) = 1    'Servo on
                                TxDataLength = 3
                                TxFlag = 1
                            End If
                        Else
                            End_Test(0)
                        End If

                    Case 133
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 14
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 134
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If
                        TestTimer1 = Microsoft.VisualBasic.Timer

                    Case 135
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 20
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 136
                        ' Blink phase: twice the elapsed seconds, rounded into an Int16 and taken
                        ' modulo 2, alternates the colour about every half second.
                        TxBuffer1 = (Microsoft.VisualBasic.Timer - TestTimer1) * 2
                        TxBuffer1 = TxBuffer1 Mod 2
                        If TxBuffer1 = 0 Then
                            Check3(2).BackColor = NormalColor
                        Else
                            Check3(2).BackColor = YellowColor
                        End If
                        If TestFlag = 2 Then
                            End_Test(2)
                        ElseIf (RxData(3) And 1) = 0 Then
                            If TxFlag = 0 Then
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 1
                                TxData(2) = 162
                                TxDataLength = 2
                                TxFlag = 1
                            End If
                        Else
                            ComState = ComState - 1
                        End If

                    Case 137
                        ' Each value is stored one state after its read, because the reply check
                        ' advances before the Select runs. State 137 stores the reply to 162, 138
                        ' the reply to 163, and so on up to 141 for 166.
                        TestResultMean(2, 0) = GetData
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 163
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 138
                        ' Values above 0x8000 are treated as 16-bit negatives. Example: 65520
                        ' becomes -16.
                        If GetData > &H8000L Then
                            GetData = GetData - &H10000L
                        End If
                        TestResultMean(2, 1) = GetData
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 164
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 139
                        If GetData > &H8000L Then
                            GetData = GetData - &H10000L
                        End If
                        TestResultMean(2, 2) = GetData
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 165
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 140
                        TestResultMean(2, 3) = GetData
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 166
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 141
                        TestResultMean(2, 4) = GetData
                        ' Group 2 has one sample per value, so Mean, Max and Min are the same
                        ' number and the judgement compares it with both limits.
                        For i = 0 To 4
                            TestResultMax(2, i) = TestResultMean(2, i)
                            TestResultMin(2, i) = TestResultMean(2, i)
                            If TestResultMax(2, i) > TestExpectMax(2, i) Or TestResultMin(2, i) < TestExpectMin(2, i) Then
                                TestResultJudg(2, i) = 0
                            End If
                        Next i
                        Combo3.SelectedIndex = 2
                        Combo4.SelectedIndex = 0
                        IndicateTestResult(2)
                        ComState = 150

                    Case 150
                        ' Group 3 writes attributes 149 and 31 first. Each of its seven rows then
                        ' turns the servo on through 210, writes TestExpectVal(3, row) to
                        ' attribute 38, samples attribute 42 and is judged. States 157 to 159
                        ' afterwards write 0 to attribute 38, write attribute 149 and wait half a
                        ' second from that write.
                        If Check3(3).CheckState = CheckState.Checked And Check3(3).Visible = True Then
                            TestCount = 0
                            Check3(3).BackColor = YellowColor
                            For i = 0 To 10
                                TestResultJudg(3, i) = 1
                            Next i
                            ComState = ComState + 1
                        Else
                            ComState = 160
                        End If

                    Case 151
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 149
                            TxData(3) = 99
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 152
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 3
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 153
                        ServoCommand = 1
                        RtnComState = ComState + 1
                        ComState = 210

                    Case 154
                        SetData = TestExpectVal(3, TestCount)
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 38
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If
                        TestTimer1 = Microsoft.VisualBasic.Timer

                    Case 155
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 42
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 156
                        If TestFlag = 2 Then
                            End_Test(2)
                        Else
                            Get_TestData(3, TestCount, 1)
                            If TestDataEnd = 1 Then
                                If TestResultMax(3, TestCount) > TestExpectMax(3, TestCount) _
                                    Or TestResultMin(3, TestCount) < TestExpectMin(3, TestCount) Then
                                    TestResultJudg(3, TestCount) = 0
                                End If

                                Combo3.SelectedIndex = 3
                                Combo4.SelectedIndex = TestCount
                                TestCount = TestCount + 1
                                ' Each row returns to state 153, so the servo is switched on again
                                ' before the next value is written.
                                If TestCount < 7 Then
                                    ComState = 153
                                Else
                                    IndicateTestResult(3)
                                    ComState = ComState + 1
                                End If
                            End If
                        End If

                    Case 157
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 38
                            TxData(3) = 0
                            TxData(4) = 0
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 158
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 149
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                            TestTimer1 = Microsoft.VisualBasic.Timer
                        End If

                    Case 159
                        If Microsoft.VisualBasic.Timer - TestTimer1 > 0.5 Then
                            ComState = 160
                        End If

                    Case 160
                        ' Group 4 follows group 3's pattern. Attribute 31 is set to 2, each row
                        ' value is written to attribute 37, and samples come from attribute 41.
                        If Check3(4).CheckState = CheckState.Checked And Check3(4).Visible = True Then
                            TestCount = 0
                            Check3(4).BackColor = YellowColor
                            For i = 0 To 10
                                TestResultJudg(4, i) = 1
                            Next i
                            ComState = ComState + 1
                        Else
                            ComState = 170
                        End If

                    Case 161
                        ServoCommand = 0
                        RtnComState = ComState + 1
                        ComState = 210

                    Case 162
                        If ServoError = 0 Then
                            If TxFlag = 0 Then
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 2
                                TxData(2) = 149
                                TxData(3) = 1
                                TxDataLength = 3
                                TxFlag = 1
                            End If
                        Else
                            End_Test(0)
                        End If

                    Case 163
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 2
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 164
                        ServoCommand = 1
                        RtnComState = ComState + 1
                        ComState = 210

                    Case 165
                        SetData = TestExpectVal(4, TestCount)    'Put a speed
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 37
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If
                        TestTimer1 = Microsoft.VisualBasic.Timer

                    Case 166
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 41
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 167
                        If TestFlag = 2 Then
                            End_Test(2)
                        Else
                            Get_TestData(4, TestCount, 1)
                            If TestDataEnd = 1 Then
                                If TestResultMax(4, TestCount) > TestExpectMax(4, TestCount) Or TestResultMin(4, TestCount) < TestExpectMin(4, TestCount) Then
                                    TestResultJudg(4, TestCount) = 0
                                End If
                                Combo3.SelectedIndex = 4
                                Combo4.SelectedIndex = TestCount
                                TestCount = TestCount + 1
                                If TestCount < 7 Then
                                    ComState = 165
                                Else
                                    IndicateTestResult(4)
                                    ComState = 170
                                End If
                            End If
                        End If

                    Case 170
                        ' Group 5 has two rows. Row 0 moves to -20480 and row 1 to +20480, each
                        ' followed by a move back to 0 through the move routine. Attribute 40 is
                        ' then sampled with 0.1 passed to Get_TestData.
                        If Check3(5).CheckState = CheckState.Checked And Check3(5).Visible = True Then
                            TestCount = 0
                            Check3(5).BackColor = YellowColor
                            For i = 0 To 10
                                TestResultJudg(5, i) = 1
                            Next i
                            ComState = ComState + 1
                        Else
                            ComState = 180
                        End If

                    Case 171
                        ServoCommand = 0
                        RtnComState = ComState + 1
                        ComState = 210

                    Case 172
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 149
                            TxData(3) = 0
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 173
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 0    '0=position
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 174
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = 0
                            TxData(4) = 64
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 175
                        If TestCount = 0 Then
                            PositionCommand = -20480
                        Else
                            PositionCommand = 20480
                        End If
                        AccelCommand = 10000
                        VelocityCommand = 3000
                        RtnComState = ComState + 1
                        ComState = 215

                    Case 176
                        ' After each move, a servo error ends the test through End_Test(0), and a
                        ' stop request (TestFlag 2) ends it through End_Test(2).
                        If ServoError <> 0 Then
                            End_Test(0)
                        ElseIf TestFlag = 2 Then
                            End_Test(2)
                        Else
                            PositionCommand = 0
                            RtnComState = ComState + 1
                            ComState = 215
                        End If

                    Case 177
                        If ServoError <> 0 Then
                            End_Test(0)
                        ElseIf TestFlag = 2 Then
                            End_Test(2)
                        Else
                            ComState = ComState + 1
                            TestTimer1 = Microsoft.VisualBasic.Timer
                        End If

                    Case 178
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 40
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 179
                        If TestFlag = 2 Then
                            End_Test(2)
                        Else
                            Get_TestData(5, TestCount, 0.1)
                            If TestDataEnd = 1 Then
                                If TestResultMax(5, TestCount) > TestExpectMax(5, TestCount) Or TestResultMin(5, TestCount) < TestExpectMin(5, TestCount) Then
                                    TestResultJudg(5, TestCount) = 0
                                End If
                                Combo3.SelectedIndex = 5
                                Combo4.SelectedIndex = TestCount
                                TestCount = TestCount + 1
                                If TestCount < 2 Then
                                    ComState = 175
                                Else
                                    IndicateTestResult(5)
                                    ComState = 180
                                End If
                            End If
                        End If

                    Case 180
                        ' Group 6 steps the value written to attribute 38 in hundreds from 100 and
                        ' reads attribute 40 twice, a second apart. The first step whose two
                        ' readings differ by more than 10 ends the search, and the result is the
                        ' previous step's value. Example: readings 1000 and 1020 at step 5 (500)
                        ' give 400. If no step reaches that, the result is 1800.
                        If Check3(6).CheckState = CheckState.Checked And Check3(6).Visible = True Then
                            TestCount = 1
                            Check3(6).BackColor = YellowColor
                            For i = 0 To 10
                                TestResultJudg(6, i) = 1
                            Next i
                            ComState = ComState + 1
                        Else
                            ComState = 190
                        End If

                    Case 181
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 149
                            TxData(3) = 99
                            TxDataLength = 3
                            TxFlag = 1
                        End If
                        TestTimer1 = Microsoft.VisualBasic.Timer

                    Case 182
                        If Microsoft.VisualBasic.Timer - TestTimer1 > 0.5 Then
                            If TxFlag = 0 Then
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 2
                                TxData(2) = 31
                                TxData(3) = 3
                                TxDataLength = 3
                                TxFlag = 1
                            End If
                        End If

                    Case 183
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 184
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 38
                            ' Example: TestCount 5 sends 500 as bytes 244 and 1.
                            SetData = TestCount * 100
                            TxData(3) = SetData And &HFF
                            SetData = (SetData - TxData(3)) \ 256
                            TxData(4) = SetData And &HFF
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 185
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 40
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 186
                        ' The first reading of each step is the reference, and TestTimer1 starts
                        ' its one-second window.
                        TestResultMin(6, 0) = GetData
                        ComState = ComState + 1
                        TestTimer1 = Microsoft.VisualBasic.Timer

                    Case 187
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 40
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 188
                        ' States 187 and 188 alternate, rereading attribute 40 until a second has
                        ' passed. The last reading becomes Max.
                        If Microsoft.VisualBasic.Timer - TestTimer1 < 0.5 Then
                            Check3(6).BackColor = NormalColor
                        Else
                            Check3(6).BackColor = YellowColor
                        End If
                        If Microsoft.VisualBasic.Timer - TestTimer1 > 1 Then
                            TestResultMax(6, 0) = GetData
                            If Abs(TestResultMax(6, 0) - TestResultMin(6, 0)) > 10 Then
                                TestResultMean(6, 0) = (TestCount - 1) * 100
                                ComState = ComState + 1
                            Else
                                TestResultMean(6, 0) = TestCount * 100
                                TestCount = TestCount + 1
                                If TestCount > 18 Then
                                    ComState = ComState + 1
                                Else
                                    ComState = 184
                                End If
                            End If
                        Else
                            ComState = ComState - 1
                        End If

                    Case 189
                        TestResultMin(6, 0) = TestResultMean(6, 0)
                        TestResultMax(6, 0) = TestResultMean(6, 0)
                        ' Only the lower limit TestExpectVal(6, 0) is checked. A result below it
                        ' is NG.
                        If TestResultMean(6, 0) < TestExpectVal(6, 0) Then
                            TestResultJudg(6, 0) = 0
                        End If
                        Combo3.SelectedIndex = 6
                        Combo4.SelectedIndex = 0
                        IndicateTestResult(6)
                        ComState = 190

                    Case 190
                        ' With Check3(7) hidden the test ends here. Otherwise attribute 30 is
                        ' written with 0, and state 191 decides whether the shipping parameters
                        ' are recorded.
                        If Check3(7).Visible = True Then
                            If TxFlag = 0 Then
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 2
                                TxData(2) = 30
                                TxData(3) = 0
                                TxDataLength = 3
                                TxFlag = 1
                            End If
                        Else
                            End_Test(1)
                        End If

                    Case 191
                        If Check3(7).CheckState = CheckState.Checked Then
                            Check3(7).BackColor = YellowColor
                            ComState = ComState + 1
                        Else
                            End_Test(1)
                        End If

                    Case 192
                        ' The message asks the operator to power-cycle with only the tested motor
                        ' connected. State 193 then waits two seconds and repeats the broadcast of
                        ' state 20.
                        Timer1.Stop()
                        MsgBox("出荷時の全パラメータを記録しますので一旦電源を切り、今検査したモータのみを接続して電源を投入してください。", MsgBoxStyle.Information)
                        Timer1.Start()
                        ComState = ComState + 1
                        TestTimer1 = Microsoft.VisualBasic.Timer

                    Case 193
                        If Microsoft.VisualBasic.Timer - TestTimer1 > 2 Then
                            If TxFlag = 0 Then
                                For i = 1 To 63
                                    MacIdList(i) = 0
                                Next i
                                Command7.BackColor = YellowColor
                                RtnMacId = 0
                                RW_Count = 1
                                TxMessageID1 = 0
                                TxMessageID2 = 0
                                MacId = 0
                                TxData(1) = Combo6.SelectedIndex
                                TxDataLength = 1
                                TxFlag = 1
                                ListTimer = Microsoft.VisualBasic.Timer
                            ElseIf Microsoft.VisualBasic.Timer - ListTimer > 0.1 Then
                                ComState = ComState + 1
                                TxFlag = 0
                                RtxRepeat = 0
                                NoResponseRepeat = 0
                                ListTimer = Microsoft.VisualBasic.Timer
                            End If
                        End If

                    Case 194
                        ' Scans IDs 1 to 63 like state 21 but with a fixed 0.1 s per ID. It stops
                        ' at the first nonzero RtnMacId, which any decoded frame sets.
                        If (Microsoft.VisualBasic.Timer - ListTimer) * 8 Mod 2 = 1 Then
                            Command7.BackColor = Def_Color
                        Else
                            Command7.BackColor = YellowColor
                        End If
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 7
                            MacId = RW_Count
                            TxData(1) = &H12
                            TxData(2) = &H34
                            TxData(3) = &H56
                            TxData(4) = &H78
                            TxDataLength = 4
                            TxFlag = 1
                            ServoTimer = Microsoft.VisualBasic.Timer
                        End If

                        If Microsoft.VisualBasic.Timer - ServoTimer > 0.1 Then
                            TxFlag = 0
                            RtxRepeat = 0
                            NoResponseRepeat = 0
                            RW_Count = RW_Count + 1
                        End If

                        If RW_Count > 63 Then
                            NumberOfMotors = 0
                            ComState = ComState + 2
                        End If
                        If RtnMacId <> 0 Then
                            MacIdList(RtnMacId) = 1
                            NumberOfMotors = 1
                            ComState = ComState + 2
                        End If

                    Case 195
                        If RtnMacId <> 0 Then
                            MacIdList(RtnMacId) = 1
                            NumberOfMotors = 1
                            ComState = ComState + 1
                        Else
                            ComState = ComState - 1
                        End If

                    Case 196
                        TxFlag = 0
                        RtxRepeat = 0
                        NoResponseRepeat = 0
                        Command7.BackColor = Def_Color
                        If NumberOfMotors = 0 Then
                            Timer1.Stop()
                            ' No motor found: OK returns to state 193 to broadcast and search
                            ' again, and Cancel ends the test.
                            objRet = MsgBox("モータが検出できませんでした。再度サーチしますか", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information)
                            Timer1.Start()
                            If objRet = MsgBoxResult.Ok Then
                                ComState = ComState - 3
                            Else
                                End_Test(1)
                            End If
                        Else
                            ' The found ID becomes MacId, so the reads of states 197 to 206
                            ' address that motor.
                            MacId = RtnMacId
                            ComState = ComState + 1
                        End If

                    Case 197
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 2
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    ' States 197 to 202 read attributes 2, 4 and 3 into ProductCode, SerialNumber
                    ' and ProductRevision. Each store state runs on the tick its reply is
                    ' accepted.
                    Case 198
                        ProductCode = GetData
                        ComState = ComState + 1

                    Case 199
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 4
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 200
                        SerialNumber = GetData
                        ComState = ComState + 1

                    Case 201
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 3
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 202
                        ProductRevision = GetData
                        ComState = ComState + 1

                    Case 203
                        Timer1.Stop()
                        MsgBox("検査結果を保存します", MsgBoxStyle.Information)
                        CD3Save.Title = "検査結果ファイル保存"
                        CD3Save.Filter = "検査結果 ファイル (*.rpt)|*.rpt"
                        CD3Save.InitialDirectory = txtRPTFile.Text
                        ' The report is opened as file 1 and stays open through states 204 to 206,
                        ' which append every attribute. State 207 closes it, and so does the
                        ' no-response handler if the link drops in between. PrintLine places its
                        ' separate arguments in print zones.
                        If CD3Save.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                            FileOpen(1, CD3Save.FileName, OpenMode.Output)
                            PrintLine(1, "検査日時 ", VB6.Format(Today, "yy-mm-dd") & VB6.Format(TimeOfDay, "　hh:mm:ss"))
                            PrintLine(1, "型式 ", "TA" & ProductCode)
                            PrintLine(1, "Serial No. ", SerialNumber)
                            PrintLine(1, "Revision ", ProductRevision)
                            PrintLine(1, "")
                            PrintLine(1, "********** 検査結果 **********")
                            PrintLine(1, "")
                            PrintLine(1, "電圧センシング")
                            For i = 0 To 1
                                PrintLine(1, "Mean =" & TestResultMean(0, i), "   Max =" & TestResultMax(0, i), "   Min =" & TestResultMin(0, i), "   Judge =" & TestResultJudg(0, i))
                            Next i
                            PrintLine(1, "電流センシング")
                            For i = 0 To 6
                                PrintLine(1, "Mean =" & TestResultMean(1, i), "   Max =" & TestResultMax(1, i), "   Min =" & TestResultMin(1, i), "   Judge =" & TestResultJudg(1, i))
                            Next i
                            PrintLine(1, "自己診断モード")
                            PrintLine(1, "ビットエラー：" & TestResultMean(2, 0), "   judge =" & TestResultJudg(2, 0))
                            PrintLine(1, "無負荷電流＋：" & TestResultMean(2, 1), "   judge =" & TestResultJudg(2, 1))
                            PrintLine(1, "無負荷電流－：" & TestResultMean(2, 2), "   judge =" & TestResultJudg(2, 2))
                            PrintLine(1, "無負荷駆動電圧＋：" & TestResultMean(2, 3), "   judge =" & TestResultJudg(2, 3))
                            PrintLine(1, "無負荷駆動電圧－：" & TestResultMean(2, 4), "   Judge =" & TestResultJudg(2, 4))
                            PrintLine(1, "トルク制御")
                            For i = 0 To 6
                                PrintLine(1, "Mean =" & TestResultMean(3, i), "   Max=" & TestResultMax(3, i), "   Min=" & TestResultMin(3, i), "   Judge=" & TestResultJudg(3, i))
                            Next i
                            PrintLine(1, "速度制御")
                            For i = 0 To 6
                                PrintLine(1, "Mean =" & TestResultMean(4, i), "   Max=" & TestResultMax(4, i), "   Min=" & TestResultMin(4, i), "   Judge=" & TestResultJudg(4, i))
                            Next i
                            PrintLine(1, "位置制御")
                            For i = 0 To 1
                                PrintLine(1, "Mean =" & TestResultMean(5, i), "   Max=" & TestResultMax(5, i), "   Min=" & TestResultMin(5, i), "   Judge=" & TestResultJudg(5, i))
                            Next i
                            PrintLine(1, "ブレーキトルク")
                            PrintLine(1, "Minimum torque =" & TestResultMean(6, 0), "  judge =" & TestResultJudg(6, 0))
                            PrintLine(1, "")
                            PrintLine(1, "********** 設定パラメータ **********")
                            TestCount = 0
                            ComState = ComState + 1
                            TestTimer1 = Microsoft.VisualBasic.Timer
                        Else
                            End_Test(4)
                        End If
                        Timer1.Start()

                    Case 204
                        ' Attributes 1 to 255 are read one by one, each giving a line of name and
                        ' value. A failed echo or a reply without a value writes the name with an
                        ' empty value.
                        RW_Count = 1
                        ComState = ComState + 1

                    Case 205
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = RW_Count
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 206
                        If RxData(1) = TxData(1) And RxData(2) = TxData(2) Then
                            If RxDataLength < 3 Then
                                PrintLine(1, AttributeName(RW_Count), "")
                            Else
                                PrintLine(1, AttributeName(RW_Count), GetData)
                            End If
                        Else
                            PrintLine(1, AttributeName(RW_Count), "")
                        End If
                        If RW_Count < 255 Then
                            RW_Count = RW_Count + 1
                            ComState = ComState - 1
                        Else
                            ComState = ComState + 1
                        End If

                    Case 207
                        ' The report is closed before End_Test(1) ends the sequence.
                        FileClose(1)
                        End_Test(1)

                    Case 210
                        ' Servo routine, entered with ServoCommand and RtnComState set. It writes
                        ' attribute 30 with ServoCommand as two bytes, then polls attribute 20
                        ' until bit 0 of RxData(3) matches bit 0 of ServoCommand with bit 3 clear.
                        ' ServoError then holds 0 for success, 2 for bit 3 set, or 3 for a
                        ' timeout.
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = ServoCommand And 255
                            TxData(4) = (ServoCommand - TxData(3)) \ 256
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 211
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 20
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 212
                        ' Example: ServoCommand 1 is met by RxData(3) 0x01 or 0x03, and
                        ' ServoCommand 0 by 0x00 or 0x02. The 5 s limit counts from the last
                        ' ServoTimer stamp, which states 210 and 211 do not set.
                        If (RxData(3) And 9) = (ServoCommand And 1) Then
                            ServoError = 0
                            ComState = RtnComState
                        ElseIf (RxData(3) And 8) = 8 Then
                            ServoError = 2
                            ComState = RtnComState
                        ElseIf Microsoft.VisualBasic.Timer - ServoTimer > 5 Then
                            ServoError = 3
                            ComState = RtnComState
                        Else
                            ComState = ComState - 1
                        End If

                    ' Move routine, entered with PositionCommand, VelocityCommand, AccelCommand
                    ' and RtnComState set. It writes attributes 30, 149, 31 and 30 again, then
                    ' acceleration (34), velocity (33) and target position (32). It then writes
                    ' attribute 30 with 3 and polls attribute 20 until the status settles.
                    Case 215
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = 0
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 216
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 149
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 217
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 218
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 219
                        ' Reached through the reply to state 218, and continues straight to 220.
                        ComState = 220

                    Case 220
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 34
                            ' AccelCommand here and VelocityCommand in state 221 go out as two
                            ' bytes, low first.
                            TxData(3) = AccelCommand And 255
                            TxData(4) = (AccelCommand - TxData(3)) \ 256
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 221
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 33
                            TxData(3) = VelocityCommand And 255
                            TxData(4) = (VelocityCommand - TxData(3)) \ 256
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 222
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 32
                            ' Same four-byte two's-complement split as state 48. Example: -20480
                            ' (0xFFFFB000) is sent as 0x00, 0xB0, 0xFF, 0xFF.
                            intTemp = PositionCommand
                            TxData(3) = intTemp And 255
                            intTemp = (intTemp - TxData(3)) \ 256
                            TxData(4) = intTemp And 255
                            intTemp = (intTemp - TxData(4)) \ 256
                            TxData(5) = intTemp And 255
                            intTemp = (intTemp - TxData(5)) \ 256
                            TxData(6) = intTemp And 255
                            TxDataLength = 6
                            TxFlag = 1
                        End If

                    Case 223
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 30
                            TxData(3) = 3
                            TxDataLength = 3
                            TxFlag = 1
                        End If
                        ' Restamped on every tick until the write is accepted, so the 2 s and 5 s
                        ' limits of states 225 and 227 count from about that moment.
                        ServoTimer = Microsoft.VisualBasic.Timer

                    Case 224
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 20
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 225
                        ' Tests bits 0, 1 and 3 of GetData. A value of 3 moves on to 226, and bit
                        ' 3 set returns ServoError 2. After 2 s a value of 1 returns 0, and after
                        ' 5 s the routine returns 3. Anything else polls again through 224.
                        If (GetData And 11) = 3 Then
                            ComState = ComState + 1
                        ElseIf (GetData And 8) = 8 Then
                            ServoError = 2
                            ComState = RtnComState
                        ElseIf Microsoft.VisualBasic.Timer - ServoTimer > 2 And (GetData And 11) = 1 Then
                            ServoError = 0
                            ComState = RtnComState
                        ElseIf Microsoft.VisualBasic.Timer - ServoTimer > 5 Then
                            ServoError = 3
                            ComState = RtnComState
                        Else
                            ComState = ComState - 1
                        End If

                    Case 226
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 20
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 227
                        ' Waits until the masked status is 1, with the same bit 3 and 5 s rules as
                        ' state 225.
                        If (GetData And 11) = 1 Then
                            ServoError = 0
                            ComState = RtnComState
                        ElseIf (GetData And 8) = 8 Then
                            ServoError = 2
                            ComState = RtnComState
                        ElseIf Microsoft.VisualBasic.Timer - ServoTimer > 5 Then
                            ServoError = 3
                            ComState = RtnComState
                        Else
                            ComState = ComState - 1
                        End If

                    ' Reads attributes 211 and 214 and derives SensingVoltage from them, then
                    ' returns to RtnComState.
                    Case 240
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 211
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 241
                        'Rated current reading（定格電流の読み込み）
                        RatedCurrent = GetData
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = 214
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 242
                        intTemp = GetData
                        ' Example: a rated current of 2000 and a reading of 500 give 500 * 2000 \
                        ' 1000 = 1000.
                        intTemp = intTemp * RatedCurrent \ 1000  'Demand value calculation
                        SensingVoltage = intTemp
                        ComState = RtnComState

                    ' Parameter download from the loaded arrays. State 250 opens the progress
                    ' dialog, disables the form and takes the values for attributes 31, 210 and
                    ' 230 from the file. States 251 to 255 write the motor and drive numbers and
                    ' fixed setup values. States 256 and 257 send each entry through
                    ' subParaDataSend, 258 to 260 write the serial number, control mode and
                    ' optional attribute 17, and 261 restores the form.
                    Case 250
                        If TxFlag = 0 Then
                            If IsNothing(gobjDlgSetParaMsg) Then
                                gobjDlgSetParaMsg = New DlgSetParaMsg
                                gobjDlgSetParaMsg.AutoSize = True
                                gobjDlgSetParaMsg.StartPosition = FormStartPosition.Manual
                                ' StartPosition is Manual, so the dialog is centred over the form
                                ' by hand.
                                gobjDlgSetParaMsg.Left = Me.Left + (Me.Width - gobjDlgSetParaMsg.Width) \ 2
                                gobjDlgSetParaMsg.Top = Me.Top + (Me.Height - gobjDlgSetParaMsg.Height) \ 2
                                gobjDlgSetParaMsg.Owner = Me
                                Timer1.Stop()
                                gobjDlgSetParaMsg.Show()
                                gshtProgressCnt = 0
                                Timer1.Start()
                                Me.Enabled = False
                                ' Row i of gArryAttID pairs with gArryDataProc(i + 2), as in the
                                ' check of state 109.
                                For i = 2 To gArryAttID.GetLength(0) - 1
                                    If gArryAttID(i, 1) = 31 Then
                                        mintControlMode = gArryDataProc(i + 2)
                                    ElseIf gArryAttID(i, 1) = 210 Then
                                        mintMotorNo = gArryDataProc(i + 2)
                                    ElseIf gArryAttID(i, 1) = 230 Then
                                        mintDriveNo = gArryDataProc(i + 2)
                                    End If
                                Next i
                                _Command9_4.BackColor = YellowColor
                                ComState = ComState + 1
                                ' mbParaInit makes the reply check count accepted replies in
                                ' gshtProgressCnt until state 261 clears it.
                                mbParaInit = True
                            End If
                        End If

                    Case 251
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 210
                            TxData(3) = mintMotorNo
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 252
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 230
                            TxData(3) = mintDriveNo
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 253
                        If TxFlag = 0 Then
                            ListTimer = Microsoft.VisualBasic.Timer
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 16
                            TxData(3) = 226
                            TxData(4) = 1
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 254
                        If TxFlag = 0 Then
                            ListTimer = Microsoft.VisualBasic.Timer
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 16
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 255
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = 77
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 256
                        If TxFlag = 0 Then
                            ' gshtArrIDCount is not reset in this sequence, so the first entry
                            ' sent is the one it holds on entry. State 257 steps it up to
                            ' UBound(gArryAttID).
                            subParaDataSend(gArryDataProc(gshtArrIDCount + 2), gArryAttID(gshtArrIDCount, 1))
                        End If

                    Case 257
                        If gshtArrIDCount < UBound(gArryAttID) Then
                            gshtArrIDCount = gshtArrIDCount + 1
                            ComState = ComState - 1
                        Else
                            ComState = ComState + 1
                        End If

                    Case 258
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 4
                            ' gshtSerialNo is the value kept from the last attribute 4 read in the
                            ' net data block, split into low and high bytes.
                            TxData(3) = gshtSerialNo And &HFF
                            TxData(4) = (gshtSerialNo And &HFF00S) \ &H100S
                            TxDataLength = 4
                            TxFlag = 1
                        End If

                    Case 259
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 31
                            TxData(3) = mintControlMode
                            TxDataLength = 3
                            TxFlag = 1
                        End If

                    Case 260
                        If TxFlag = 0 Then
                            ' gArryDataProc(3) acts as a flag. A 1 adds a write of attribute 17
                            ' with 1, and any other value goes straight to 261.
                            If gArryDataProc(3) = 1 Then
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 2
                                TxData(2) = 17
                                TxData(3) = 1
                                TxDataLength = 3
                                TxFlag = 1
                            Else
                                ComState = ComState + 1
                            End If
                        End If

                    Case 261
                        Me.Enabled = True
                        mbParaInit = False
                        _Command9_4.BackColor = Def_Color
                        ComState = 100

                    Case 270
                        ' Grid read. RW_Count and miCellindex are used as they stand on entry, so
                        ' they must be set before ParametersRequest 5 is raised. The progress bar
                        ' is sized to miParaCnt - 2 steps.
                        StartMessageSet(My.Resources.FRM_MAIN_MSG15, My.Resources.FRM_MAIN_MSG16)
                        Me.Enabled = False
                        gobjMsgbox.PrBarMSG2.Maximum = miParaCnt - 2
                        ComState = ComState + 1
                        btnImport.BackColor = YellowColor

                    Case 271
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 1
                            TxData(2) = RW_Count
                            TxDataLength = 2
                            TxFlag = 1
                        End If

                    Case 272
                        If RxData(1) = TxData(1) And RxData(2) = TxData(2) AndAlso RxDataLength >= 3 Then
                            ' Each good reply adds one row. miCellindex must equal the index of
                            ' that new row, which holds while it matches the row count before the
                            ' add. The DATAVALUE cell Tag keeps the raw value that state 281 sends
                            ' back, and the row Tag keeps the width in bytes.
                            ParaDataGrid.Rows.Add(1)
                            ParaDataGrid.Rows(miCellindex).Cells("DataID").Value = RW_Count.ToString
                            ParaDataGrid.Rows(miCellindex).Cells("ParameterName").Value = AttributeName(RW_Count)
                            ParaDataGrid.Rows(miCellindex).Cells("DATAVALUE").Value = GetData
                            ParaDataGrid.Rows(miCellindex).Cells("DATAVALUE").Tag = GetData
                            ParaDataGrid.Rows(miCellindex).Cells("DATATYPE").Value = My.Resources.FRM_MAIN_DEC
                            ' Unlike the list of state 30, the AttID_ setting here decides
                            ' editability regardless of gblnUsrMode. Rows that may not be edited
                            ' are greyed.
                            If mCurrentculture.Name = My.MyApplication.CU_JP Then
                                If My.Settings("AttID_" & VB.Format(RW_Count, "000")) = True Then
                                    ParaDataGrid.Rows(miCellindex).ReadOnly = False
                                Else
                                    ParaDataGrid.Rows(miCellindex).ReadOnly = True
                                    ParaDataGrid.Rows(miCellindex).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
                                End If
                            Else
                                If Settings_Us.Default("AttID_" & VB.Format(RW_Count, "000")) = True Then
                                    ParaDataGrid.Rows(miCellindex).ReadOnly = False
                                Else
                                    ParaDataGrid.Rows(miCellindex).ReadOnly = True
                                    ParaDataGrid.Rows(miCellindex).DefaultCellStyle.BackColor = System.Drawing.Color.LightGray
                                End If
                            End If
                            ParaDataGrid.Rows(miCellindex).Tag = RxDataLength - 2
                            miCellindex = miCellindex + 1
                            ' The values of attributes 4 and 5 are also kept in mSN and mMacID.
                            If RW_Count = 4 Then
                                mSN = GetData.ToString
                            ElseIf RW_Count = 5 Then
                                mMacID = GetData.ToString
                            End If
                        End If
                        gobjMsgbox.PrBarMSG2.PerformStep()
                        ' Failed reads still advance the progress bar. The loop ends after
                        ' attribute miParaCnt.
                        If RW_Count < miParaCnt Then
                            RW_Count = RW_Count + 1
                            ComState = ComState - 1
                        Else
                            EndMessageSet(My.Resources.FRM_MAIN_MSG17)
                            Me.Enabled = True
                            btnExclWrite.Enabled = True
                            btnExport.Enabled = True
                            btnImport.BackColor = Def_Color
                            ParametersRequest = 0
                            ComState = 100
                        End If

                    Case 280
                        StartMessageSet(My.Resources.FRM_MAIN_MSG18, My.Resources.FRM_MAIN_MSG19)
                        Me.Enabled = False
                        ' Grid write. Rows are handled at least 0.1 s apart through mobjWaitTimer,
                        ' and only rows whose attribute is enabled in the AttID_ settings are
                        ' written. State 283 ends with a write of attribute 17 and returns to 100
                        ' without waiting for that reply.
                        gobjMsgbox.PrBarMSG2.Maximum = ParaDataGrid.Rows.Count - 1
                        ComState = ComState + 1
                        btnExport.BackColor = YellowColor
                        mobjWaitTimer = Microsoft.VisualBasic.Timer

                    Case 281
                        If TxFlag = 0 Then
                            If Microsoft.VisualBasic.Timer - mobjWaitTimer > 0.1 Then
                                intDataId = ParaDataGrid.Rows(RW_Count).Cells("DataID").Value
                                If mCurrentculture.Name = My.MyApplication.CU_JP Then
                                    If My.Settings("AttID_" & VB.Format(intDataId, "000")) = True Then
                                        TxMessageID1 = 2
                                        TxMessageID2 = 5
                                        TxData(1) = 2
                                        TxData(2) = intDataId
                                        ' fncSendDataEdit is given the raw value kept in the
                                        ' cell's Tag, and its result becomes TxDataLength.
                                        TxDataLength = fncSendDataEdit(ParaDataGrid.Rows(RW_Count).Cells("DATAVALUE").Tag)
                                        TxFlag = 1
                                    Else
                                        ComState = ComState + 1
                                    End If
                                Else
                                    If Settings_Us.Default("AttID_" & VB.Format(intDataId, "000")) = True Then
                                        TxMessageID1 = 2
                                        TxMessageID2 = 5
                                        TxData(1) = 2
                                        TxData(2) = intDataId
                                        TxDataLength = fncSendDataEdit(ParaDataGrid.Rows(RW_Count).Cells("DATAVALUE").Tag)
                                        TxFlag = 1
                                    Else
                                        ComState = ComState + 1
                                    End If
                                End If
                                ' Restamped whether a frame was built or the row was skipped, so
                                ' the 0.1 s spacing restarts either way.
                                mobjWaitTimer = Microsoft.VisualBasic.Timer
                            End If
                        End If

                    Case 282
                        If RW_Count < ParaDataGrid.Rows.Count - 1 Then
                            RW_Count = RW_Count + 1
                            ComState = ComState - 1
                            gobjMsgbox.PrBarMSG2.PerformStep()
                            mobjWaitTimer = Microsoft.VisualBasic.Timer
                        Else
                            ComState = ComState + 1
                        End If
                        ' mbMacID follows the attribute of the last frame built. A drop right
                        ' after a write to attribute 5 therefore gets its own message.
                        If TxData(2) = 5 Then
                            mbMacID = True
                        Else
                            mbMacID = False
                        End If

                    Case 283
                        If TxFlag = 0 Then
                            TxMessageID1 = 2
                            TxMessageID2 = 5
                            TxData(1) = 2
                            TxData(2) = 17
                            TxData(3) = 1
                            TxDataLength = 3
                            TxFlag = 1
                            EndMessageSet(My.Resources.FRM_MAIN_MSG20)
                            Me.Enabled = True
                            ComState = 100
                            ParametersRequest = 0
                            btnExport.BackColor = Def_Color
                        End If

                    Case 285
                        ' Oscilloscope loop. Each pass requests attribute 43 and times it with the
                        ' Stopwatch, and the accepted reply moves ComState to 286.
                        If oscillofm.IsStart And Not oscillofm.IsDisposed Then
                            If TxFlag = 0 Then
                                starttime.Start()
                                TxMessageID1 = 2
                                TxMessageID2 = 5
                                TxData(1) = 1
                                TxData(2) = 43
                                TxDataLength = 6
                                TxFlag = 1
                            End If
                        ElseIf TxFlag = 0 Then
                            ' A request still out is answered first, and 286 then returns to 100.
                            ComState = 100
                        End If

                    Case 286
                        If oscillofm.IsStart And Not oscillofm.IsDisposed Then
                            ' GetData holds 48 bits. It is formatted as 12 hex digits and cut into
                            ' three 16-bit fields read as signed values. Example: 0x0001FFFE0010
                            ' gives PosData 1, VelData -2 and TlqData 16.
                            oscillofm.PosData = Convert.ToInt16(GetData.ToString("X12").Substring(0, 4), 16)
                            oscillofm.VelData = Convert.ToInt16(GetData.ToString("X12").Substring(4, 4), 16)
                            oscillofm.TlqData = Convert.ToInt16(GetData.ToString("X12").Substring(8, 4), 16)
                            oscillofm.TimeData = starttime.ElapsedMilliseconds
                            oscillofm.oshiroDataset()
                            ComState = 285
                        Else
                            ComState = 100
                        End If
                        ' Reset after every pass and started again by the next request in 285, so
                        ' TimeData is the time from building the request to decoding its reply.
                        starttime.Reset()
                End Select
            End If
        End If
    End Sub
End Class
