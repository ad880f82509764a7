Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>The start of the program, and the search, connection and watch of a drive.</summary>
Public Class LinkTests

    Private Shared ReadOnly IniFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Setting.ini")

    <Fact>
    Public Sub AdministratorStartShowsEveryPageReadsTheWorkbookAndCreatesTheIni()
        ' Deleted first so the later check shows the program writes the file itself; File.Delete
        ' does nothing when the file is already absent.
        File.Delete(IniFile)
        Using app As New App(True)
            Assert.Equal("MasterOfSVnetII - Version 1.00(Administrator)", app.Ask(Function() app.Main.Text))
            ' An administrator start shows eight pages; the user start below expects seven,
            ' without the inspection page.
            Assert.Equal(8, app.Ask(Function() app.Main.SSTab1.TabCount))
            Assert.True(app.Ask(Function() app.Main._Command9_4.Enabled))
            ' The global parameter table must already be filled once start-up is done.
            Assert.True(gDataPara.Length > 0)
            Assert.Equal("Start", app.Ask(Function() app.Main.Command1.Text))
        End Using
        ' This is checked after the Using block has disposed the app, so the setting may be
        ' written at start or at shutdown.
        Assert.Contains("COMPort=1", File.ReadAllText(IniFile))
    End Sub

    <Fact>
    Public Sub UserStartRemovesTheInspectionPageAndTheAdministratorButtons()
        Using app As New App(False)
            Assert.EndsWith("(User)", app.Ask(Function() app.Main.Text))
            Assert.Equal(7, app.Ask(Function() app.Main.SSTab1.TabCount))
            Assert.False(app.Ask(Function() app.Main.SSTab1.TabPages.Contains(app.Main._Tab_Inspection)))
            Assert.False(app.Ask(Function() app.Main._Command9_2.Enabled Or app.Main._Command9_4.Enabled))
            Assert.False(CBool(Settings_Us.Default("AttID_210")))
        End Using
    End Sub

    ''' <summary>A search while connected ends connected too.</summary>
    <Fact>
    Public Sub SearchFindsTheDrivesConnectsAndShowsTheirValues()
        ' The first argument lists the drive IDs on the link, so 1 and 5 give two drives. The
        ' second seeds values the program reads, and the test expects the 105 to be shown as 1.05.
        Using drive As New Drive("1,5", "4=16777300" & vbLf & "3=105"), app As New App(True)
            Assert.Equal("2 drive(s) found.", app.Connect())
            Assert.Equal("16777300 1.05", app.Ask(Function() app.Main.LblNetData(3).Text & " " & app.Main.LblNetData(4).Text))
            ' Polls until the watch has filled these fields from the drive after connecting.
            app.Until(Function() app.Main.Text5(4).Text = "240" And app.Main.Text5(3).Text = "35")
            Assert.Equal("Stop", app.Ask(Function() app.Main.Command1.Text))
            ' Blanks a shown value before searching again. The second search must still find both
            ' drives and leave the link started.
            app.Do(Sub() app.Main.LblNetData(3).Text = "")
            Assert.Equal("2 drive(s) found.", app.Connect())
            Assert.Equal("Stop", app.Ask(Function() app.Main.Command1.Text))
        End Using
    End Sub

    <Fact>
    Public Sub ASilentDriveDropsTheLink()
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            ' Once the drive stops answering, the program must report it and drop back to Start.
            drive.Halt()
            Assert.Equal("No response from the drive.", App.Answer())
            app.Until(Function() app.Main.Command1.Text = "Start")
        End Using
    End Sub

    <Fact>
    Public Sub TheNextStartOpensWhereTheLastClosed()
        ' X depends on the current second (60 to 119), so a position saved by an earlier run is
        ' unlikely to match by chance.
        Dim spot As New Drawing.Point(60 + Date.Now.Second, 80)
        Using app As New App(True)
            app.Do(Sub() app.Main.Location = spot)
        End Using
        Using app As New App(True)
            Assert.Equal(spot, app.Ask(Function() app.Main.Location))
        End Using
    End Sub

    <Fact>
    Public Sub PickingAFoundDriveOnTheMapSwitchesTheLinkToIt()
        Using drive As New Drive("1,5"), app As New App(True)
            app.Connect()
            Dim label As Control = app.Ask(Function() app.Main.MacIDInfGrp.Controls("lblMacId5"))
            ' Labels have no PerformClick, so the protected OnClick is called by reflection on the
            ' UI thread.
            app.Do(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(label, New Object() {EventArgs.Empty}))
            app.Until(Function() app.Main.LblNetData(0).Text = "5")
            ' The picked drive's label takes the same colour as Label13(0).
            Assert.Equal(app.Ask(Function() app.Main.Label13(0).BackColor), app.Ask(Function() label.BackColor))
        End Using
    End Sub

    <Fact>
    Public Sub TheAlarmPageListsTheDrivesAlarmHistory()
        Using drive As New Drive("1", "23=17" & vbLf & "24=33"), app As New App(True)
            app.Connect()
            ' Once the fourth history entry is filled, all four rows have been read.
            app.Until(Function() gstrAlarm(3) <> "")
            app.Do(Sub() app.Main.SSTab1.SelectedTab = app.Main._Tab_Alarm)
            ' Each row joins its number, code and name. The 17 and 33 seeded on the drive appear
            ' as the eight-digit hexadecimal codes 00000011 and 00000021, and empty slots show
            ' zeros with a blank name.
            Assert.Equal("1 00000011 Alarm 11|2 00000021 Alarm 21|3 00000000 |4 00000000 ", app.Ask(Function() String.Join("|", app.Main.LstAlarm.Items.Cast(Of ListViewItem).Select(Function(r) String.Join(" ", r.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(c) c.Text))))))
        End Using
    End Sub

End Class
