Option Strict On
Option Explicit On

''' <summary>
''' Lists drive and motor codes from gDataPara and copies the selected set into gArryDataProc and
''' gArryAttID.
''' </summary>
Public Class FormNameDlg

    Private Sub FormNameDlg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the text of the form from the resource message and the application title.
        Me.Text = My.Resources.FRM_FOMDLG_MSG01 & My.Application.Info.Title
        Dim i, j As Integer
        'Strings to hold the drive and motor codes.
        Dim strDriveSeries, strDriveCode, strMotorCode, strMotorSeries As String

        'Fill the combo boxes with the distinct drive and motor codes.
        For i = 0 To gDataPara.Length - 1
            ' Each column j of ArrayData is one data set: row 1 holds the drive code, row 2 the
            ' motor code and row 4 the drive name.
            For j = 1 To gDataPara(i).ArrayData.GetLength(1)
                'Set the drive name information.
                strDriveSeries = gDataPara(i).ArrayData(4, j).ToString
                If Not cmbDriveName.Items.Contains(strDriveSeries) = True Then
                    cmbDriveName.Items.Add(strDriveSeries)
                End If

                'Set the drive parameter.
                strDriveCode = gDataPara(i).ArrayData(1, j).ToString
                ' The four characters after the first "N" are the N type, and the three after the
                ' first "E" are the E type; e.g. "N1234E567" gives "1234" and "567". Substring
                ' throws if too few characters follow.
                strDriveSeries = strDriveCode.Substring(strDriveCode.IndexOf("N") + 1, 4)
                If Not cmbDriveNType.Items.Contains(strDriveSeries) Then
                    cmbDriveNType.Items.Add(strDriveSeries)
                End If
                strMotorCode = strDriveCode.Substring(strDriveCode.IndexOf("E") + 1, 3)
                If Not cmbDriveEType.Items.Contains(strMotorCode) Then
                    cmbDriveEType.Items.Add(strMotorCode)
                End If

                'Set the motor parameter.
                strDriveCode = gDataPara(i).ArrayData(2, j).ToString
                ' The motor code has the shape OK_Button_Click builds: "TS1234N5678E901" gives
                ' name "1234", N type "5678" and E type "901".
                strMotorSeries = strDriveCode.Substring(strDriveCode.IndexOf("S") + 1, 4)
                If Not cmbMotorName.Items.Contains(strMotorSeries) Then
                    cmbMotorName.Items.Add(strMotorSeries)
                End If
                strDriveSeries = strDriveCode.Substring(strDriveCode.IndexOf("N") + 1, 4)
                If Not cmbMotorNType.Items.Contains(strDriveSeries) Then
                    cmbMotorNType.Items.Add(strDriveSeries)
                End If
                strMotorCode = strDriveCode.Substring(strDriveCode.IndexOf("E") + 1, 3)
                If Not cmbMotorEType.Items.Contains(strMotorCode) Then
                    cmbMotorEType.Items.Add(strMotorCode)
                End If
            Next j
        Next i

        ' Restores the previous choices; the lists are sorted, so these are positions in sorted
        ' order and must be below the item count.
        cmbDriveName.SelectedIndex = gintProductName
        cmbDriveNType.SelectedIndex = gintDriveNType
        cmbDriveEType.SelectedIndex = gintDriveEType
        cmbMotorName.SelectedIndex = gintMotorName
        cmbMotorNType.SelectedIndex = gintMotorNType
        cmbMotorEType.SelectedIndex = gintMotorEType
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Dim i, j, n, intAt, intVal As Integer
        'Codes to look up in the parameter data.
        Dim strDriveCode, strMotorCode() As String
        ' -1 means no data set has matched yet.
        intAt = -1
        'Clear the global array for the user program.
        For n = 1 To gArryDataProc.GetLength(0) - 1
            gArryDataProc(n) = Nothing
        Next n
        'Build the drive code for column 1.
        strDriveCode = "N" & cmbDriveNType.Text & "E" & cmbDriveEType.Text
        'Build the motor code for column 2.
        strMotorCode = {"TS", cmbMotorName.Text, "N", cmbMotorNType.Text, "E", cmbMotorEType.Text}

        For i = 0 To gDataPara.Length - 1
            For j = 1 To gDataPara(i).ArrayData.GetLength(1)
                'Check to see if the selection of the items are correct.
                If intAt = -1 And (cmbDriveName.Text = gDataPara(i).ArrayData(4, j).ToString) And
                    (strDriveCode = gDataPara(i).ArrayData(1, j).ToString) And
                    (String.Concat(strMotorCode) = gDataPara(i).ArrayData(2, j).ToString) Then
                    'If the array does not have the size for this data set,
                    'create it anew with that size.
                    If Not gArryDataProc.Length - 1 = gDataPara(i).ArryID.Length + 2 Then
                        ' ReDim without Preserve also clears every slot.
                        ReDim gArryDataProc(gDataPara(i).ArryID.Length + 2)
                    End If
                    'Set the points in the array.
                    For n = 1 To gDataPara(i).ArrayData.GetLength(0)
                        Try
                            'Copy the data as integer.
                            gArryDataProc(n) = CInt(gDataPara(i).ArrayData(n, j))
                        Catch
                            'Only the first two items may be text.
                            If n > 2 Then
                                ' Returns without setting DialogResult, so the dialog stays open.
                                MsgBox(My.Resources.FRM_FOMDLG_ERR01, MsgBoxStyle.Exclamation)
                                Exit Sub
                            Else
                                gArryDataProc(n) = gDataPara(i).ArrayData(n, j).ToString
                            End If
                        End Try
                    Next n
                    'Remember the first matching data set.
                    intAt = i
                    ' Only leaves the j loop; the intAt test above skips later matching sets, so
                    ' gArryDataProc and gArryAttID both come from the first one.
                    Exit For
                End If
            Next j
        Next i
        'Was the correct data found?
        For i = 0 To gDataPara.Length - 1
            ' Slot 1 was cleared above, so a value here means a match was copied.
            If Not IsNothing(gArryDataProc(1)) Then
                'Set the page selections.
                gintProductName = cmbDriveName.SelectedIndex
                gintDriveNType = cmbDriveNType.SelectedIndex
                gintDriveEType = cmbDriveEType.SelectedIndex
                gintMotorName = cmbMotorName.SelectedIndex
                gintMotorNType = cmbMotorNType.SelectedIndex
                gintMotorEType = cmbMotorEType.SelectedIndex
                'set the OK dialog.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        Next i
        If Not Me.DialogResult = Windows.Forms.DialogResult.OK Then
            MsgBox(My.Resources.FRM_FOMDLG_ERR02, MsgBoxStyle.Exclamation)
        Else
            'Set the attribute array value.
            If gArryAttID.Length <> gDataPara(intAt).ArryID.Length Then
                ReDim gArryAttID(1, gDataPara(intAt).ArryID.Length)
            End If
            ' Clone gives gArryAttID its own array, so replacing its elements leaves the source
            ' table unchanged.
            gArryAttID = CType(gDataPara(intAt).ArryID.Clone, Object(,))
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
