Namespace My.Resources

    '''<summary>
    '''  ローカライズされた文字列などを検索するための、厳密に型指定されたリソース クラスです。
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "2.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  このクラスで使用されているキャッシュされた ResourceManager インスタンスを返します。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MasterOfSVnetII.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  現在のスレッドの CurrentUICulture プロパティをオーバーライドします。
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend ReadOnly Property APP_EVNT_MSG01() As String
            Get
                Return ResourceManager.GetString("APP_EVNT_MSG01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property ATTIDRANGE() As String
            Get
                Return ResourceManager.GetString("ATTIDRANGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_ALARM_01() As String
            Get
                Return ResourceManager.GetString("FRM_ALARM_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_ALARM_02() As String
            Get
                Return ResourceManager.GetString("FRM_ALARM_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_ALARM_03() As String
            Get
                Return ResourceManager.GetString("FRM_ALARM_03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_COMMENT_X1() As String
            Get
                Return ResourceManager.GetString("FRM_COMMENT_X1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_COMMENT_X2() As String
            Get
                Return ResourceManager.GetString("FRM_COMMENT_X2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_COMPANY_X1() As String
            Get
                Return ResourceManager.GetString("FRM_COMPANY_X1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_COMPANY_X2() As String
            Get
                Return ResourceManager.GetString("FRM_COMPANY_X2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_FOMDLG_ERR01() As String
            Get
                Return ResourceManager.GetString("FRM_FOMDLG_ERR01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_FOMDLG_ERR02() As String
            Get
                Return ResourceManager.GetString("FRM_FOMDLG_ERR02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_FOMDLG_MSG01() As String
            Get
                Return ResourceManager.GetString("FRM_FOMDLG_MSG01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_LOAD_01() As String
            Get
                Return ResourceManager.GetString("FRM_LOAD_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_LOAD_02() As String
            Get
                Return ResourceManager.GetString("FRM_LOAD_02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ADMIN() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ADMIN", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM11() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM21() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM31() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM31", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM41() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM41", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM42() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM42", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM51() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM51", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM61() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM61", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM62() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM62", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM71() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM71", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM72() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM72", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ALM91() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ALM91", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_BACKUP() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_BACKUP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_DEC() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_DEC", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR01() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR02() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR03() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR04() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR05() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR06() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR07() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR08() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR09() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR10() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR11() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR12() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR13() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR14() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR15() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR16() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR17() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_ERR18() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_ERR18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_FRAME01() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_FRAME01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_FRAME02() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_FRAME02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_FRAME03() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_FRAME03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_HEX() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_HEX", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG01() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG02() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG03() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG04() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG05() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG06() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG06", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG07() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG07", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG08() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG08", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG09() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG09", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG10() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG10", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG11() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG11", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG12() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG12", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG13() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG13", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG14() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG14", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG15() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG15", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG16() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG16", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG17() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG17", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG18() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG18", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG19() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG19", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG20() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG20", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG21() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG21", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG22() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG22", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG23() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG23", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG24() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG24", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG25() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG25", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG26() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG26", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG27() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG27", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG28() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG28", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG29() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG29", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG30() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG30", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG31() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG31", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG32() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG32", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG33() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG33", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG34() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG34", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG35() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG35", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG36() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG36", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG37() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG37", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG38() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG38", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG39() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG39", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG40() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG40", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG41() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG41", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_MSG42() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_MSG42", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_READ() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_READ", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_RESTORE() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_RESTORE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_START() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_START", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_STEP() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_STEP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_STOP() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_STOP", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_MAIN_USER() As String
            Get
                Return ResourceManager.GetString("FRM_MAIN_USER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SETLPARA_MSG01() As String
            Get
                Return ResourceManager.GetString("FRM_SETLPARA_MSG01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SETLPARA_MSG02() As String
            Get
                Return ResourceManager.GetString("FRM_SETLPARA_MSG02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SETLPARA_MSG03() As String
            Get
                Return ResourceManager.GetString("FRM_SETLPARA_MSG03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SLTPARA_ERR01() As String
            Get
                Return ResourceManager.GetString("FRM_SLTPARA_ERR01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SLTPARA_ERR02() As String
            Get
                Return ResourceManager.GetString("FRM_SLTPARA_ERR02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SLTPARA_ERR03() As String
            Get
                Return ResourceManager.GetString("FRM_SLTPARA_ERR03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SLTPARA_MSG01() As String
            Get
                Return ResourceManager.GetString("FRM_SLTPARA_MSG01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SLTPARA_MSG02() As String
            Get
                Return ResourceManager.GetString("FRM_SLTPARA_MSG02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SLTPARA_MSG03() As String
            Get
                Return ResourceManager.GetString("FRM_SLTPARA_MSG03", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SLTPARA_MSG04() As String
            Get
                Return ResourceManager.GetString("FRM_SLTPARA_MSG04", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_SLTPARA_MSG05() As String
            Get
                Return ResourceManager.GetString("FRM_SLTPARA_MSG05", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_USERSELECT_01() As String
            Get
                Return ResourceManager.GetString("FRM_USERSELECT_01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_USRSEL_ERR01() As String
            Get
                Return ResourceManager.GetString("FRM_USRSEL_ERR01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_VERSION_X1() As String
            Get
                Return ResourceManager.GetString("FRM_VERSION_X1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property FRM_VERSION_X2() As String
            Get
                Return ResourceManager.GetString("FRM_VERSION_X2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property IniFileName() As String
            Get
                Return ResourceManager.GetString("IniFileName", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KEYCOMSET() As String
            Get
                Return ResourceManager.GetString("KEYCOMSET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KEYFILEPATH() As String
            Get
                Return ResourceManager.GetString("KEYFILEPATH", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KEYINSPECT() As String
            Get
                Return ResourceManager.GetString("KEYINSPECT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KEYPARAMETER() As String
            Get
                Return ResourceManager.GetString("KEYPARAMETER", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property KEYTABCONTROL() As String
            Get
                Return ResourceManager.GetString("KEYTABCONTROL", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PARADATARANGE() As String
            Get
                Return ResourceManager.GetString("PARADATARANGE", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PARASHEET() As String
            Get
                Return ResourceManager.GetString("PARASHEET", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property PASSWORD() As String
            Get
                Return ResourceManager.GetString("PASSWORD", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SET_CATEGORY01() As String
            Get
                Return ResourceManager.GetString("SET_CATEGORY01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SET_CATEGORY02() As String
            Get
                Return ResourceManager.GetString("SET_CATEGORY02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SET_PRT_MSG01() As String
            Get
                Return ResourceManager.GetString("SET_PRT_MSG01", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property SET_PRT_MSG02() As String
            Get
                Return ResourceManager.GetString("SET_PRT_MSG02", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLECOMMENT() As String
            Get
                Return ResourceManager.GetString("TITLECOMMENT", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLECOMPANY() As String
            Get
                Return ResourceManager.GetString("TITLECOMPANY", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLEPRODUCT1() As String
            Get
                Return ResourceManager.GetString("TITLEPRODUCT1", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLEPRODUCT2() As String
            Get
                Return ResourceManager.GetString("TITLEPRODUCT2", resourceCulture)
            End Get
        End Property

        Friend ReadOnly Property TITLEVERSION() As String
            Get
                Return ResourceManager.GetString("TITLEVERSION", resourceCulture)
            End Get
        End Property

    End Module

End Namespace
