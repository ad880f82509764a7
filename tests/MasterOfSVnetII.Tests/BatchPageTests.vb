Imports System.IO
Imports System.Windows.Forms
Imports Xunit

''' <summary>The parameter batch page and the parameter selection settings.</summary>
Public Class BatchPageTests

    ''' <summary>
    ''' The INI file beside the test binaries. Tests that back up or restore the selection delete it
    ''' afterwards so later tests find none.
    ''' </summary>
    Private Shared ReadOnly IniFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Setting.ini")

    ''' <summary>Rows as state 272 makes them, from (ID, value, width) triples.</summary>
    Private Shared Sub Fill(ByVal app As App, ByVal ParamArray rows() As Integer)
        app.Do(Sub()
                   app.Main.SSTab1.SelectedTab = app.Main._Tab_ParameterBatch
                   ' Each triple becomes one row. The value is stored as a Long in both the cell
                   ' and its Tag, and the width goes in the row's Tag. Fill(app, 50, 7, 1), for
                   ' example, gives one row with ID "50", value 7 and width 1.
                   For i As Integer = 0 To rows.Length - 1 Step 3
                       Dim r As DataGridViewRow = app.Main.ParaDataGrid.Rows(app.Main.ParaDataGrid.Rows.Add())
                       r.Cells("DataID").Value = rows(i).ToString
                       r.Cells("ParameterName").Value = AttributeName(rows(i))
                       r.Cells("DATAVALUE").Value = CLng(rows(i + 1))
                       r.Cells("DATAVALUE").Tag = CLng(rows(i + 1))
                       r.Cells("DATATYPE").Value = "DEC"
                       r.Tag = rows(i + 2)
                   Next
               End Sub)
    End Sub

    ''' <summary>Each row's cells, value Tag, width Tag and read-only flag.</summary>
    Private Shared Function Rows(ByVal app As App) As String
        ' Cells are joined by commas and rows by "|". A row read from the drive looks like
        ' "50,Kp1,321,DEC,321,2,False".
        Return app.Ask(Function() String.Join("|", app.Main.ParaDataGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(",", r.Cells("DataID").Value, r.Cells("ParameterName").Value, r.Cells("DATAVALUE").Value, r.Cells("DATATYPE").Value, r.Cells("DATAVALUE").Tag, r.Tag, r.ReadOnly))))
    End Function

    ''' <summary>The user types the text into the row's value cell and leaves it.</summary>
    Private Shared Function Edit(ByVal app As App, ByVal row As Integer, ByVal text As String) As IAsyncResult
        ' BeginInvoke rather than app.Do, because leaving the cell can show a message box that
        ' blocks the UI thread. The caller answers the box with App.Answer first and only then
        ' waits with EndInvoke.
        Return app.Main.BeginInvoke(New Action(Sub()
                                                   Dim grid As DataGridView = app.Main.ParaDataGrid
                                                   grid.CurrentCell = grid.Rows(row).Cells("DATAVALUE")
                                                   grid.BeginEdit(True)
                                                   grid.EditingControl.Text = text
                                                   grid.EndEdit()
                                               End Sub))
    End Function

    ''' <summary>The user clicks the control (a check box toggles, then Click).</summary>
    Private Shared Sub Click(ByVal app As App, ByVal box As Control)
        ' OnClick is looked up on Control but invoked virtually, so a CheckBox's override runs and
        ' toggles the box before Click is raised. It is posted without waiting, because the click
        ' handlers ask Yes/No questions that the test answers afterwards.
        app.Main.BeginInvoke(New Action(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, New Object() {EventArgs.Empty})))
    End Sub

    ''' <summary>The user double-clicks a setting of the property grid, which flips it.</summary>
    Private Shared Sub Toggle(ByVal app As App, ByVal name As String)
        ' The tab switch waits, but the toggle is posted, because a refused item shows a message
        ' that the caller answers.
        app.Do(Sub() app.Main.SSTab1.SelectedTab = app.Main._Tab_Environment)
        app.Main.BeginInvoke(New Action(Sub()
                                            ' Climbs from the selected item to the root so the
                                            ' search below covers the whole grid.
                                            Dim item As GridItem = app.Main.DataPropertyGrid.SelectedGridItem
                                            While item.Parent IsNot Nothing
                                                item = item.Parent
                                            End While
                                            Dim all As Func(Of GridItem, IEnumerable(Of GridItem)) = Nothing
                                            ' Declared as Nothing first so the lambda can call
                                            ' itself, yielding each item before its children,
                                            ' depth first.
                                            all = Function(g) {g}.Concat(g.GridItems.Cast(Of GridItem).SelectMany(all))
                                            Dim entry As GridItem = all(item).First(Function(g) g.Label = name)
                                            ' The method is found by name on the entry's runtime
                                            ' type, since GridItem itself declares no ToggleValue.
                                            entry.GetType().GetMethod("ToggleValue").Invoke(entry, Nothing)
                                        End Sub))
    End Sub

    ''' <summary>Connects, waits for the reads that follow the connection (they use RW_Count too), clicks Import; returns the closing message.</summary>
    Private Shared Function Import(ByVal app As App) As String
        app.Connect()
        app.Until(Function() app.Main.Text1(2).Text <> "")
        app.Do(Sub() app.Main.SSTab1.SelectedTab = app.Main._Tab_ParameterBatch)
        app.Do(Sub() app.Main.btnImport.PerformClick())
        ' Allows two minutes, as Import reads every parameter from the drive before its closing
        ' message appears.
        Return App.Answer(seconds:=120)
    End Function

    <Fact>
    Public Sub ImportShowsTheDriveAndExportWritesTheEditedRow()
        ' The drive is built with "1" and "50=321". Hex is ticked before the import, and the
        ' import must leave it unticked, showing row 49 (ID 50) in decimal at width 2. The edited
        ' 654 is then exported and read back through the parameter page.
        Using drive As New Drive("1", "50=321"), app As New App(True)
            app.Do(Sub() app.Main.btnbatch.Checked = True)
            Assert.Equal("The parameters were read.", Import(app))
            Assert.True(app.Ask(Function() app.Main.btnExport.Enabled And app.Main.btnExclWrite.Enabled And Not app.Main.btnbatch.Checked))
            Assert.Equal("50,Kp1,321,DEC,321,2,False", Rows(app).Split("|"c)(49))
            ' No message is expected here because 654 is accepted, so waiting for the edit cannot
            ' block.
            app.Main.EndInvoke(Edit(app, 49, "654"))
            app.Do(Sub() app.Main.btnExport.PerformClick())
            Assert.Equal("The parameters were written.", App.Answer(seconds:=120))
            ParameterPageTests.ReadPage(app, 50)
            Assert.Equal("654", app.Ask(Function() app.Main.Text2(0).Text))
        End Using
    End Sub

    ''' <summary>A refused edit puts the old text back, and the next edit is read again.</summary>
    <Theory>
    <InlineData(1, False, "255", "255")>
    <InlineData(1, False, "256", Nothing)>
    <InlineData(2, True, "FFFF", "-1")>
    <InlineData(4, False, "2147483648", Nothing)>
    Public Sub AnEditIsReadAtTheRowsWidth(ByVal width As Integer, ByVal hex As Boolean, ByVal text As String, ByVal value As String)
        ' Cases: at width 1, decimal 255 is taken and 256 refused. At width 2, hex FFFF becomes
        ' -1. At width 4, decimal 2147483648 is refused, being one above 2,147,483,647.
        Using app As New App(True)
            Fill(app, 50, 7, width)
            app.Do(Sub() app.Main.btnbatch.Checked = hex)
            Dim typed As IAsyncResult = Edit(app, 0, text)
            ' A refused edit's message must be answered before EndInvoke, or the wait below never
            ' returns.
            If value Is Nothing Then Assert.Equal("The value is not valid.", App.Answer())
            app.Main.EndInvoke(typed)
            ' Checks Tag/Value. Accepted edits give "255/255" or "-1/FFFF". Refused ones give
            ' "7/7", the value Fill stored.
            Assert.Equal(If(value, "7") & "/" & If(value Is Nothing, "7", text), app.Ask(Function() app.Main.ParaDataGrid.Rows(0).Cells("DATAVALUE").Tag.ToString & "/" & app.Main.ParaDataGrid.Rows(0).Cells("DATAVALUE").Value.ToString))
            ' A second edit to 9 must be taken, so a refusal leaves the cell able to be edited
            ' again.
            app.Main.EndInvoke(Edit(app, 0, "9"))
            Assert.Equal("9", app.Ask(Function() app.Main.ParaDataGrid.Rows(0).Cells("DATAVALUE").Tag.ToString))
        End Using
    End Sub

    <Fact>
    Public Sub SaveThenLoadRestoresTheRows()
        ' A new name for each run, so an earlier run's file cannot satisfy the File.Exists wait.
        Dim file As String = Path.Combine(Path.GetTempPath(), "batch" & Guid.NewGuid().ToString("N") & ".xlsx")
        Using drive As New Drive("1", "50=-2"), app As New App(True)
            Import(app)
            app.Do(Sub() app.Main.btnbatch.Checked = True)
            Dim saved As String = Rows(app)
            ' Posted without waiting, because the button opens a file dialog that App.Choose fills
            ' in.
            app.Main.BeginInvoke(New Action(Sub() app.Main.btnExclWrite.PerformClick()))
            App.Choose(file)
            app.Until(Function() IO.File.Exists(file))
            app.Do(Sub()
                       ' Emptying the grid and disabling Export lets the load be seen restoring
                       ' both the rows and the button.
                       app.Main.ParaDataGrid.Rows.Clear()
                       app.Main.btnExport.Enabled = False
                   End Sub)
            app.Main.BeginInvoke(New Action(Sub() app.Main.btnExclRead.PerformClick()))
            App.Choose(file)
            app.Until(Function() app.Main.ParaDataGrid.Rows.Count > 0)
            Assert.Equal(saved, Rows(app))
            Assert.True(app.Ask(Function() app.Main.btnExport.Enabled))
            app.Main.BeginInvoke(New Action(Sub() app.Main.btnExclRead.PerformClick()))
            ' A workbook that the loader refuses. It must empty the grid and disable both Export
            ' and the workbook write button.
            App.Choose(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ParameterData.xlsx"))
            Assert.Equal("The parameter settings could not be read.", App.Answer())
            Assert.False(app.Ask(Function() app.Main.ParaDataGrid.Rows.Count > 0 Or app.Main.btnExport.Enabled Or app.Main.btnExclWrite.Enabled))
        End Using
        ' Deleted only after the application has closed.
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub HexShowsEveryRowAtItsWidthAndBack()
        Using app As New App(True)
            ' Rows (ID 4, 300, width 4), (50, -2, 2) and (210, 255, 1). Hex pads to two digits per
            ' byte: 300 gives 0000012C, -2 at two bytes gives FFFE, and 255 gives FF. Unticking
            ' must restore the exact decimals.
            Fill(app, 4, 300, 4, 50, -2, 2, 210, 255, 1)
            app.Do(Sub() app.Main.btnbatch.Checked = True)
            Assert.Equal("0000012C,HEX|FFFE,HEX|FF,HEX", app.Ask(Function() String.Join("|", app.Main.ParaDataGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("DATAVALUE").Value & "," & r.Cells("DATATYPE").Value))))
            app.Do(Sub() app.Main.btnbatch.Checked = False)
            Assert.Equal("300,DEC|-2,DEC|255,DEC", app.Ask(Function() String.Join("|", app.Main.ParaDataGrid.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("DATAVALUE").Value & "," & r.Cells("DATATYPE").Value))))
        End Using
    End Sub

    <Fact>
    Public Sub UserModeRefusesTheMotorSettings()
        ' Starts with False instead of True. Toggling a motor item must be refused with a message
        ' and leave AttID_210 False.
        Using app As New App(False)
            Toggle(app, "AttID_210")
            Assert.Equal("This item cannot be changed.", App.Answer())
            Assert.False(CBool(Settings_Us.Default("AttID_210")))
        End Using
    End Sub

    <Fact>
    Public Sub BackupResetAndRestoreTheSelection()
        Using app As New App(True)
            ' The toggle is posted, so the test waits for AttID_050 to turn False before backing
            ' it up.
            Toggle(app, "AttID_050")
            app.Until(Function() Not CBool(Settings_Us.Default("AttID_050")))
            Click(app, app.Main.btnBackup)
            App.Answer(DialogResult.Yes)
            Assert.Equal("The parameter settings were saved.", App.Answer())
            ' The reset must make AttID_050 True again. The restore must then bring back the False
            ' saved by the backup.
            Click(app, app.Main.chkInitSet)
            App.Answer(DialogResult.Yes)
            Assert.Equal("The parameter settings were reset.", App.Answer())
            Assert.True(CBool(Settings_Us.Default("AttID_050")))
            Click(app, app.Main.btnRestore)
            App.Answer(DialogResult.Yes)
            Assert.Equal("The parameter settings were restored.", App.Answer())
            Assert.False(CBool(Settings_Us.Default("AttID_050")))
        End Using
        ' Puts the setting back and removes the backup so other tests start from the defaults.
        Settings_Us.Default("AttID_050") = True
        Settings_Us.Default.Save()
        File.Delete(IniFile)
    End Sub

    ''' <summary>In English the grid edits Settings_Us, whatever the Japanese store (My.Settings) holds.</summary>
    <Fact>
    Public Sub AnInspectionItemTurnedOffInTheGridIsHiddenAtTheNextStart()
        ' Both stores start True, so the hidden box below can only come from the grid's change to
        ' Settings_Us.
        Settings_Us.Default.VoltageCheck = True
        Settings_Us.Default.Save()
        Global.MasterOfSVnetII.My.MySettings.Default.VoltageCheck = True
        Global.MasterOfSVnetII.My.MySettings.Default.Save()
        Using app As New App(True)
            Toggle(app, "VoltageCheck")
            app.Until(Function() Not Settings_Us.Default.VoltageCheck)
            Click(app, app.Main.btnBackup)
            App.Answer(DialogResult.Yes)
            ' Answers the backup's closing message without checking its text.
            App.Answer()
        End Using
        ' A second start must hide Check3(0) and still show Check3(1).
        Using app As New App(True)
            app.Do(Sub() app.Main.SSTab1.SelectedTab = app.Main._Tab_Inspection)
            Assert.Equal("False True", app.Ask(Function() app.Main.Check3(0).Visible & " " & app.Main.Check3(1).Visible))
        End Using
        Settings_Us.Default.VoltageCheck = True
        Settings_Us.Default.Save()
        File.Delete(IniFile)
    End Sub

    <Fact>
    Public Sub RestoreRefusesABadIniValue()
        Using app As New App(True)
            ' AttID_001 becomes a valid True and AttID_002 becomes "Maybe", which is no Boolean.
            ' Because the restore fails, AttID_001 stays False, so the valid value in the same
            ' file is not applied either.
            File.WriteAllText(IniFile, File.ReadAllText(IniFile).Replace("AttID_001=False", "AttID_001=True").Replace("AttID_002=False", "AttID_002=Maybe"))
            Click(app, app.Main.btnRestore)
            App.Answer(DialogResult.Yes)
            Assert.Equal("The settings could not be restored.", App.Answer())
            Assert.False(CBool(Settings_Us.Default("AttID_001")))
        End Using
        File.Delete(IniFile)
    End Sub

    <Fact>
    Public Sub LanguageChoiceIsAskedAtTheNextStart()
        Using app As New App(True)
            Click(app, app.Main.chkLangShow)
            app.Until(Function() app.Main.chkLangShow.Checked)
        End Using
        ' Reload discards the values held in memory and reads the stored ones, so the assert sees
        ' what was saved, not just what was set.
        Settings_Us.Default.Reload()
        Assert.True(Settings_Us.Default.LangShowDialog)
    End Sub

End Class
