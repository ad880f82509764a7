Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>The program page: edit a step, store the program in the drive, run it, save and load it.</summary>
Public Class ProgramTests

    ''' <summary>Clicks step n's number, picks the command kind (0 none, 1 Move, 2 Repeat, 3 END) in frmProg, fills it and answers it.</summary>
    Private Shared Sub EditStep(ByVal app As App, ByVal n As Short, ByVal kind As Short, ByVal fill As Action(Of frmProg), Optional ByVal ok As Boolean = True)
        ' The click handler does not return until frmProg is answered, since completion is awaited
        ' only after OK or Cancel. So the reflective OnClick call (Labels have no PerformClick) is
        ' posted with BeginInvoke instead of being run and awaited.
        Dim click As IAsyncResult = app.Main.BeginInvoke(New Action(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(app.Main.Label3(n), {EventArgs.Empty})))
        Dim dlg As frmProg = Nothing
        ' Polls until the dialog exists and is shown before acting on it.
        App.WaitFor(Function()
                        dlg = App.Find(Of frmProg)()
                        Return dlg IsNot Nothing AndAlso dlg.Visible
                    End Function)
        App.Act(dlg, Sub()
                         ' The kind is picked before fill runs, so fill sees the frames enabled
                         ' for that kind.
                         dlg.Option1(kind).PerformClick()
                         fill(dlg)
                         If ok Then dlg.cmdOK.PerformClick() Else dlg.cmdCancel.PerformClick()
                     End Sub)
        ' EndInvoke collects the posted click, so an exception thrown in the handler surfaces in
        ' the test.
        App.WaitFor(Function() click.IsCompleted)
        app.Main.EndInvoke(click)
    End Sub

    Private Shared Sub MoveStep(ByVal dlg As frmProg, ByVal distance As String, ByVal velocity As String, ByVal accel As String, ByVal dwell As String)
        ' Option2(0) gives a positive distance, listed as Move +; the theory below shows
        ' Option2(1) giving Move -.
        dlg.Option2(0).PerformClick()
        dlg.Text1(0).Text = distance
        dlg.Text1(1).Text = velocity
        dlg.Text1(2).Text = accel
        dlg.Text3.Text = dwell
    End Sub

    ''' <summary>The enabled frames of frmProg: 3 move, 4 repeat, 5 dwell.</summary>
    Private Shared Function EnabledFrames(ByVal dlg As frmProg) As String
        ' For example, a Move enables frames 3 and 5, which gives "35".
        Return If(dlg.Frame3.Enabled, "3", "") & If(dlg.Frame4.Enabled, "4", "") & If(dlg.Frame5.Enabled, "5", "")
    End Function

    Private Shared Sub ProgramPage(ByVal app As App)
        app.Connect()
        app.Do(Sub() app.Main.SSTab1.SelectedTab = app.Main._Tab_Program)
    End Sub

    <Fact>
    Public Sub EditedStepIsListedAndCancelLeavesIt()
        Using drive As New Drive(), app As New App(False)
            ProgramPage(app)
            EditStep(app, 3, 1, Sub(d) MoveStep(d, "1000", "2000", "3000", "500"))
            app.Until(Function() app.Main.Prog(3).Text = "Move +1000, S")
            ' Picking END, typing into it and then cancelling must change neither the listing nor
            ' the stored arrays.
            EditStep(app, 3, 3, Sub(d) d.Text1(0).Text = "7", ok:=False)
            Assert.Equal("Move +1000, S", app.Ask(Function() app.Main.Prog(3).Text))
            ' Prg_Cmd holds the kind (1 for Move) and Prg_Stop the value typed into Text3.
            Assert.Equal({1, 1000, 2000, 3000, 500}, {Prg_Cmd(3), Prg_Distance(3), Prg_Velocity(3), Prg_Accel(3), Prg_Stop(3)})
        End Using
    End Sub

    ''' <summary>Which frames each command kind enables (3 move, 4 repeat, 5 dwell), and what OK lists.</summary>
    <Theory>
    <InlineData(0, "", "")>
    <InlineData(1, "35", "Move -250, S, D")>
    <InlineData(2, "45", "Repeat from1, 4, S, D")>
    <InlineData(3, "", "END")>
    Public Sub CommandKindSetsTheFramesAndTheListing(ByVal kind As Short, ByVal frames As String, ByVal listed As String)
        Using app As New App(False)
            Dim enabled As String = Nothing
            ' fill sets fields in every frame whatever the kind, so the listing shows which fields
            ' each kind takes. Move uses 250 with the minus sign from Option2(1), Repeat uses 1
            ' and 4, and END and none use no fields.
            EditStep(app, 2, kind, Sub(d)
                                       enabled = EnabledFrames(d)
                                       d.Option2(1).PerformClick()
                                       d.Text1(0).Text = "250"
                                       d.Text3.Text = "100"
                                       d.Check2.Checked = True
                                       d.Text2(0).Text = "1"
                                       d.Text2(1).Text = "4"
                                   End Sub)
            ' The frames are read inside fill, while the dialog is still open.
            Assert.Equal(frames, enabled)
            app.Until(Function() app.Main.Prog(2).Text = listed)
            Assert.Equal(kind, Prg_Cmd(2))
        End Using
    End Sub

    ''' <summary>A step opens with its own command's frames, also after another kind was picked and cancelled.</summary>
    <Fact>
    Public Sub AStepOpensWithItsOwnFrames()
        Using app As New App(False)
            ' Step 2 becomes a Repeat and step 1 a Move. Step 1 is then switched to Repeat and
            ' cancelled, so the last thing the dialog showed is a Repeat picked on another step.
            EditStep(app, 2, 2, Sub(d) d.Text2(0).Text = "1")
            EditStep(app, 1, 1, Sub(d) d.Text1(0).Text = "10")
            EditStep(app, 1, 2, Sub(d) d.Text1(0).Text = "10", ok:=False)
            Dim enabled As String = Nothing
            ' Reopening step 2 must show frames 4 and 5 from its stored Repeat.
            EditStep(app, 2, 2, Sub(d) enabled = EnabledFrames(d), ok:=False)
            Assert.Equal("45", enabled)
        End Using
    End Sub

    <Fact>
    Public Sub StoredProgramReachesTheDrive()
        Using drive As New Drive(), app As New App(False)
            ProgramPage(app)
            EditStep(app, 20, 1, Sub(d)
                                     MoveStep(d, "70000", "2000", "3000", "500")
                                     d.Check2.Checked = True
                                 End Sub)
            app.Do(Sub() app.Main.Command11.PerformClick())
            ' StoreProgram falls to 0 once the store has finished.
            app.Until(Function() StoreProgram = 0)
            app.Do(Sub()
                       ' The start ID is typed before the page opens, so the page's first read
                       ' begins at 168.
                       app.Main.Text4.Text = "168"
                       app.Main.SSTab1.SelectedTab = app.Main._Tab_Parameters
                   End Sub)
            app.Until(Function() app.Main.Text2(7).Text <> "", 30)
            ' The last three values match the velocity, acceleration and dwell as entered. 4464 is
            ' 70000 - 65536, the low 16 bits of the distance.
            Assert.Equal("1,20,28673,4464,0,2000,3000,500", app.Ask(Function() String.Join(",", From i In Enumerable.Range(0, 8) Select app.Main.Text2(i).Text)))
        End Using
    End Sub

    ''' <summary>END ends the run: the move after it is not made.</summary>
    <Fact>
    Public Sub RunMovesTheDriveAndEnds()
        Using drive As New Drive(), app As New App(False)
            ProgramPage(app)
            EditStep(app, 1, 1, Sub(d) MoveStep(d, "1000", "2000", "3000", "0"))
            EditStep(app, 2, 3, Sub(d) d.Text3.Text = "0")
            EditStep(app, 3, 1, Sub(d) MoveStep(d, "300", "2000", "3000", "0"))
            app.Do(Sub() app.Main.Command4.PerformClick())
            Assert.Equal("Stop", app.Ask(Function() app.Main.Command4.Text))
            ' Waits up to 30 seconds for the message that ends the run.
            Assert.Equal("The program has finished.", App.Answer(seconds:=30))
            Assert.Equal("Start", app.Ask(Function() app.Main.Command4.Text))
            ' The position ends at 1000, not 1300, because the 300 move after END never runs.
            app.Until(Function() app.Main.Text5(0).Text = "1000")
        End Using
    End Sub

    <Fact>
    Public Sub StopEndsTheProgramRun()
        Using drive As New Drive(), app As New App(False)
            ProgramPage(app)
            ' A dwell of 60000 keeps the run busy long enough to be stopped.
            EditStep(app, 1, 1, Sub(d) MoveStep(d, "1000", "2000", "3000", "60000"))
            app.Do(Sub() app.Main.Command4.PerformClick())
            ' Stop is pressed only once step 1's label shows NormalColor, so it lands on a run in
            ' progress.
            app.Until(Function() app.Main.Label3(1).BackColor = NormalColor)
            app.Do(Sub() app.Main.Command4.PerformClick())
            Assert.Equal("The program was stopped.", App.Answer())
            Assert.Equal("Start", app.Ask(Function() app.Main.Command4.Text))
            app.Until(Function() app.Main.Text5(0).Text = "1000")
        End Using
    End Sub

    <Fact>
    Public Sub SavedProgramLoadsBackIntoTheSameSteps()
        Using drive As New Drive(), app As New App(False)
            ProgramPage(app)
            ' The drive's folder becomes the program folder, so the save and load dialogs work
            ' there.
            app.Do(Sub() app.Main.txtPRGFile.Text = drive.Folder)
            EditStep(app, 1, 1, Sub(d) MoveStep(d, "1000", "2000", "3000", "500"))
            EditStep(app, 2, 2, Sub(d) d.Text2(1).Text = "3")
            app.Do(Sub() app.Main.Command6.PerformClick())
            App.Choose("a.prg")
            App.WaitFor(Function() File.Exists(Path.Combine(drive.Folder, "a.prg")))
            ' Both steps are overwritten, as END and none, so the later load has to restore them.
            EditStep(app, 1, 3, Sub(d) d.Text3.Text = "0")
            EditStep(app, 2, 0, Sub(d) d.Text3.Text = "0")
            app.Until(Function() app.Main.Prog(1).Text = "END" And app.Main.Prog(2).Text = "")
            ' b.prg keeps only the first line of a.prg, a short file the load must refuse.
            File.WriteAllLines(Path.Combine(drive.Folder, "b.prg"), File.ReadAllLines(Path.Combine(drive.Folder, "a.prg")).Take(1))
            app.Do(Sub() app.Main.Command5.PerformClick())
            App.Choose("b.prg")
            Assert.Equal("The file could not be read.", App.Answer())
            app.Do(Sub() app.Main.Command5.PerformClick())
            App.Choose("a.prg")
            app.Until(Function() app.Main.Prog(1).Text = "Move +1000, S" And app.Main.Prog(2).Text = "Repeat from2, 3")
            ' Velocity and acceleration do not appear in the listing, so they are checked in the
            ' arrays directly.
            Assert.Equal({2000, 3000}, {Prg_Velocity(1), Prg_Accel(1)})
        End Using
    End Sub

End Class
