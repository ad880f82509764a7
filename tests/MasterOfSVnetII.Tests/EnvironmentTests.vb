Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>The Environment page and the oscilloscope window.</summary>
Public Class EnvironmentTests

    ''' <summary>
    ''' Setting.ini lies beside the test binaries. Each test deletes it in Finally, so the next
    ''' start begins without it.
    ''' </summary>
    Private Shared ReadOnly IniFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Setting.ini")

    ''' <summary>A user's Save leaves the administrator's parameter selection in the ini.</summary>
    <Fact>
    Public Sub SavedCommunicationSettingsAreAppliedAndReadByTheNextStart()
        Try
            Using app As New App(False)
                ' The ini is edited while the program runs. It is assumed to hold AttID_252=False;
                ' if it does not, Replace changes nothing.
                File.WriteAllText(IniFile, File.ReadAllText(IniFile).Replace("AttID_252=False", "AttID_252=True"))
                app.Do(Sub()
                           app.Main.SSTab1.SelectedTab = app.Main._Tab_Environment
                           app.Main.cmbComPort.SelectedIndex = 1
                           app.Main.cmbBaudRate.SelectedIndex = 1
                           app.Main.cmbApBaudRate.SelectedIndex = 4
                           app.Main.btnDataSave.PerformClick()
                       End Sub)
                ' Saving reopens the port with the chosen values. Port index 1 gives CommPort 2,
                ' and baud index 1 gives 19200,n,8,1. Combo6 is read as index 1.
                Assert.Equal("2 19200,n,8,1 1", app.Ask(Function() app.Main.MSComm1.CommPort & " " & app.Main.MSComm1.Settings & " " & app.Main.Combo6.SelectedIndex))
                Assert.Contains("AttID_252=True", File.ReadAllText(IniFile))
            End Using
            ' A second start, this time as administrator, must read the same indexes and port back
            ' from the saved ini.
            Using app As New App(True)
                Assert.Equal("1 1 1 4 2", app.Ask(Function() String.Join(" ", app.Main.cmbComPort.SelectedIndex, app.Main.cmbBaudRate.SelectedIndex, app.Main.Combo6.SelectedIndex, app.Main.cmbApBaudRate.SelectedIndex, app.Main.MSComm1.CommPort)))
            End Using
        Finally
            ' The delete runs even when an assertion fails, so no saved settings carry into other
            ' tests.
            File.Delete(IniFile)
        End Try
    End Sub

    <Fact>
    Public Sub AChosenWorkbookAndFolderReachTheIni()
        Dim workbook As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ParameterData.xlsx")
        Try
            Using app As New App(True)
                app.Do(Sub() app.Main.SSTab1.SelectedTab = app.Main._Tab_Environment)
                ' Both buttons are begun rather than invoked because each opens a modal dialog.
                ' Choose then types the path and accepts.
                app.Main.BeginInvoke(New Action(Sub() app.Main.btnParaFile.PerformClick()))
                App.Choose(workbook)
                app.Main.BeginInvoke(New Action(Sub() app.Main.btnRPTFile.PerformClick()))
                App.Choose(Path.GetTempPath())
                ' The test waits until the chosen folder is shown, so the dialog's result has been
                ' applied before the text is read.
                app.Until(Function() app.Main.txtRPTFile.Text = Path.GetTempPath())
                Assert.Equal(workbook, app.Ask(Function() app.Main.txtParaFile.Text))
            End Using
            ' The ini is read after the Using block has closed the program, and must hold both
            ' choices.
            Dim ini As String = File.ReadAllText(IniFile)
            Assert.Contains("ParaExcel=" & workbook, ini)
            Assert.Contains("RptFilePath=" & Path.GetTempPath(), ini)
        Finally
            File.Delete(IniFile)
        End Try
    End Sub

    <Fact>
    Public Sub TheOscilloscopeSamplesTheDriveIntoItsTraceAndTheCsv()
        ' A fresh GUID gives a file name no earlier run has used. The .old sibling is the first
        ' file chosen.
        Dim csv As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".csv")
        ' The drive is given the value 1234 for key 40, and the first trace position is checked
        ' against it.
        Using drive As New Drive("1", "40=1234"), app As New App(True)
            app.Connect()
            app.Main.BeginInvoke(New Action(Sub() app.Main.btntest.PerformClick()))
            Dim scope As frmoscillo = Nothing
            App.WaitFor(Function()
                            scope = App.Find(Of frmoscillo)()
                            Return scope IsNot Nothing
                        End Function)
            ' These are the scope's starting scales for position, velocity, torque and time.
            Assert.Equal("20480 1000 2.5 20", app.Ask(Function() String.Join(" ", scope.cmbPos.Text, scope.cmbVel.Text, scope.cmbTlq.Text, scope.cmbTime.Text)))
            scope.BeginInvoke(New Action(Sub() scope.btnWrite.PerformClick()))
            App.Choose(csv & ".old")
            ' The first file exists on disk as soon as it is chosen. A second Write then switches
            ' the output to csv, and the first file must be left closed.
            App.WaitFor(Function() File.Exists(csv & ".old"))
            scope.BeginInvoke(New Action(Sub() scope.btnWrite.PerformClick()))
            App.Choose(csv)
            App.Act(scope, Sub() scope.btnStart.PerformClick())
            ' Sampling runs until at least three samples arrive, giving a header line plus three
            ' data lines.
            App.WaitFor(Function() scope.Feedback.Count >= 3)
            App.Act(scope, Sub() scope.btnStop.PerformClick())
            ' The 1.5 s pause between Stop and the next Start means a time counted from before the
            ' stop would exceed 1000. The check after the restart would catch that.
            Threading.Thread.Sleep(1500)
            Assert.Equal(1234, scope.Feedback(0).PosData)
            App.Act(scope, Sub() scope.btnStart.PerformClick())
            App.WaitFor(Function() scope.Feedback.Count >= 1)
            Assert.True(scope.Feedback(0).TimeData < 1000) ' timed from its own request, not from before the stop
            ' Copy puts the trace on the clipboard and shows a message, which is answered next.
            scope.BeginInvoke(New Action(Sub() scope.btnCopy.PerformClick()))
            App.Answer()
            ' The clipboard is queried on the scope's thread.
            Assert.True(CBool(scope.Invoke(Function() Clipboard.ContainsImage())))
            App.Act(scope, Sub() scope.btnStop.PerformClick()) ' a sample taken after End would write to the closed CSV
            App.Act(scope, Sub() scope.btnEnd.PerformClick())
            app.Until(Function() scope.IsDisposed)
        End Using
        ' The CSV is read only after the program has closed.
        Dim lines() As String = File.ReadAllLines(csv)
        File.Delete(csv)
        Assert.StartsWith("Actual Position", File.ReadAllText(csv & ".old")) ' the file left for another is closed
        File.Delete(csv & ".old")
        Assert.True(lines.Length >= 4)
        ' The first data line must start with the drive's position, 1234, followed by two zeros.
        Assert.StartsWith("1234,0,0,", lines(1))
    End Sub

End Class
