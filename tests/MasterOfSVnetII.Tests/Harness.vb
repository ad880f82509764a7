Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' The drive stand-in on one end of a socat pseudo-terminal pair, with COM1 pointing at the other
''' end, as the README's start command joins them.
''' </summary>
Friend NotInheritable Class Drive
    Implements IDisposable

    Private ReadOnly mSocat As Process
    Private mStandIn As Process
    Public ReadOnly Folder As String

    Public Sub New(Optional ByVal macs As String = "1", Optional ByVal values As String = Nothing)
        Folder = Path.Combine(Path.GetTempPath(), "svnet" & Guid.NewGuid().ToString("N").Substring(0, 8))
        Directory.CreateDirectory(Folder)
        mSocat = Process.Start("socat", String.Format("pty,raw,echo=0,link={0}/com1 pty,raw,echo=0,link={0}/drive", Folder))
        For i As Integer = 1 To 100
            If File.Exists(Folder & "/com1") AndAlso File.Exists(Folder & "/drive") Then Exit For
            Thread.Sleep(50)
        Next
        Dim args As String = Folder & "/drive " & macs
        If values IsNot Nothing Then
            File.WriteAllText(Folder & "/values.txt", values)
            args &= " " & Folder & "/values.txt"
        End If
        Dim standIn As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../../stubs/DriveStandIn/bin/Debug/net48/DriveStandIn.exe"))
        mStandIn = Process.Start("mono", standIn & " " & args)
        Environment.SetEnvironmentVariable("COM1", Folder & "/com1")
    End Sub

    ''' <summary>The drive goes silent, as when its cable is pulled.</summary>
    Public Sub Halt()
        If Not mStandIn.HasExited Then mStandIn.Kill()
        mStandIn.WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Halt()
        If Not mSocat.HasExited Then mSocat.Kill()
        mSocat.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class

''' <summary>
''' The program started as its user starts it (My.MyApplication.Run) on an STA thread of its own;
''' the start dialogs are answered, and the test acts on the forms through their thread.
''' </summary>
Friend NotInheritable Class App
    Implements IDisposable

    Private ReadOnly mThread As Thread
    Public Main As frmMain

    Public Sub New(ByVal admin As Boolean)
        ResetGlobals()
        mThread = New Thread(Sub() Global.MasterOfSVnetII.My.MyApplication.Main(New String() {}))
        mThread.SetApartmentState(ApartmentState.STA)
        mThread.IsBackground = True
        mThread.Start()
        Dim language As LanguageDlg = Nothing
        Dim user As frmUserSelect = Nothing
        WaitFor(Function()
                    language = Find(Of LanguageDlg)()
                    user = Find(Of frmUserSelect)()
                    Return language IsNot Nothing OrElse user IsNot Nothing
                End Function)
        If language IsNot Nothing Then
            Act(language, Sub()
                              language.rdoEnglish.Checked = True
                              language.btnOK.PerformClick()
                          End Sub)
            WaitFor(Function()
                        user = Find(Of frmUserSelect)()
                        Return user IsNot Nothing
                    End Function)
        End If
        Act(user, Sub()
                      If admin Then user.rdoAdmin.Checked = True Else user.rdoUser.Checked = True
                      user.btnOK.PerformClick()
                  End Sub)
        WaitFor(Function()
                    Main = Find(Of frmMain)()
                    Return Main IsNot Nothing AndAlso Main.Visible
                End Function, 30)
    End Sub

    ''' <summary>The globals as a new process starts with them: zero, and what their declarations make.</summary>
    Private Shared Sub ResetGlobals()
        Dim globals As Type = GetType(Global.MasterOfSVnetII.modGlobal)
        For Each field As Reflection.FieldInfo In globals.GetFields(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
            field.SetValue(Nothing, If(field.FieldType.IsValueType, Activator.CreateInstance(field.FieldType), Nothing))
        Next
        globals.TypeInitializer.Invoke(Nothing, Nothing)
    End Sub

    ''' <summary>The open form of type T once its Load has ended: until then Mono runs Invoke on the calling thread (it marks the window's thread after Load).</summary>
    Public Shared Function Find(Of T As Form)() As T
        For Each f As Form In Forms()
            If TypeOf f Is T AndAlso f.IsHandleCreated AndAlso f.InvokeRequired Then Return CType(f, T)
        Next
        Return Nothing
    End Function

    Private Shared Function Forms() As Form()
        Do
            Try
                Return Application.OpenForms.Cast(Of Form)().ToArray()
            Catch ex As InvalidOperationException
            End Try
        Loop
    End Function

    ''' <summary>Runs the action on the form's thread.</summary>
    Public Shared Sub Act(ByVal f As Control, ByVal action As Action)
        f.Invoke(action)
    End Sub

    ''' <summary>Reads a value on the main window's thread.</summary>
    Public Function Ask(Of T)(ByVal question As Func(Of T)) As T
        Return CType(Main.Invoke(question), T)
    End Function

    ''' <summary>Runs the action on the main window's thread.</summary>
    Public Sub [Do](ByVal action As Action)
        Main.Invoke(action)
    End Sub

    ''' <summary>Polls the condition (on the main window's thread when one is up) until it holds.</summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do
            If condition() Then Return True
            If Date.Now > limit Then Throw New TimeoutException("condition not met in " & seconds & " s")
            Thread.Sleep(50)
        Loop
    End Function

    Public Function Until(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Return WaitFor(Function() Ask(condition), seconds)
    End Function

    ''' <summary>Waits for a message box, answers it with the result, and returns its text.</summary>
    Public Shared Function Answer(Optional ByVal result As DialogResult = DialogResult.OK, Optional ByVal seconds As Integer = 30) As String
        Dim box As Form = Nothing
        WaitFor(Function()
                    box = Forms().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.IsHandleCreated AndAlso f.Visible)
                    Return box IsNot Nothing
                End Function, seconds)
        Dim text As String = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
        Act(box, Sub() box.DialogResult = result)
        WaitFor(Function() Not box.IsHandleCreated) ' its modal loop has ended, so the next call reaches the form below
        Return text
    End Function

    ''' <summary>The user presses a key in the control (its KeyPress event), e.g. ChrW(13) for Enter.</summary>
    Public Sub Press(ByVal box As Control, ByVal key As Char)
        [Do](Sub() GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, New Object() {New KeyPressEventArgs(key)}))
    End Sub

    ''' <summary>Calls a private member of frmMain that touches no control, on a form that is not built.</summary>
    Public Shared Function Member(ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim form As Object = Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(frmMain))
        GC.SuppressFinalize(form)
        Return GetType(frmMain).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, args)
    End Function

    ''' <summary>Waits for a file or folder dialog (on Mono a form of its own), enters the path as its user does and clicks OK.</summary>
    Public Shared Sub Choose(ByVal path As String)
        Dim owner As Reflection.FieldInfo = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic).GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Dim box As Form = Nothing
        WaitFor(Function()
                    box = Forms().FirstOrDefault(Function(f) owner.DeclaringType.IsInstanceOfType(f) AndAlso f.Visible AndAlso f.InvokeRequired)
                    Return box IsNot Nothing
                End Function)
        Dim dialog As Object = owner.GetValue(box)
        Act(box, Sub()
                     If TypeOf dialog Is FolderBrowserDialog Then
                         CType(dialog, FolderBrowserDialog).SelectedPath = path
                     Else
                         CType(GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog), ComboBox).Text = path
                     End If
                     box.AcceptButton.PerformClick()
                 End Sub)
        WaitFor(Function() Not box.IsHandleCreated)
    End Sub

    ''' <summary>Connects to the drive: the search opens the port, finds the drives and starts polling.</summary>
    Public Function Connect() As String
        [Do](Sub() Main.Command7.PerformClick())
        Dim found As String = Answer()
        Until(Function() Main.LblNetData(3).Text <> "")
        Return found
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Try
            Act(Main, Sub() Main.Close())
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try
        mThread.Join(10000)
    End Sub
End Class
