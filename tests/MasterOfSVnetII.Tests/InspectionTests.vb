Imports System.IO
Imports Xunit

''' <summary>The inspection: limits file, run, verdicts and report.</summary>
Public Class InspectionTests

    ''' <summary>
    ''' Connects, opens the inspection page and loads a limits file: 31 lines value,max,min (voltage 2, current 7,
    ''' self-diagnosis 5, torque 7, velocity 7, position 2, brake 1); self-diagnosis wants 163 within 110..130.
    ''' </summary>
    Private Shared Sub LoadLimits(ByVal app As App, ByVal drive As Drive)
        Dim lines() As String = Enumerable.Repeat("0,0,0", 31).ToArray()
        lines(10) = "120,130,110" : lines(11) = "-120,-110,-130" : lines(12) = "240,250,230" : lines(13) = "-240,-230,-250" : lines(30) = "500,0,0"
        ' The file is written in drive.Folder, which InspectionPage places in txtSTDFile before
        ' Command10 opens the dialog.
        File.WriteAllLines(Path.Combine(drive.Folder, "limits.std"), lines)
        InspectionPage(app, drive)
        app.Do(Sub() app.Main.Command10.PerformClick())
        App.Choose("limits.std")
        ' The label shows the name in full-width characters, so the expected suffix is converted
        ' with StrConv Wide.
        app.Until(Function() app.Main.lblInspFileName.Text.EndsWith(StrConv("limits.std", VbStrConv.Wide)))
    End Sub

    Private Shared Sub InspectionPage(ByVal app As App, ByVal drive As Drive)
        app.Connect()
        app.Do(Sub()
                   ' Both the limits and the report folders point at the drive's temporary folder,
                   ' so the files end up there and are deleted with it.
                   app.Main.txtSTDFile.Text = drive.Folder
                   app.Main.txtRPTFile.Text = drive.Folder
                   app.Main.SSTab1.SelectedTab = app.Main._Tab_Inspection
               End Sub)
    End Sub

    ''' <summary>Ticks the items and starts the run.</summary>
    Private Shared Sub Run(ByVal app As App, ByVal ParamArray items() As Short)
        ' The items are ticked and Start is clicked in one call on the main thread.
        app.Do(Sub()
                   For Each i As Short In items
                       app.Main.Check3(i).Checked = True
                   Next
                   app.Main.Command8.PerformClick()
               End Sub)
    End Sub

    <Fact>
    Public Sub RunJudgesEachTickedItemAndWritesTheReport()
        Using drive As New Drive("1", "256=300"), app As New App(True)
            LoadLimits(app, drive)
            ' Items 2 and 6 are judged. Item 7 asks for the report, so two message boxes and a
            ' save dialog come before the closing box.
            Run(app, 2, 6, 7)
            ' Command8 reads Stop while a run is in progress.
            app.Until(Function() app.Main.Command8.Text = "Stop")
            App.Answer(seconds:=30) ' connect only the inspected drive
            App.Answer(seconds:=30) ' the results are saved
            App.Choose("a.rpt")
            Assert.StartsWith("検査終了", App.Answer(seconds:=60))
            Assert.Equal("OK", app.Ask(Function() app.Main.Label13(2).Text))
            Assert.Equal("NG", app.Ask(Function() app.Main.Label13(6).Text))
            ' Item 6 fails, so the overall verdict is NG even though item 2 passes.
            Assert.Equal("NG", app.Ask(Function() app.Main.ToolStripStatusLabel1.Text))
            Assert.Equal("Start", app.Ask(Function() app.Main.Command8.Text))
            Assert.Contains("Minimum torque =200", File.ReadAllText(Path.Combine(drive.Folder, "a.rpt")))
        End Using
    End Sub

    <Fact>
    Public Sub RunIsRefusedWithoutALimitsFile()
        Using drive As New Drive(), app As New App(True)
            InspectionPage(app, drive)
            Run(app, 2)
            ' The refusal comes before any run starts, so the button never turns to Stop.
            Assert.Equal("Open a limits file first.", App.Answer())
            Assert.Equal("Start", app.Ask(Function() app.Main.Command8.Text))
            ' With no run, item 2 shows no verdict.
            Assert.False(app.Ask(Function() app.Main.Label13(2).Visible))
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsTheInspection()
        Using drive As New Drive(), app As New App(True)
            LoadLimits(app, drive)
            Run(app, 0)
            ' The first box of the run is answered. Command8 is then clicked again, which stops
            ' the run.
            App.Answer()
            app.Do(Sub() app.Main.Command8.PerformClick())
            Assert.Equal("検査を中止します。", App.Answer())
            Assert.Equal("Start", app.Ask(Function() app.Main.Command8.Text))
        End Using
    End Sub

    ''' <summary>A reading on a limit passes, one beyond it fails, and the overall verdict follows (Make report is no item of it).</summary>
    <Theory>
    <InlineData(130, "OK", True)>
    <InlineData(131, "NG", False)>
    <InlineData(110, "OK", False)>
    <InlineData(109, "NG", False)>
    Public Sub ItemJudgementOnTheLimits(ByVal reading As Integer, ByVal verdict As String, ByVal report As Boolean)
        ' The drive reports the reading for key 163. Against the 110..130 limits, 130 and 110 pass
        ' while 131 and 109 fail.
        Using drive As New Drive("1", "163=" & reading), app As New App(True)
            LoadLimits(app, drive)
            ' When the report is ticked, the two boxes and the save dialog must be handled before
            ' the closing box. The verdict still follows item 2 alone, so reading 130 with the
            ' report gives OK.
            Run(app, If(report, {2S, 7S}, {2S}))
            If report Then
                App.Answer(seconds:=30)
                App.Answer(seconds:=30)
                App.Choose("a.rpt")
            End If
            App.Answer(seconds:=60)
            Assert.Equal(verdict, app.Ask(Function() app.Main.Label13(2).Text))
            Assert.Equal(verdict, app.Ask(Function() app.Main.ToolStripStatusLabel1.Text))
        End Using
    End Sub

End Class
