Option Strict On
Option Explicit On

Namespace My
    
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        Private Const mstrCategory As String = "Driver parameter"
        Private Const mstrCategory2 As String = "Inspection item display setting"

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Device Code is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_002() As Boolean
            Get
                Return CType(Me("AttID_002"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_002") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Revision is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_003() As Boolean
            Get
                Return CType(Me("AttID_003"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_003") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Serial Number is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_004() As Boolean
            Get
                Return CType(Me("AttID_004"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_004") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("MAC ID is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_005() As Boolean
            Get
                Return CType(Me("AttID_005"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_005") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Baud Rate is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_006() As Boolean
            Get
                Return CType(Me("AttID_006"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_006") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Group ID is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_007() As Boolean
            Get
                Return CType(Me("AttID_007"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_007") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Interrupt Data ID1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_008() As Boolean
            Get
                Return CType(Me("AttID_008"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_008") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Interrupt Data ID2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_009() As Boolean
            Get
                Return CType(Me("AttID_009"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_009") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Interrupt Data ID3 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_010() As Boolean
            Get
                Return CType(Me("AttID_010"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_010") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Interrupt Data TIME is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_011() As Boolean
            Get
                Return CType(Me("AttID_011"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_011") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Indirect Data ID is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_012() As Boolean
            Get
                Return CType(Me("AttID_012"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_012") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Indirect Data is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_013() As Boolean
            Get
                Return CType(Me("AttID_013"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_013") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Indirect Data+ is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_014() As Boolean
            Get
                Return CType(Me("AttID_014"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_014") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Indirect Data- is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_015() As Boolean
            Get
                Return CType(Me("AttID_015"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_015") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Parameters Init is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_016() As Boolean
            Get
                Return CType(Me("AttID_016"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_016") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Parameters Save is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_017() As Boolean
            Get
                Return CType(Me("AttID_017"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_017") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Servo Status is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_020() As Boolean
            Get
                Return CType(Me("AttID_020"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_020") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #019 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_019() As Boolean
            Get
                Return CType(Me("AttID_019"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_019") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Program Code is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_018() As Boolean
            Get
                Return CType(Me("AttID_018"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_018") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("I/O Status is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_021() As Boolean
            Get
                Return CType(Me("AttID_021"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_021") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Alarm Code is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_022() As Boolean
            Get
                Return CType(Me("AttID_022"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_022") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Alarm History-1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_023() As Boolean
            Get
                Return CType(Me("AttID_023"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_023") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Alarm History-2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_024() As Boolean
            Get
                Return CType(Me("AttID_024"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_024") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Alarm History-3 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_025() As Boolean
            Get
                Return CType(Me("AttID_025"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_025") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Alarm History-4 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_026() As Boolean
            Get
                Return CType(Me("AttID_026"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_026") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Sensor Status Set is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_027() As Boolean
            Get
                Return CType(Me("AttID_027"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_027") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #028 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_028() As Boolean
            Get
                Return CType(Me("AttID_028"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_028") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #029 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_029() As Boolean
            Get
                Return CType(Me("AttID_029"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_029") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Servo Command is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_030() As Boolean
            Get
                Return CType(Me("AttID_030"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_030") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Control Mode is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_031() As Boolean
            Get
                Return CType(Me("AttID_031"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_031") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Target Position is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_032() As Boolean
            Get
                Return CType(Me("AttID_032"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_032") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Target Velocity is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_033() As Boolean
            Get
                Return CType(Me("AttID_033"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_033") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Acceleration is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_034() As Boolean
            Get
                Return CType(Me("AttID_034"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_034") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Deceleration is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_035() As Boolean
            Get
                Return CType(Me("AttID_035"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_035") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Command Position is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_036() As Boolean
            Get
                Return CType(Me("AttID_036"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_036") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Command Velocity is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_037() As Boolean
            Get
                Return CType(Me("AttID_037"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_037") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Command Current is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_038() As Boolean
            Get
                Return CType(Me("AttID_038"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_038") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Reset Position is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_039() As Boolean
            Get
                Return CType(Me("AttID_039"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_039") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Actual Position is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_040() As Boolean
            Get
                Return CType(Me("AttID_040"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_040") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Actual Velocity is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_041() As Boolean
            Get
                Return CType(Me("AttID_041"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_041") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Actual Current is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_042() As Boolean
            Get
                Return CType(Me("AttID_042"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_042") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Actual PVC is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_043() As Boolean
            Get
                Return CType(Me("AttID_043"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_043") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Actual SVC is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_044() As Boolean
            Get
                Return CType(Me("AttID_044"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_044") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Sensor Position1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_045() As Boolean
            Get
                Return CType(Me("AttID_045"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_045") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Sensor Position2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_046() As Boolean
            Get
                Return CType(Me("AttID_046"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_046") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #047 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_047() As Boolean
            Get
                Return CType(Me("AttID_047"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_047") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #048 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_048() As Boolean
            Get
                Return CType(Me("AttID_048"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_048") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #049 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_049() As Boolean
            Get
                Return CType(Me("AttID_049"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_049") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Kp1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_050() As Boolean
            Get
                Return CType(Me("AttID_050"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_050") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Kv1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_051() As Boolean
            Get
                Return CType(Me("AttID_051"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_051") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Ki1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_052() As Boolean
            Get
                Return CType(Me("AttID_052"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_052") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("LPF-f is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_053() As Boolean
            Get
                Return CType(Me("AttID_053"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_053") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("NotchF-f is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_054() As Boolean
            Get
                Return CType(Me("AttID_054"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_054") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("NotchF-depth is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_055() As Boolean
            Get
                Return CType(Me("AttID_055"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_055") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Kcp1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_056() As Boolean
            Get
                Return CType(Me("AttID_056"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_056") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Kci1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_057() As Boolean
            Get
                Return CType(Me("AttID_057"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_057") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Phase Advance Gain is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_058() As Boolean
            Get
                Return CType(Me("AttID_058"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_058") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Load Inertia is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_059() As Boolean
            Get
                Return CType(Me("AttID_059"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_059") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Kp2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_060() As Boolean
            Get
                Return CType(Me("AttID_060"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_060") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Kv2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_061() As Boolean
            Get
                Return CType(Me("AttID_061"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_061") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Ki2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_062() As Boolean
            Get
                Return CType(Me("AttID_062"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_062") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("NF-f2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_063() As Boolean
            Get
                Return CType(Me("AttID_063"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_063") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("NF-d2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_064() As Boolean
            Get
                Return CType(Me("AttID_064"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_064") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Positive Torque Limit2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_065() As Boolean
            Get
                Return CType(Me("AttID_065"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_065") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Negative Torque Limit2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_066() As Boolean
            Get
                Return CType(Me("AttID_066"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_066") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #067 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_067() As Boolean
            Get
                Return CType(Me("AttID_067"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_067") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #068 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_068() As Boolean
            Get
                Return CType(Me("AttID_068"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_068") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Control_SW is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_069() As Boolean
            Get
                Return CType(Me("AttID_069"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_069") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Position Numerator is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_070() As Boolean
            Get
                Return CType(Me("AttID_070"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_070") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Position Denominator is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_071() As Boolean
            Get
                Return CType(Me("AttID_071"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_071") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Reference Direction is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_072() As Boolean
            Get
                Return CType(Me("AttID_072"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_072") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Position FB Select is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_073() As Boolean
            Get
                Return CType(Me("AttID_073"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_073") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Position Command Select is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_074() As Boolean
            Get
                Return CType(Me("AttID_074"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_074") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Velocity Comand Select is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_075() As Boolean
            Get
                Return CType(Me("AttID_075"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_075") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Torque Command Select is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_076() As Boolean
            Get
                Return CType(Me("AttID_076"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_076") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("In-Position Range is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_077() As Boolean
            Get
                Return CType(Me("AttID_077"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_077") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Smoothing Enable is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_078() As Boolean
            Get
                Return CType(Me("AttID_078"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_078") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Smoothing Time is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_079() As Boolean
            Get
                Return CType(Me("AttID_079"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_079") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Gain change Method is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_080() As Boolean
            Get
                Return CType(Me("AttID_080"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_080") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Gain change Point_H is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_081() As Boolean
            Get
                Return CType(Me("AttID_081"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_081") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Gain change Point_L is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_082() As Boolean
            Get
                Return CType(Me("AttID_082"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_082") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Soft Limit Enable is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_083() As Boolean
            Get
                Return CType(Me("AttID_083"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_083") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Positive Soft Limit is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_084() As Boolean
            Get
                Return CType(Me("AttID_084"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_084") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Negative Soft Limit is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_085() As Boolean
            Get
                Return CType(Me("AttID_085"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_085") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Positive Torque Limit is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_086() As Boolean
            Get
                Return CType(Me("AttID_086"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_086") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Negative Torque Limit is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_087() As Boolean
            Get
                Return CType(Me("AttID_087"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_087") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Velocity Limit is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_088() As Boolean
            Get
                Return CType(Me("AttID_088"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_088") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #089 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_089() As Boolean
            Get
                Return CType(Me("AttID_089"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_089") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Homing Type is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_090() As Boolean
            Get
                Return CType(Me("AttID_090"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_090") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Preset Data is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_091() As Boolean
            Get
                Return CType(Me("AttID_091"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_091") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Homing Direction is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_092() As Boolean
            Get
                Return CType(Me("AttID_092"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_092") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Homing Velocity is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_093() As Boolean
            Get
                Return CType(Me("AttID_093"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_093") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Creep Velocty is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_094() As Boolean
            Get
                Return CType(Me("AttID_094"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_094") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Contact Period is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_095() As Boolean
            Get
                Return CType(Me("AttID_095"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_095") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Contact Torque is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_096() As Boolean
            Get
                Return CType(Me("AttID_096"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_096") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #097 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_097() As Boolean
            Get
                Return CType(Me("AttID_097"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_097") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #098 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_098() As Boolean
            Get
                Return CType(Me("AttID_098"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_098") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #099 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_099() As Boolean
            Get
                Return CType(Me("AttID_099"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_099") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IN1 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_100() As Boolean
            Get
                Return CType(Me("AttID_100"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_100") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IN2 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_101() As Boolean
            Get
                Return CType(Me("AttID_101"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_101") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IN3 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_102() As Boolean
            Get
                Return CType(Me("AttID_102"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_102") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IN4 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_103() As Boolean
            Get
                Return CType(Me("AttID_103"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_103") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IN5 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_104() As Boolean
            Get
                Return CType(Me("AttID_104"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_104") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IN6 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_105() As Boolean
            Get
                Return CType(Me("AttID_105"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_105") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IN7 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_106() As Boolean
            Get
                Return CType(Me("AttID_106"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_106") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IN8 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_107() As Boolean
            Get
                Return CType(Me("AttID_107"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_107") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #108 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_108() As Boolean
            Get
                Return CType(Me("AttID_108"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_108") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #109 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_109() As Boolean
            Get
                Return CType(Me("AttID_109"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_109") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("OUT1 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_110() As Boolean
            Get
                Return CType(Me("AttID_110"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_110") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("OUT2 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_111() As Boolean
            Get
                Return CType(Me("AttID_111"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_111") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("OUT3 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_112() As Boolean
            Get
                Return CType(Me("AttID_112"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_112") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("OUT4 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_113() As Boolean
            Get
                Return CType(Me("AttID_113"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_113") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("OUT5 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_114() As Boolean
            Get
                Return CType(Me("AttID_114"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_114") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("OUT6 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_115() As Boolean
            Get
                Return CType(Me("AttID_115"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_115") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("OUT7 Setting is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_116() As Boolean
            Get
                Return CType(Me("AttID_116"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_116") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("IO Filter Time is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_117() As Boolean
            Get
                Return CType(Me("AttID_117"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_117") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("MONITOR1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_118() As Boolean
            Get
                Return CType(Me("AttID_118"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_118") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("MONITOR2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_119() As Boolean
            Get
                Return CType(Me("AttID_119"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_119") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Pulse Mode is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_120() As Boolean
            Get
                Return CType(Me("AttID_120"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_120") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Pulse Numerator is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_121() As Boolean
            Get
                Return CType(Me("AttID_121"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_121") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Pulse Denominator is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_122() As Boolean
            Get
                Return CType(Me("AttID_122"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_122") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #123 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_123() As Boolean
            Get
                Return CType(Me("AttID_123"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_123") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #124 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_124() As Boolean
            Get
                Return CType(Me("AttID_124"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_124") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #125 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_125() As Boolean
            Get
                Return CType(Me("AttID_125"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_125") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Sensor Divide frequency is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_126() As Boolean
            Get
                Return CType(Me("AttID_126"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_126") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #127 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_127() As Boolean
            Get
                Return CType(Me("AttID_127"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_127") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #128 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_128() As Boolean
            Get
                Return CType(Me("AttID_128"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_128") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #129 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_129() As Boolean
            Get
                Return CType(Me("AttID_129"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_129") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Analog1 Velocity Scale is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_130() As Boolean
            Get
                Return CType(Me("AttID_130"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_130") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Analog1 Current Scale is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_131() As Boolean
            Get
                Return CType(Me("AttID_131"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_131") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Analog1 Offset is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_132() As Boolean
            Get
                Return CType(Me("AttID_132"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_132") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Analog2 Velocity Scale is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_133() As Boolean
            Get
                Return CType(Me("AttID_133"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_133") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Analog2 Current Scale is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_134() As Boolean
            Get
                Return CType(Me("AttID_134"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_134") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Analog2 Offset is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_135() As Boolean
            Get
                Return CType(Me("AttID_135"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_135") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #136 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_136() As Boolean
            Get
                Return CType(Me("AttID_136"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_136") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #137 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_137() As Boolean
            Get
                Return CType(Me("AttID_137"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_137") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #138 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_138() As Boolean
            Get
                Return CType(Me("AttID_138"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_138") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #139 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_139() As Boolean
            Get
                Return CType(Me("AttID_139"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_139") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Abs Mode is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_140() As Boolean
            Get
                Return CType(Me("AttID_140"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_140") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Servo Select is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_141() As Boolean
            Get
                Return CType(Me("AttID_141"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_141") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Soft Limit Action is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_142() As Boolean
            Get
                Return CType(Me("AttID_142"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_142") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Servo-off Delay is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_143() As Boolean
            Get
                Return CType(Me("AttID_143"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_143") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Abs Offset is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_144() As Boolean
            Get
                Return CType(Me("AttID_144"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_144") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Auto Tuning Kv is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_145() As Boolean
            Get
                Return CType(Me("AttID_145"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_145") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Auto Tuning Ki is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_146() As Boolean
            Get
                Return CType(Me("AttID_146"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_146") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Break off Delay is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_147() As Boolean
            Get
                Return CType(Me("AttID_147"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_147") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Enable-Off-Time is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_148() As Boolean
            Get
                Return CType(Me("AttID_148"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_148") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Forced Brake-off is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_149() As Boolean
            Get
                Return CType(Me("AttID_149"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_149") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Return Previous is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_150() As Boolean
            Get
                Return CType(Me("AttID_150"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_150") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Previous CMD Position is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_151() As Boolean
            Get
                Return CType(Me("AttID_151"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_151") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Max Return Error is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_152() As Boolean
            Get
                Return CType(Me("AttID_152"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_152") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #153 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_153() As Boolean
            Get
                Return CType(Me("AttID_153"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_153") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #154 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_154() As Boolean
            Get
                Return CType(Me("AttID_154"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_154") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #155 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_155() As Boolean
            Get
                Return CType(Me("AttID_155"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_155") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #156 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_156() As Boolean
            Get
                Return CType(Me("AttID_156"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_156") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #157 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_157() As Boolean
            Get
                Return CType(Me("AttID_157"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_157") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #158 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_158() As Boolean
            Get
                Return CType(Me("AttID_158"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_158") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Overload Monitor is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_159() As Boolean
            Get
                Return CType(Me("AttID_159"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_159") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Drive Temperature is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_160() As Boolean
            Get
                Return CType(Me("AttID_160"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_160") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Power Voltage is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_161() As Boolean
            Get
                Return CType(Me("AttID_161"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_161") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Bit Error Count is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_162() As Boolean
            Get
                Return CType(Me("AttID_162"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_162") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("No Load Current-1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_163() As Boolean
            Get
                Return CType(Me("AttID_163"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_163") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("No Load Current-2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_164() As Boolean
            Get
                Return CType(Me("AttID_164"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_164") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("No Load Voltage-1 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_165() As Boolean
            Get
                Return CType(Me("AttID_165"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_165") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("No Load Voltage-2 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_166() As Boolean
            Get
                Return CType(Me("AttID_166"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_166") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Target Voltage is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_167() As Boolean
            Get
                Return CType(Me("AttID_167"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_167") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #168 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_168() As Boolean
            Get
                Return CType(Me("AttID_168"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_168") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #169 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_169() As Boolean
            Get
                Return CType(Me("AttID_169"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_169") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #170 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_170() As Boolean
            Get
                Return CType(Me("AttID_170"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_170") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #171 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_171() As Boolean
            Get
                Return CType(Me("AttID_171"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_171") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #172 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_172() As Boolean
            Get
                Return CType(Me("AttID_172"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_172") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #173 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_173() As Boolean
            Get
                Return CType(Me("AttID_173"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_173") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #174 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_174() As Boolean
            Get
                Return CType(Me("AttID_174"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_174") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #175 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_175() As Boolean
            Get
                Return CType(Me("AttID_175"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_175") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #176 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_176() As Boolean
            Get
                Return CType(Me("AttID_176"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_176") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #177 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_177() As Boolean
            Get
                Return CType(Me("AttID_177"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_177") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #178 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_178() As Boolean
            Get
                Return CType(Me("AttID_178"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_178") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #179 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_179() As Boolean
            Get
                Return CType(Me("AttID_179"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_179") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #180 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_180() As Boolean
            Get
                Return CType(Me("AttID_180"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_180") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #181 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_181() As Boolean
            Get
                Return CType(Me("AttID_181"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_181") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #182 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_182() As Boolean
            Get
                Return CType(Me("AttID_182"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_182") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #183 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_183() As Boolean
            Get
                Return CType(Me("AttID_183"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_183") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #184 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_184() As Boolean
            Get
                Return CType(Me("AttID_184"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_184") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #185 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_185() As Boolean
            Get
                Return CType(Me("AttID_185"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_185") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #186 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_186() As Boolean
            Get
                Return CType(Me("AttID_186"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_186") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #187 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_187() As Boolean
            Get
                Return CType(Me("AttID_187"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_187") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #188 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_188() As Boolean
            Get
                Return CType(Me("AttID_188"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_188") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #189 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_189() As Boolean
            Get
                Return CType(Me("AttID_189"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_189") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #190 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_190() As Boolean
            Get
                Return CType(Me("AttID_190"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_190") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #191 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_191() As Boolean
            Get
                Return CType(Me("AttID_191"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_191") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #192 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_192() As Boolean
            Get
                Return CType(Me("AttID_192"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_192") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #193 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_193() As Boolean
            Get
                Return CType(Me("AttID_193"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_193") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #194 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_194() As Boolean
            Get
                Return CType(Me("AttID_194"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_194") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #195 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_195() As Boolean
            Get
                Return CType(Me("AttID_195"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_195") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #196 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_196() As Boolean
            Get
                Return CType(Me("AttID_196"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_196") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #197 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_197() As Boolean
            Get
                Return CType(Me("AttID_197"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_197") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #198 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_198() As Boolean
            Get
                Return CType(Me("AttID_198"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_198") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #199 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_199() As Boolean
            Get
                Return CType(Me("AttID_199"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_199") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Alarm Load Current is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_200() As Boolean
            Get
                Return CType(Me("AttID_200"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_200") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Alarm Velocity is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_201() As Boolean
            Get
                Return CType(Me("AttID_201"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_201") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Static Position Error is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_202() As Boolean
            Get
                Return CType(Me("AttID_202"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_202") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Dynamic Position Error is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_203() As Boolean
            Get
                Return CType(Me("AttID_203"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_203") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Alarm Templerature is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_204() As Boolean
            Get
                Return CType(Me("AttID_204"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_204") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("High Alarm Voltage is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_205() As Boolean
            Get
                Return CType(Me("AttID_205"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_205") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Low Alarm Voltage is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property AttID_206() As Boolean
            Get
                Return CType(Me("AttID_206"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_206") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #207 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_207() As Boolean
            Get
                Return CType(Me("AttID_207"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_207") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #208 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_208() As Boolean
            Get
                Return CType(Me("AttID_208"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_208") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #209 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_209() As Boolean
            Get
                Return CType(Me("AttID_209"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_209") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Motor Number is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_210() As Boolean
            Get
                Return CType(Me("AttID_210"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_210") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Rate Current is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_211() As Boolean
            Get
                Return CType(Me("AttID_211"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_211") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Max Current is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_212() As Boolean
            Get
                Return CType(Me("AttID_212"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_212") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Torque Constant is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_213() As Boolean
            Get
                Return CType(Me("AttID_213"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_213") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Armature Resistance is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_214() As Boolean
            Get
                Return CType(Me("AttID_214"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_214") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Armature Inductance is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_215() As Boolean
            Get
                Return CType(Me("AttID_215"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_215") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Motor Inertia is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_216() As Boolean
            Get
                Return CType(Me("AttID_216"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_216") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Pole Number is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_217() As Boolean
            Get
                Return CType(Me("AttID_217"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_217") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Encoder type is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_218() As Boolean
            Get
                Return CType(Me("AttID_218"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_218") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Encoder resolution is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_219() As Boolean
            Get
                Return CType(Me("AttID_219"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_219") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Rotor Offset is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_220() As Boolean
            Get
                Return CType(Me("AttID_220"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_220") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("UVW Offset is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_221() As Boolean
            Get
                Return CType(Me("AttID_221"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_221") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("MAX Velocity is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_222() As Boolean
            Get
                Return CType(Me("AttID_222"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_222") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #223 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_223() As Boolean
            Get
                Return CType(Me("AttID_223"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_223") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #224 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_224() As Boolean
            Get
                Return CType(Me("AttID_224"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_224") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #225 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_225() As Boolean
            Get
                Return CType(Me("AttID_225"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_225") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #226 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_226() As Boolean
            Get
                Return CType(Me("AttID_226"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_226") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #227 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_227() As Boolean
            Get
                Return CType(Me("AttID_227"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_227") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #228 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_228() As Boolean
            Get
                Return CType(Me("AttID_228"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_228") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #229 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_229() As Boolean
            Get
                Return CType(Me("AttID_229"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_229") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Drive Number is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_230() As Boolean
            Get
                Return CType(Me("AttID_230"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_230") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("I-Sense Scale is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_231() As Boolean
            Get
                Return CType(Me("AttID_231"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_231") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("PWR-Scale is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_232() As Boolean
            Get
                Return CType(Me("AttID_232"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_232") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Drive Rate Current is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_233() As Boolean
            Get
                Return CType(Me("AttID_233"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_233") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Drive Max Current is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_234() As Boolean
            Get
                Return CType(Me("AttID_234"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_234") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Max Voltage Pre. is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_235() As Boolean
            Get
                Return CType(Me("AttID_235"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_235") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Temperature Offset is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_236() As Boolean
            Get
                Return CType(Me("AttID_236"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_236") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Temperature Scale is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_237() As Boolean
            Get
                Return CType(Me("AttID_237"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_237") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #238 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_238() As Boolean
            Get
                Return CType(Me("AttID_238"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_238") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #239 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_239() As Boolean
            Get
                Return CType(Me("AttID_239"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_239") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #240 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_240() As Boolean
            Get
                Return CType(Me("AttID_240"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_240") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #241 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_241() As Boolean
            Get
                Return CType(Me("AttID_241"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_241") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #242 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_242() As Boolean
            Get
                Return CType(Me("AttID_242"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_242") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #243 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_243() As Boolean
            Get
                Return CType(Me("AttID_243"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_243") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #244 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_244() As Boolean
            Get
                Return CType(Me("AttID_244"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_244") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #245 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_245() As Boolean
            Get
                Return CType(Me("AttID_245"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_245") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #246 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_246() As Boolean
            Get
                Return CType(Me("AttID_246"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_246") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #247 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_247() As Boolean
            Get
                Return CType(Me("AttID_247"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_247") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #248 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_248() As Boolean
            Get
                Return CType(Me("AttID_248"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_248") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #249 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_249() As Boolean
            Get
                Return CType(Me("AttID_249"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_249") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Q Current is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_250() As Boolean
            Get
                Return CType(Me("AttID_250"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_250") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Velocity is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_251() As Boolean
            Get
                Return CType(Me("AttID_251"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_251") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Position Error  is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_252() As Boolean
            Get
                Return CType(Me("AttID_252"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_252") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #253 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_253() As Boolean
            Get
                Return CType(Me("AttID_253"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_253") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #254 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_254() As Boolean
            Get
                Return CType(Me("AttID_254"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_254") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Attribute #255 is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_255() As Boolean
            Get
                Return CType(Me("AttID_255"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_255") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Parameters Setting Check is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ParametersCheck() As Boolean
            Get
                Return CType(Me("ParametersCheck"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("ParametersCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Voltage Sensing is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VoltageCheck() As Boolean
            Get
                Return CType(Me("VoltageCheck"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("VoltageCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Current Sensing is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CurrentCheck() As Boolean
            Get
                Return CType(Me("CurrentCheck"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("CurrentCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Self Diagnosis (Mode14) is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property SelfCheck() As Boolean
            Get
                Return CType(Me("SelfCheck"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("SelfCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Torque Control is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property TorqueCheck() As Boolean
            Get
                Return CType(Me("TorqueCheck"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("TorqueCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Velocity Control is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property VelocityCheck() As Boolean
            Get
                Return CType(Me("VelocityCheck"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("VelocityCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Position Control is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property PositionCheck() As Boolean
            Get
                Return CType(Me("PositionCheck"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("PositionCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Brake Torque is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property BrakeCheck() As Boolean
            Get
                Return CType(Me("BrakeCheck"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("BrakeCheck") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Make inspection report is displayed, and non-displayed. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory2), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property MakeReport() As Boolean
            Get
                Return CType(Me("MakeReport"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("MakeReport") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.DescriptionAttribute("Device Code is written. "), _
         Global.System.ComponentModel.CategoryAttribute(mstrCategory), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property AttID_001() As Boolean
            Get
                Return CType(Me("AttID_001"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("AttID_001") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property LangShowDialog() As Boolean
            Get
                Return CType(Me("LangShowDialog"), Boolean)
            End Get
            Set(ByVal Value As Boolean)
                Me("LangShowDialog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("en-US"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public Property LANGUAGE() As String
            Get
                Return CType(Me("LANGUAGE"), String)
            End Get
            Set(ByVal Value As String)
                Me("LANGUAGE") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
