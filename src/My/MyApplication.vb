' Sets up application startup by choosing the UI language before any main form appears. A one-time
' language.txt file in the working directory can preset the language in both settings stores;
' otherwise a language dialog may ask for it. The chosen culture is then applied to the startup
' thread, and the user-selection dialog runs before base initialization continues.
Namespace My

    Partial Friend Class MyApplication

        Private Const LANGUAGE_FILE As String = "language.txt"
        Public Const CU_JP As String = "ja-JP"
        Public Const CU_EN As String = "en-US"

        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            Dim fileText As String
            Dim language As String
            Dim languagePath As String = System.IO.Path.Combine(System.Environment.CurrentDirectory, LANGUAGE_FILE)
            If System.IO.File.Exists(languagePath) Then
                Dim reader As New System.IO.StreamReader(languagePath, System.Text.Encoding.Default)
                ' Only Environment.NewLine sequences are stripped, so a file holding "en-US" plus
                ' a trailing line break still matches.
                fileText = reader.ReadToEnd().Replace(System.Environment.NewLine, String.Empty)
                reader.Close()
                reader.Dispose()
                language = fileText
                ' Any other content leaves settings unchanged, but the file is still deleted
                ' below, so it is consumed after one run.
                If fileText = CU_JP Or fileText = CU_EN Then
                    MySettings.Default.LangShowDialog = False
                    Settings_Us.Default.LangShowDialog = False
                    MySettings.Default.LANGUAGE = language
                    Settings_Us.Default.LANGUAGE = language
                    My.Settings.Save()
                    Settings_Us.Default.Save()
                End If
                System.IO.File.Delete(languagePath)
            End If
            ' If either store requests the dialog, it is shown; both flags are then cleared so it
            ' appears only once.
            If My.Settings.LangShowDialog Or Settings_Us.Default.LangShowDialog Then
                My.Forms.LanguageDlg.ShowDialog()
                My.Settings.LangShowDialog = False
                My.Settings.Save()
                Settings_Us.Default.LangShowDialog = False
                Settings_Us.Default.Save()
            End If
            ' This is set before frmUserSelect opens so that its resources load in the chosen
            ' language.
            System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo(My.Settings.LANGUAGE, True)
            My.Forms.frmUserSelect.ShowDialog()
            Return MyBase.OnInitialize(commandLineArgs)
        End Function

        ''' <summary>
        ''' This runs when the app is launched again while already running; it only shows a warning.
        ''' </summary>
        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            MsgBox(My.Resources.APP_EVNT_MSG01, MsgBoxStyle.Exclamation)
        End Sub

    End Class

End Namespace
