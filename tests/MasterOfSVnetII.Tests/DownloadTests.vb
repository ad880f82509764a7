Imports System.Windows.Forms
Imports Xunit

''' <summary>The download of a parameter set of the shipped workbook, and the rules of its dialogs.</summary>
Public Class DownloadTests

    ''' <summary>Opens SelectParaDlg from _Command9_4 (shown: that click), picks a node (brand\type\series\model indexes) and a serial number, clicks OK (the click's end is returned).</summary>
    Private Shared Function SelectSet(ByVal app As App, ByVal node As Integer(), ByVal serial As String, Optional ByRef dlg As SelectParaDlg = Nothing, Optional ByRef shown As IAsyncResult = Nothing) As IAsyncResult
        ' The click is begun rather than invoked because it shows SelectParaDlg modally, and
        ' Invoke would not return until the dialog closed. The caller gets the IAsyncResult
        ' through shown, so it can EndInvoke it once the dialog is gone.
        app.Do(Sub() app.Main.SSTab1.SelectedTab = app.Main._Tab_Parameters)
        shown = app.Main.BeginInvoke(New Action(Sub() app.Main._Command9_4.PerformClick()))
        Dim found As SelectParaDlg = Nothing
        ' Find returns the dialog only after its Load has ended, so the Act below runs on the
        ' dialog's own thread.
        App.WaitFor(Function()
                        found = App.Find(Of SelectParaDlg)()
                        Return found IsNot Nothing
                    End Function)
        dlg = found
        ' Every index but the last steps one level down through Nodes, and the last one picks the
        ' node at that depth. For example, {0,0,1,0} takes the first brand, then its first type,
        ' then its second series, and selects that series' first model. A one-element array
        ' selects a top-level node.
        App.Act(dlg, Sub()
                         Dim nodes As TreeNodeCollection = found.TrvPara.Nodes
                         For Each i As Integer In node.Take(node.Length - 1)
                             nodes = nodes(i).Nodes
                         Next
                         found.TrvPara.SelectedNode = nodes(node.Last)
                         found.txtSerialNo.Text = serial
                     End Sub)
        ' OK is begun, not invoked, because a refused choice shows a message box from inside the
        ' click. The caller must answer that box before it can end this result.
        Return dlg.BeginInvoke(New Action(Sub() found.OK_Button.PerformClick()))
    End Function

    <Fact>
    Public Sub TheChosenSetReachesTheDrive()
        Using drive As New Drive(), app As New App(True)
            app.Connect()
            SelectSet(app, {0, 0, 1, 0}, "4321x") ' the letter is taken back as typed
            ' The progress dialog appears once OK is accepted and the set is sent.
            Dim progress As DlgSetParaMsg = Nothing
            App.WaitFor(Function()
                            progress = App.Find(Of DlgSetParaMsg)()
                            Return progress IsNot Nothing
                        End Function)
            ' The motor type label must show the code of the set picked in the tree.
            Assert.Equal("TS0100N0200E001", progress.Invoke(Function() progress.lblMotorType.Text))
            ' The test waits until btnInitOK is enabled and only then clicks it, so it acts on a
            ' finished transfer.
            App.WaitFor(Function() CBool(progress.Invoke(Function() progress.btnInitOK.Enabled)), 30)
            App.Act(progress, Sub() progress.btnInitOK.PerformClick())
            ' Main is disabled while the progress dialog is up, so the test waits for it to come
            ' back.
            app.Until(Function() app.Main.Enabled)
            ' Entering 50 makes six Text2 boxes show read-back values. They are joined with commas
            ' and compared as one string, polled on the main thread.
            app.Do(Sub() app.Main.Text4.Text = "50")
            app.Until(Function() String.Join(",", Enumerable.Range(0, 6).Select(Function(i) app.Main.Text2(i).Text)) = "120,250,60,1200,2500,0")
            ' Entering 4 makes Text2(0) show the serial number, without the letter.
            app.Do(Sub() app.Main.Text4.Text = "4")
            app.Until(Function() app.Main.Text2(0).Text = "4321")
        End Using
    End Sub

    <Theory>
    <InlineData(2, "1", "The selected item is not a motor.")>
    <InlineData(3, "32768", "The serial number must be 32767 or less.")>
    Public Sub SelectParaDlgStaysOpenOnAWrongChoice(ByVal depth As Integer, ByVal serial As String, ByVal message As String)
        Using app As New App(True)
            Dim dlg As SelectParaDlg = Nothing
            Dim shown As IAsyncResult = Nothing
            ' {0,0,0,0}.Take(depth + 1) gives the node path. Depth 2 gives {0,0,0}, which stops at
            ' a series and is not a motor. Depth 3 gives the full path, and the serial 32768 is
            ' one above the limit.
            Dim click As IAsyncResult = SelectSet(app, New Integer() {0, 0, 0, 0}.Take(depth + 1).ToArray(), serial, dlg, shown)
            ' Answer waits for the box, returns its text and closes it. Only after that can the OK
            ' click below end.
            Assert.Equal(message, App.Answer())
            dlg.EndInvoke(click)
            ' The dialog is still shown, so the wrong choice did not close it.
            Assert.True(CBool(dlg.Invoke(Function() dlg.Visible)))
            App.Act(dlg, Sub() dlg.Cancel_Button.PerformClick())
            ' Cancel closes the dialog, so the ShowDialog begun in SelectSet returns and this
            ' EndInvoke completes.
            app.Main.EndInvoke(shown)
        End Using
    End Sub

    <Fact>
    Public Sub FormNameDlgRefusesACombinationWithNoSet()
        Using app As New App(True)
            Dim dlg As New FormNameDlg
            ' ShowDialog runs on the main window's thread, which keeps the test thread free to
            ' drive the dialog.
            Dim shown As IAsyncResult = app.Main.BeginInvoke(New Action(Sub() dlg.ShowDialog()))
            ' This is the same readiness rule Find applies: a handle exists and InvokeRequired is
            ' true. Without it, Act would run inline before Load ends.
            App.WaitFor(Function() dlg.IsHandleCreated AndAlso dlg.InvokeRequired)
            App.Act(dlg, Sub() dlg.cmbMotorName.SelectedItem = "0100")
            Dim click As IAsyncResult = dlg.BeginInvoke(New Action(Sub() dlg.OK_Button.PerformClick()))
            Assert.Equal("No parameter data matches the selection.", App.Answer())
            dlg.EndInvoke(click)
            Assert.True(CBool(dlg.Invoke(Function() dlg.Visible)))
            App.Act(dlg, Sub() dlg.cmbMotorName.SelectedItem = "0050")
            App.Act(dlg, Sub() dlg.OK_Button.PerformClick())
            app.Main.EndInvoke(shown)
            ' Once the dialog is accepted, the chosen set's data is in gArryDataProc; element 1 is
            ' checked here.
            Assert.Equal(CObj("N0100E001"), gArryDataProc(1))
        End Using
    End Sub

    ''' <summary>Two tables hold the chosen drive and motor: the values are taken from the first, as the IDs are.</summary>
    <Fact>
    Public Sub FormNameDlgTakesValuesAndIdsFromOneTable()
        Using app As New App(True)
            Dim copy As Parameters = gDataPara(0)
            ' The array is cloned so that the 999 written below goes into an array of its own. It
            ' does not change the array gDataPara(0) held.
            copy.ArrayData = CType(copy.ArrayData.Clone(), Object(,))
            copy.ArrayData(5, 1) = 999
            ' The copy is appended after the first entry, so two tables now match the same drive
            ' and motor.
            gDataPara = gDataPara.Concat({copy}).ToArray()
            Dim dlg As New FormNameDlg
            Dim shown As IAsyncResult = app.Main.BeginInvoke(New Action(Sub() dlg.ShowDialog()))
            App.WaitFor(Function() dlg.IsHandleCreated AndAlso dlg.InvokeRequired)
            App.Act(dlg, Sub() dlg.cmbMotorName.SelectedItem = "0050")
            App.Act(dlg, Sub() dlg.OK_Button.PerformClick())
            app.Main.EndInvoke(shown)
            ' Element 5 must hold (5,1) of the first table, not the 999 from the appended copy.
            Assert.Equal(CInt(gDataPara(0).ArrayData(5, 1)), CInt(gArryDataProc(5)))
        End Using
    End Sub

End Class
