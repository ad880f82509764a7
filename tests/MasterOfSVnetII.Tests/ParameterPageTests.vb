Imports Xunit

''' <summary>The Parameters page: read ten rows, write and read one, hex/dec, save, initialise.</summary>
Public Class ParameterPageTests

    ''' <summary>The user opens the Parameters page, waits for its first read, types the start ID and waits for its ten rows.</summary>
    Friend Shared Sub ReadPage(ByVal app As App, ByVal start As Integer)
        app.Do(Sub() app.Main.SSTab1.SelectedTab = app.Main._Tab_Parameters)
        ' Waits for the tenth row of the read the page makes on opening. The rows checked later
        ' then come from the typed start and not from that read.
        app.Until(Function() app.Main.Text2(9).Text <> "")
        app.Do(Sub() app.Main.Text4.Text = start.ToString)
        ' Done when the last row is named after start + 9 (169 for 160) and the read button is
        ' back to Def_Color.
        app.Until(Function() app.Main.Label7(9).Text = AttributeName(start + 9) And app.Main._Command9_1.BackColor = Def_Color)
    End Sub

    <Fact>
    Public Sub AStartIdReadsTenRowsAndNoneBeyondTheLastId()
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            ReadPage(app, 160)
            Assert.Equal("Drive Temperature", app.Ask(Function() app.Main.Label7(0).Text))
            Assert.Equal("35", app.Ask(Function() app.Main.Text2(0).Text))
            Assert.Equal("-120", app.Ask(Function() app.Main.Text2(4).Text))
            ' From 250 only six IDs remain (250 to 255), so row 6 onwards must stay blank and row
            ' 9's button disabled.
            app.Do(Sub() app.Main.Text4.Text = "250")
            app.Until(Function() app.Main.Label7(6).Text = "")
            Assert.Equal("Attribute #255", app.Ask(Function() app.Main.Label7(5).Text))
            Assert.False(app.Ask(Function() app.Main.Command14(9).Enabled Or app.Main.Text2(9).Text <> ""))
        End Using
    End Sub

    <Fact>
    Public Sub ARowWrittenInHexReadsBackInDecimal()
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            ReadPage(app, 33)
            ' Unchecked, the toggle reads DEC. Checking it shows this row's value, 1000, as four
            ' hex digits, 03E8.
            Assert.Equal("DEC", app.Ask(Function() app.Main.chkTglNum0.Text))
            app.Do(Sub() app.Main.chkTglNum0.Checked = True)
            Assert.Equal("03E8", app.Ask(Function() app.Main.Text2(0).Text))
            ' FC18 at this two-byte width is 64536 - 65536 = -1000. Enter writes it, and BlueColor
            ' marks the write as done.
            app.Do(Sub() app.Main.Text2(0).Text = "FC18")
            app.Press(app.Main.Text2(0), ChrW(13))
            app.Until(Function() app.Main.Text2(0).BackColor = BlueColor)
            ' Back in decimal, the field is blanked before the row's read button is pressed, so
            ' the -1000 awaited must come from the drive.
            app.Do(Sub()
                       app.Main.chkTglNum0.Checked = False
                       app.Main.Text2(0).Text = ""
                       app.Main.Command15(0).PerformClick()
                   End Sub)
            app.Until(Function() app.Main.Text2(0).Text = "-1000")
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesTheDriveMemory()
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            app.Do(Sub()
                       app.Main.SSTab1.SelectedTab = app.Main._Tab_Parameters
                       app.Main._Command9_3.PerformClick()
                   End Sub)
            ' Waiting for yellow first proves the save started; Def_Color alone could match before
            ' the click took effect.
            app.Until(Function() app.Main._Command9_3.BackColor = YellowColor)
            app.Until(Function() app.Main._Command9_3.BackColor = Def_Color)
        End Using
    End Sub

    <Fact>
    Public Sub InitialiseResetsTheDriveAndKeepsItsSerialNumber()
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            ReadPage(app, 4)
            app.Do(Sub() app.Main._Command9_2.PerformClick())
            app.Until(Function() app.Main._Command9_2.BackColor = YellowColor)
            app.Until(Function() app.Main._Command9_2.BackColor = Def_Color)
            app.Do(Sub()
                       ' Row 0 holds ID 4. Blanking it before the read makes the awaited 1234 a
                       ' fresh value from the drive after the initialise.
                       app.Main.Text2(0).Text = ""
                       app.Main._Command15_0.PerformClick()
                   End Sub)
            app.Until(Function() app.Main.Text2(0).Text = "1234")
            ' ID 210 is expected to read 2 once the initialise has run.
            app.Do(Sub() app.Main.Text4.Text = "210")
            app.Until(Function() app.Main.Text2(0).Text = "2")
        End Using
    End Sub

    ''' <summary>funcDecToHex, funcHexToDec (of a number or decimal text) and funcHexToDec2 on each width, both signs.</summary>
    <Theory>
    <InlineData(-1L, 1, "FF")>
    <InlineData(127L, 1, "7F")>
    <InlineData(-32768L, 2, "8000")>
    <InlineData(100L, 2, "0064")>
    <InlineData(-1000L, 4, "FFFFFC18")>
    <InlineData(2147483647L, 4, "7FFFFFFF")>
    <InlineData(-2L, 6, "FFFFFFFFFFFE")>
    <InlineData(78187493530L, 6, "00123456789A")>
    Public Sub HexAndDecimalConvertAtTheRowWidth(ByVal value As Long, ByVal width As Integer, ByVal hex As String)
        ' The hex text has two digits per byte of width, so width 6 gives 12 digits, with
        ' negatives in two's complement.
        Assert.Equal(hex, App.Member("funcDecToHex", value, CByte(width)))
        Assert.Equal(value, App.Member("funcHexToDec2", hex, CByte(width)))
        ' Convert.ToInt64 yields the unsigned value: FF is 255 and FFFFFFFFFFFE is
        ' 281474976710654. At the given width these must come back as -1 and -2.
        Assert.Equal(value, App.Member("funcHexToDec", Convert.ToInt64(hex, 16), CByte(width)))
        ' Decimal text must come back as the same number.
        Assert.Equal(value, App.Member("funcHexToDec", value.ToString(), CByte(width)))
    End Sub

End Class
