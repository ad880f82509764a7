' Routes keyboard and tab events on the main form into buttons and request flags. Each Enter
' handler maps its text box to one button, through the box's Tag or its control-array index, and
' raises that button's Click, so pressing Enter and clicking share one path. Tab changes and
' gain-set clicks do not act directly; they write FrontGroup, FrontRequest and ListIndex,
' form-level state shared with the rest of the class. ParaSetInit fills the 256-entry ParaDataInit
' flag table, and btntest_Click opens the frmoscillo dialog modally, reusing its form until it
' returns OK.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows 窗体设计器生成的代码 "
    ''' <summary>
    ''' Command14 is indexed directly with the Text2 control-array index, so the two arrays must
    ''' number their members the same way.
    ''' </summary>
    Public WithEvents Command14 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents Command16 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    ''' <summary>
    ''' Command3 and Command16 are reached by matching a text box's Tag against each index up to
    ''' Count - 1, so a Tag outside that range clicks nothing.
    ''' </summary>
    Public WithEvents Command3 As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
#End Region

    ''' <summary>
    ''' Writes every index from 0 to 255 explicitly, so ParaDataInit must hold at least 256 entries
    ''' and all earlier contents are replaced. The True entries form runs 5–12, 30–39, 50–66, 69–96,
    ''' 100–105, 110–111, 117–122, 126, 130–132, 140–149, 153 and 200–206; every other index is
    ''' False. To change one flag, edit its single line.
    ''' </summary>
    Private Sub ParaSetInit()
        ParaDataInit(0) = False
        ParaDataInit(1) = False
        ParaDataInit(2) = False
        ParaDataInit(3) = False
        ParaDataInit(4) = False
        ParaDataInit(5) = True
        ParaDataInit(6) = True
        ParaDataInit(7) = True
        ParaDataInit(8) = True
        ParaDataInit(9) = True
        ParaDataInit(10) = True
        ParaDataInit(11) = True
        ParaDataInit(12) = True
        ParaDataInit(13) = False
        ParaDataInit(14) = False
        ParaDataInit(15) = False
        ParaDataInit(16) = False
        ParaDataInit(17) = False
        ParaDataInit(18) = False
        ParaDataInit(19) = False
        ParaDataInit(20) = False
        ParaDataInit(21) = False
        ParaDataInit(22) = False
        ParaDataInit(23) = False
        ParaDataInit(24) = False
        ParaDataInit(25) = False
        ParaDataInit(26) = False
        ParaDataInit(27) = False
        ParaDataInit(28) = False
        ParaDataInit(29) = False
        ParaDataInit(30) = True
        ParaDataInit(31) = True
        ParaDataInit(32) = True
        ParaDataInit(33) = True
        ParaDataInit(34) = True
        ParaDataInit(35) = True
        ParaDataInit(36) = True
        ParaDataInit(37) = True
        ParaDataInit(38) = True
        ParaDataInit(39) = True
        ParaDataInit(40) = False
        ParaDataInit(41) = False
        ParaDataInit(42) = False
        ParaDataInit(43) = False
        ParaDataInit(44) = False
        ParaDataInit(45) = False
        ParaDataInit(46) = False
        ParaDataInit(47) = False
        ParaDataInit(48) = False
        ParaDataInit(49) = False
        ParaDataInit(50) = True
        ParaDataInit(51) = True
        ParaDataInit(52) = True
        ParaDataInit(53) = True
        ParaDataInit(54) = True
        ParaDataInit(55) = True
        ParaDataInit(56) = True
        ParaDataInit(57) = True
        ParaDataInit(58) = True
        ParaDataInit(59) = True
        ParaDataInit(60) = True
        ParaDataInit(61) = True
        ParaDataInit(62) = True
        ParaDataInit(63) = True
        ParaDataInit(64) = True
        ParaDataInit(65) = True
        ParaDataInit(66) = True
        ParaDataInit(67) = False
        ParaDataInit(68) = False
        ParaDataInit(69) = True
        ParaDataInit(70) = True
        ParaDataInit(71) = True
        ParaDataInit(72) = True
        ParaDataInit(73) = True
        ParaDataInit(74) = True
        ParaDataInit(75) = True
        ParaDataInit(76) = True
        ParaDataInit(77) = True
        ParaDataInit(78) = True
        ParaDataInit(79) = True
        ParaDataInit(80) = True
        ParaDataInit(81) = True
        ParaDataInit(82) = True
        ParaDataInit(83) = True
        ParaDataInit(84) = True
        ParaDataInit(85) = True
        ParaDataInit(86) = True
        ParaDataInit(87) = True
        ParaDataInit(88) = True
        ParaDataInit(89) = True
        ParaDataInit(90) = True
        ParaDataInit(91) = True
        ParaDataInit(92) = True
        ParaDataInit(93) = True
        ParaDataInit(94) = True
        ParaDataInit(95) = True
        ParaDataInit(96) = True
        ParaDataInit(97) = False
        ParaDataInit(98) = False
        ParaDataInit(99) = False
        ParaDataInit(100) = True
        ParaDataInit(101) = True
        ParaDataInit(102) = True
        ParaDataInit(103) = True
        ParaDataInit(104) = True
        ParaDataInit(105) = True
        ParaDataInit(106) = False
        ParaDataInit(107) = False
        ParaDataInit(108) = False
        ParaDataInit(109) = False
        ParaDataInit(110) = True
        ParaDataInit(111) = True
        ParaDataInit(112) = False
        ParaDataInit(113) = False
        ParaDataInit(114) = False
        ParaDataInit(115) = False
        ParaDataInit(116) = False
        ParaDataInit(117) = True
        ParaDataInit(118) = True
        ParaDataInit(119) = True
        ParaDataInit(120) = True
        ParaDataInit(121) = True
        ParaDataInit(122) = True
        ParaDataInit(123) = False
        ParaDataInit(124) = False
        ParaDataInit(125) = False
        ParaDataInit(126) = True
        ParaDataInit(127) = False
        ParaDataInit(128) = False
        ParaDataInit(129) = False
        ParaDataInit(130) = True
        ParaDataInit(131) = True
        ParaDataInit(132) = True
        ParaDataInit(133) = False
        ParaDataInit(134) = False
        ParaDataInit(135) = False
        ParaDataInit(136) = False
        ParaDataInit(137) = False
        ParaDataInit(138) = False
        ParaDataInit(139) = False
        ParaDataInit(140) = True
        ParaDataInit(141) = True
        ParaDataInit(142) = True
        ParaDataInit(143) = True
        ParaDataInit(144) = True
        ParaDataInit(145) = True
        ParaDataInit(146) = True
        ParaDataInit(147) = True
        ParaDataInit(148) = True
        ParaDataInit(149) = True
        ParaDataInit(150) = False
        ParaDataInit(151) = False
        ParaDataInit(152) = False
        ParaDataInit(153) = True
        ParaDataInit(154) = False
        ParaDataInit(155) = False
        ParaDataInit(156) = False
        ParaDataInit(157) = False
        ParaDataInit(158) = False
        ParaDataInit(159) = False
        ParaDataInit(160) = False
        ParaDataInit(161) = False
        ParaDataInit(162) = False
        ParaDataInit(163) = False
        ParaDataInit(164) = False
        ParaDataInit(165) = False
        ParaDataInit(166) = False
        ParaDataInit(167) = False
        ParaDataInit(168) = False
        ParaDataInit(169) = False
        ParaDataInit(170) = False
        ParaDataInit(171) = False
        ParaDataInit(172) = False
        ParaDataInit(173) = False
        ParaDataInit(174) = False
        ParaDataInit(175) = False
        ParaDataInit(176) = False
        ParaDataInit(177) = False
        ParaDataInit(178) = False
        ParaDataInit(179) = False
        ParaDataInit(180) = False
        ParaDataInit(181) = False
        ParaDataInit(182) = False
        ParaDataInit(183) = False
        ParaDataInit(184) = False
        ParaDataInit(185) = False
        ParaDataInit(186) = False
        ParaDataInit(187) = False
        ParaDataInit(188) = False
        ParaDataInit(189) = False
        ParaDataInit(190) = False
        ParaDataInit(191) = False
        ParaDataInit(192) = False
        ParaDataInit(193) = False
        ParaDataInit(194) = False
        ParaDataInit(195) = False
        ParaDataInit(196) = False
        ParaDataInit(197) = False
        ParaDataInit(198) = False
        ParaDataInit(199) = False
        ParaDataInit(200) = True
        ParaDataInit(201) = True
        ParaDataInit(202) = True
        ParaDataInit(203) = True
        ParaDataInit(204) = True
        ParaDataInit(205) = True
        ParaDataInit(206) = True
        ParaDataInit(207) = False
        ParaDataInit(208) = False
        ParaDataInit(209) = False
        ParaDataInit(210) = False
        ParaDataInit(211) = False
        ParaDataInit(212) = False
        ParaDataInit(213) = False
        ParaDataInit(214) = False
        ParaDataInit(215) = False
        ParaDataInit(216) = False
        ParaDataInit(217) = False
        ParaDataInit(218) = False
        ParaDataInit(219) = False
        ParaDataInit(220) = False
        ParaDataInit(221) = False
        ParaDataInit(222) = False
        ParaDataInit(223) = False
        ParaDataInit(224) = False
        ParaDataInit(225) = False
        ParaDataInit(226) = False
        ParaDataInit(227) = False
        ParaDataInit(228) = False
        ParaDataInit(229) = False
        ParaDataInit(230) = False
        ParaDataInit(231) = False
        ParaDataInit(232) = False
        ParaDataInit(233) = False
        ParaDataInit(234) = False
        ParaDataInit(235) = False
        ParaDataInit(236) = False
        ParaDataInit(237) = False
        ParaDataInit(238) = False
        ParaDataInit(239) = False
        ParaDataInit(240) = False
        ParaDataInit(241) = False
        ParaDataInit(242) = False
        ParaDataInit(243) = False
        ParaDataInit(244) = False
        ParaDataInit(245) = False
        ParaDataInit(246) = False
        ParaDataInit(247) = False
        ParaDataInit(248) = False
        ParaDataInit(249) = False
        ParaDataInit(250) = False
        ParaDataInit(251) = False
        ParaDataInit(252) = False
        ParaDataInit(253) = False
        ParaDataInit(254) = False
        ParaDataInit(255) = False
    End Sub

    ''' <summary>
    ''' Enter (character 13) in one of the three Text1 boxes clicks the Command16 button whose index
    ''' equals the box's Tag, e.g. a box tagged "2" clicks Command16(2). An empty box or any other
    ''' key does nothing. Because And does not short-circuit, the text is compared even when the key
    ''' is not Enter.
    ''' </summary>
    Private Sub Text1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _Text1_0.KeyPress, _Text1_1.KeyPress, _Text1_2.KeyPress
        Dim Index As Integer
        Dim textitem As TextBox
        textitem = CType(sender, TextBox)
        If e.KeyChar = Chr(13) And textitem.Text <> String.Empty Then
            For Index = 0 To Command16.Count - 1
                ' Char.IsNumber only inspects the first character of the Tag, converted to a
                ' string under Option Strict Off, and skips a Tag that does not start with a
                ' digit. A numeric Tag at or above Command16.Count matches no Index, so nothing is
                ' clicked.
                If Char.IsNumber(textitem.Tag, 0) Then
                    If Index = CInt(textitem.Tag) Then
                        Command16(Index).PerformClick()
                        Exit For
                    End If
                End If
            Next Index
        End If
    End Sub

    ''' <summary>
    ''' Same Enter-to-click mapping for the seven Text3 boxes onto Command3, but without the digit
    ''' check or Exit For. CInt(Tag) is evaluated on every pass and must convert. Only one Index can
    ''' equal the Tag, so at most one button is clicked.
    ''' </summary>
    Private Sub Text3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _Text3_6.KeyPress, _Text3_5.KeyPress, _Text3_4.KeyPress, _Text3_3.KeyPress, _Text3_2.KeyPress, _Text3_1.KeyPress, _Text3_0.KeyPress
        Dim Index As Integer
        Dim textitem As TextBox
        textitem = CType(sender, TextBox)
        If e.KeyChar = Chr(13) And textitem.Text <> String.Empty Then
            For Index = 0 To Command3.Count - 1
                If Index = CInt(textitem.Tag) Then
                    Command3(Index).PerformClick()
                End If
            Next Index
        End If
    End Sub

    ''' <summary>
    ''' Enter in a Text6 box clicks the mGainSet entry whose index equals its Tag. The loop bound
    ''' comes from mGainCommand.Length, not from mGainSet, so mGainSet needs at least as many
    ''' entries as mGainCommand for every Tag in that range to be clickable.
    ''' </summary>
    Private Sub Text6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _Text6_3.KeyPress, _Text6_2.KeyPress, _Text6_4.KeyPress, _Text6_1.KeyPress, _Text6_6.KeyPress, _Text6_5.KeyPress, _Text6_0.KeyPress
        Dim Index As Integer
        Dim textitem As TextBox
        textitem = CType(sender, TextBox)
        If e.KeyChar = Chr(13) And textitem.Text <> String.Empty Then
            For Index = 0 To mGainCommand.Length - 1
                If Index = CInt(textitem.Tag) Then
                    mGainSet(Index).PerformClick()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Tag-based handlers, the index comes from the box's position in the Text2 control
    ''' array, so Text2(i) drives Command14(i). GetIndex runs before the key test, on every
    ''' keypress.
    ''' </summary>
    Private Sub Text2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _Text2_9.KeyPress, _Text2_8.KeyPress, _Text2_7.KeyPress, _Text2_6.KeyPress, _Text2_5.KeyPress, _Text2_4.KeyPress, _Text2_3.KeyPress, _Text2_2.KeyPress, _Text2_1.KeyPress, _Text2_0.KeyPress
        Dim Index As Integer
        Dim textitem As TextBox
        textitem = CType(sender, TextBox)
        Index = Text2.GetIndex(textitem)
        If e.KeyChar = Chr(13) And textitem.Text <> String.Empty Then
            ' When the Command14 button is disabled, Enter in its box has no effect.
            If Command14(Index).Enabled Then
                Command14(Index).PerformClick()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every tab switch goes through TabChanged, whether the user picks the tab or code sets
    ''' SelectedIndex to a new value.
    ''' </summary>
    Private Sub cmdTab_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTab.SelectedIndexChanged
        TabChanged()
    End Sub

    ''' <summary>
    ''' Tabs are folded into three groups by SelectedIndex Mod 3, so tabs 0 and 3 share group 0,
    ''' tabs 1 and 4 share group 1, and tabs 2 and 5 share group 2. VB's Mod keeps the dividend's
    ''' sign, so a SelectedIndex of -1 (no tab selected) gives -1 and falls into the Else branch.
    ''' Groups 0 and 1 reset their read button's caption and set FrontRequest to 1; the last group
    ''' sets it to 0.
    ''' </summary>
    Private Sub TabChanged()
        FrontGroup = cmdTab.SelectedIndex
        FrontGroup = FrontGroup Mod 3
        If FrontGroup = 0 Then
            Command13.Text = My.Resources.FRM_MAIN_READ
            FrontRequest = 1
        ElseIf FrontGroup = 1 Then
            btnGain.Text = My.Resources.FRM_MAIN_READ
            FrontRequest = 1
        Else
            ' Reloads the three Text7 boxes from ServoData, MonitorID and MonitorData and resets
            ' their background to WhiteColor. Returning to this tab therefore discards any edits
            ' or other background color left in those boxes.
            _Text7_0.Text = ServoData
            _Text7_1.Text = MonitorID
            _Text7_2.Text = MonitorData
            _Text7_0.BackColor = WhiteColor
            _Text7_1.BackColor = WhiteColor
            _Text7_2.BackColor = WhiteColor
            btnMessage.Text = My.Resources.FRM_MAIN_READ
            FrontRequest = 0
        End If
    End Sub

    ''' <summary>
    ''' Index comes from the clicked button's Tag, converted to Short by late binding, and selects
    ''' the matching mGainCommand row. When that row's text is empty nothing changes, and any
    ''' pending FrontRequest stays as it was. Otherwise FrontRequest 2 is raised with ListIndex
    ''' naming the row; for example, a button whose Tag is 3, with text present in row 3, sets
    ''' FrontRequest = 2 and ListIndex = 3.
    ''' </summary>
    Private Sub btnGainSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGainSet_0.Click, btnGainSet_1.Click, btnGainSet_2.Click, btnGainSet_3.Click, btnGainSet_4.Click, btnGainSet_5.Click, btnGainSet_6.Click
        Dim Index As Short
        Dim btnitem As Button
        btnitem = CType(sender, Button)
        Index = btnitem.Tag
        If mGainCommand(Index).Text <> String.Empty Then
            FrontRequest = 2
            ListIndex = Index
        End If
    End Sub

    ''' <summary>
    ''' The members are 1, 2, 4 and 6, not a contiguous range, so an Edit converted from an integer
    ''' such as 3 or 5 matches no member.
    ''' </summary>
    Enum Edit As Integer
        ToData1 = 1
        ToData2 = 2
        ToData4 = 4
        ToData6 = 6
    End Enum

    Private Sub btntest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntest.Click
        ' RW_Count1 is set to 4 before the dialog opens, so the value is already in place while
        ' the modal form runs.
        RW_Count1 = 4
        ' oscillofm must already hold a form before the first click, or IsDisposed throws. A form
        ' that was disposed cannot be shown again, so a fresh one is built.
        If oscillofm.IsDisposed Then
            oscillofm = New frmoscillo
        End If
        ' ShowDialog blocks until the form closes. A form closed after ShowDialog is hidden, not
        ' disposed, so on any result other than OK the next click shows the same instance again
        ' with its state intact. Only an OK result disposes it, and only then does the next click
        ' get a fresh form.
        If Windows.Forms.DialogResult.OK = oscillofm.ShowDialog() Then
            oscillofm.Dispose()
        End If
    End Sub
End Class
