Imports System.Windows.Forms
Imports Xunit

''' <summary>The Basic page: servo I/O, motion and gain values, servo message, basic settings, input checks.</summary>
Public Class BasicPageTests

    ''' <summary>
    ''' Ticks boxes 0, 2 and 8 and clicks the write button. It then waits until box 2 has unticked
    ''' itself and Label6(0) reads ON, while boxes 0 and 8 must stay ticked. Finally it reads
    ''' parameter 30 through the parameter page; the expected 2053 is 2048 + 4 + 1.
    ''' </summary>
    <Fact>
    Public Sub WriteIOSendsTheTickedBitsAndUnticksTheOneShotBoxes()
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            app.Do(Sub()
                       app.Main.Check1(0).Checked = True
                       app.Main.Check1(2).Checked = True
                       app.Main.Check1(8).Checked = True
                       app.Main._Command12_0.PerformClick()
                   End Sub)
            app.Until(Function() Not app.Main.Check1(2).Checked And app.Main.Label6(0).Text = "ON")
            Assert.True(app.Ask(Function() app.Main.Check1(0).Checked And app.Main.Check1(8).Checked))
            ParameterPageTests.ReadPage(app, 30)
            Assert.Equal("2053", app.Ask(Function() app.Main.Text2(0).Text))
        End Using
    End Sub

    <Fact>
    Public Sub EnterInAMotionBoxWritesItAndReadReadsItBack()
        ' Waits for Text3(6) to fill, so the reads that follow connecting are done before a box is
        ' typed into. Enter writes -5000 and the box turns BlueColor. Clearing the box and
        ' clicking Command13 must then read -5000 back from the drive.
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            app.Until(Function() app.Main.Text3(6).Text <> "")
            app.Do(Sub() app.Main.Text3(0).Text = "-5000")
            app.Press(app.Main.Text3(0), ChrW(13))
            app.Until(Function() app.Main.Text3(0).BackColor = BlueColor)
            app.Do(Sub()
                       app.Main.Text3(0).Text = ""
                       app.Main.Command13.PerformClick()
                   End Sub)
            app.Until(Function() app.Main.Text3(0).Text = "-5000")
            ' Control.OnClick is protected, so it is called by reflection to stand for a user's
            ' click on the frame. The click must relabel Label10(0) and bring 100 into _Text6_0.
            app.Do(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app.Main.Frame2, New Object() {EventArgs.Empty}))
            Assert.Equal("Kp1 (1/sec)", app.Ask(Function() app.Main.Label10(0).Text))
            app.Until(Function() app.Main._Text6_0.Text = "100")
        End Using
    End Sub

    <Fact>
    Public Sub AGainWrittenReadsBack()
        ' After the gain tab is selected, _Text6_6 filling shows the tab's read has finished. Gain
        ' 1 is written with its own set button and read back with btnGain after the box is
        ' cleared, the same write, clear and read pattern as the motion test.
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            app.Until(Function() app.Main.Text3(6).Text <> "")
            app.Do(Sub() app.Main.cmdTab.SelectedTab = app.Main.gainTab)
            app.Until(Function() app.Main._Text6_6.Text <> "")
            app.Do(Sub()
                       app.Main._Text6_1.Text = "77"
                       app.Main.btnGainSet_1.PerformClick()
                   End Sub)
            app.Until(Function() app.Main._Text6_1.BackColor = BlueColor)
            app.Do(Sub()
                       app.Main._Text6_1.Text = ""
                       app.Main.btnGain.PerformClick()
                   End Sub)
            app.Until(Function() app.Main._Text6_1.Text = "77")
        End Using
    End Sub

    <Fact>
    Public Sub AServoMessageShowsTheMonitoredValue()
        ' The drive is built with "1" and "33=4321". Message 0 with the number 33 must bring the
        ' drive's 4321 into _Text7_2.
        Using drive As New Drive("1", "33=4321"), app As New App(True)
            app.Connect()
            app.Do(Sub()
                       app.Main.cmdTab.SelectedTab = app.Main.messageTab
                       app.Main._Text7_0.Text = "0"
                       app.Main._Text7_1.Text = "33"
                       app.Main.btnMessage.PerformClick()
                   End Sub)
            app.Until(Function() app.Main._Text7_2.Text = "4321")
        End Using
    End Sub

    <Fact>
    Public Sub AControlModeFromTheMenuIsWrittenByEnterAndReadBack()
        ' The menu item must put 13 into _Text1_0 and move the check mark from CntSelect1 to
        ' CntSelect7. Enter then writes 13, and Command17 reads it back after the box is cleared.
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            app.Until(Function() app.Main.Text1(2).Text <> "")
            app.Do(Sub() app.Main.CntSelect7.PerformClick())
            Assert.Equal("13", app.Ask(Function() app.Main._Text1_0.Text))
            Assert.True(app.Ask(Function() app.Main.CntSelect7.Checked And Not app.Main.CntSelect1.Checked))
            app.Press(app.Main._Text1_0, ChrW(13))
            app.Until(Function() app.Main._Text1_0.BackColor = BlueColor)
            app.Do(Sub()
                       app.Main._Text1_0.Text = ""
                       app.Main.Command17.PerformClick()
                   End Sub)
            app.Until(Function() app.Main._Text1_0.Text = "13")
        End Using
    End Sub

    ''' <summary>fncIsInteger (negatives only where allowed, no overflow) and fncIsDataCheck (signed decimal or hex).</summary>
    <Fact>
    Public Sub AWrongCharacterTypedIsTakenBack()
        ' Needs no drive: each case only sets a box's text and checks what the box keeps, with
        ' chkTglNum1 ticked throughout.
        Using app As New App(True)
            Dim m As frmMain = app.Main
            app.Do(Sub() m.chkTglNum1.Checked = True)
            ' Rows are (box, typed text, text kept). "3000000000" loses its last digit because
            ' 3,000,000,000 is above 2,147,483,647. A lone "-" is kept in _Text3_0 and _Text2_0
            ' but removed from _Text1_1. A "-" after digits ("5-") is removed. In _Text2_1, "1f"
            ' passes as hex but "G" and a minus do not.
            Dim cases(,) As Object = {{m._Text3_0, "12a", "12"}, {m._Text3_0, "-", "-"}, {m._Text3_0, "3000000000", "300000000"},
                {m._Text1_1, "-", ""}, {m.Text4, "1.5", "1"},
                {m._Text2_0, "-", "-"}, {m._Text2_0, "-12x", "-12"}, {m._Text2_0, "5-", "5"},
                {m._Text2_1, "-1", ""}, {m._Text2_1, "1fG", "1f"}}
            For i As Integer = 0 To cases.GetUpperBound(0)
                Dim box As TextBox = CType(cases(i, 0), TextBox)
                Dim typed As String = CStr(cases(i, 1))
                app.Do(Sub() box.Text = typed)
                Assert.Equal(cases(i, 2), app.Ask(Function() box.Text))
            Next
        End Using
    End Sub

    ''' <summary>fncSendDataEdit: the value little-endian into TxData(3..6), the length without high zero bytes.</summary>
    <Theory>
    <InlineData(300, 4, "2C-01-00-00")>
    <InlineData(0, 2, "00-00-00-00")>
    <InlineData(-1, 6, "FF-FF-FF-FF")>
    <InlineData(65536, 5, "00-00-01-00")>
    Public Sub SendDataEditDropsTheHighZeroBytes(ByVal value As Integer, ByVal length As Integer, ByVal bytes As String)
        ' TxData is read right after the call, so it holds what this call wrote. The length is 2
        ' plus the bytes up to the highest non-zero one: 300 is 0x012C, two bytes, giving 4. 65536
        ' is 0x010000, three bytes, giving 5. 0 has none and gives 2. -1 fills all four bytes and
        ' gives 6.
        Assert.Equal(length, App.Member("fncSendDataEdit", value))
        Assert.Equal(bytes, BitConverter.ToString(TxData, 3, 4))
    End Sub

End Class
