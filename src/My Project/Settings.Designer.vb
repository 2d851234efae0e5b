' My.Settings: every user-scoped setting that Form1 reads and writes, with the designed
' form's values as defaults.
Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)
        Private Shared addedHandler As Boolean

        ' The settings are saved when the application shuts down and SaveMySettingsOnExit is set.
        Private Shared Sub AutoSaveSettings(sender As Object, e As EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        ' Mono writes a setting that was never assigned as an empty value, even when it holds its
        ' default. Every setting is assigned its own value before a Save, so that the file keeps the
        ' defaults and a later start reads them back rather than empty values.
        Public Overrides Sub Save()
            For Each setting As SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
            MyBase.Save()
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
                Return defaultInstance
            End Get
        End Property
        <UserScopedSetting(), DefaultSettingValue("183b919aa4368dff05c6c57f6dfbf4e11336dad70d6b0928")>
        Public Property KE_PL2() As String
            Get
                Return Me("KE_PL2")
            End Get
            Set(value As String)
                Me("KE_PL2") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property zx() As String
            Get
                Return Me("zx")
            End Get
            Set(value As String)
                Me("zx") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property UpdateRequired() As Boolean
            Get
                Return Me("UpdateRequired")
            End Get
            Set(value As Boolean)
                Me("UpdateRequired") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property TOP() As Boolean
            Get
                Return Me("TOP")
            End Get
            Set(value As Boolean)
                Me("TOP") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property hand() As Boolean
            Get
                Return Me("hand")
            End Get
            Set(value As Boolean)
                Me("hand") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property CAD() As String
            Get
                Return Me("CAD")
            End Get
            Set(value As String)
                Me("CAD") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property PLOT() As String
            Get
                Return Me("PLOT")
            End Get
            Set(value As String)
                Me("PLOT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Ver() As String
            Get
                Return Me("Ver")
            End Get
            Set(value As String)
                Me("Ver") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("▲")>
        Public Property Set_Form1() As String
            Get
                Return Me("Set_Form1")
            End Get
            Set(value As String)
                Me("Set_Form1") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property Set_SORT() As Boolean
            Get
                Return Me("Set_SORT")
            End Get
            Set(value As Boolean)
                Me("Set_SORT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("設定1")>
        Public Property set1_NAME() As String
            Get
                Return Me("set1_NAME")
            End Get
            Set(value As String)
                Me("set1_NAME") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set1_PRT() As String
            Get
                Return Me("set1_PRT")
            End Get
            Set(value As String)
                Me("set1_PRT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set1_Paper() As String
            Get
                Return Me("set1_Paper")
            End Get
            Set(value As String)
                Me("set1_Paper") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set1_SHE() As String
            Get
                Return Me("set1_SHE")
            End Get
            Set(value As String)
                Me("set1_SHE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("mm")>
        Public Property set1_単位() As String
            Get
                Return Me("set1_単位")
            End Get
            Set(value As String)
                Me("set1_単位") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set1_尺X() As String
            Get
                Return Me("set1_尺X")
            End Get
            Set(value As String)
                Me("set1_尺X") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set1_尺Y() As String
            Get
                Return Me("set1_尺Y")
            End Get
            Set(value As String)
                Me("set1_尺Y") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set1_OFX() As String
            Get
                Return Me("set1_OFX")
            End Get
            Set(value As String)
                Me("set1_OFX") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set1_OFY() As String
            Get
                Return Me("set1_OFY")
            End Get
            Set(value As String)
                Me("set1_OFY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set1_LAY() As String
            Get
                Return Me("set1_LAY")
            End Get
            Set(value As String)
                Me("set1_LAY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set1_STYLE() As String
            Get
                Return Me("set1_STYLE")
            End Get
            Set(value As String)
                Me("set1_STYLE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Set1_PDF() As String
            Get
                Return Me("Set1_PDF")
            End Get
            Set(value As String)
                Me("Set1_PDF") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set1_BOT() As Boolean
            Get
                Return Me("set1_BOT")
            End Get
            Set(value As Boolean)
                Me("set1_BOT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_図面() As Boolean
            Get
                Return Me("set1_図面")
            End Get
            Set(value As Boolean)
                Me("set1_図面") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set1_OB() As Boolean
            Get
                Return Me("set1_OB")
            End Get
            Set(value As Boolean)
                Me("set1_OB") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_表示() As Boolean
            Get
                Return Me("set1_表示")
            End Get
            Set(value As Boolean)
                Me("set1_表示") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_縦() As Boolean
            Get
                Return Me("set1_縦")
            End Get
            Set(value As Boolean)
                Me("set1_縦") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set1_横() As Boolean
            Get
                Return Me("set1_横")
            End Get
            Set(value As Boolean)
                Me("set1_横") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_UPDN() As Boolean
            Get
                Return Me("set1_UPDN")
            End Get
            Set(value As Boolean)
                Me("set1_UPDN") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_LINE() As Boolean
            Get
                Return Me("set1_LINE")
            End Get
            Set(value As Boolean)
                Me("set1_LINE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_FIT() As Boolean
            Get
                Return Me("set1_FIT")
            End Get
            Set(value As Boolean)
                Me("set1_FIT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_CENT() As Boolean
            Get
                Return Me("set1_CENT")
            End Get
            Set(value As Boolean)
                Me("set1_CENT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set1_尺() As Boolean
            Get
                Return Me("set1_尺")
            End Get
            Set(value As Boolean)
                Me("set1_尺") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set1_PSP() As Boolean
            Get
                Return Me("set1_PSP")
            End Get
            Set(value As Boolean)
                Me("set1_PSP") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set1_SH() As Boolean
            Get
                Return Me("set1_SH")
            End Get
            Set(value As Boolean)
                Me("set1_SH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_尺c() As Boolean
            Get
                Return Me("set1_尺c")
            End Get
            Set(value As Boolean)
                Me("set1_尺c") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_PSPc() As Boolean
            Get
                Return Me("set1_PSPc")
            End Get
            Set(value As Boolean)
                Me("set1_PSPc") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set1_PSH() As Boolean
            Get
                Return Me("set1_PSH")
            End Get
            Set(value As Boolean)
                Me("set1_PSH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("設定2")>
        Public Property set2_NAME() As String
            Get
                Return Me("set2_NAME")
            End Get
            Set(value As String)
                Me("set2_NAME") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set2_PRT() As String
            Get
                Return Me("set2_PRT")
            End Get
            Set(value As String)
                Me("set2_PRT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set2_Paper() As String
            Get
                Return Me("set2_Paper")
            End Get
            Set(value As String)
                Me("set2_Paper") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set2_SHE() As String
            Get
                Return Me("set2_SHE")
            End Get
            Set(value As String)
                Me("set2_SHE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("mm")>
        Public Property set2_単位() As String
            Get
                Return Me("set2_単位")
            End Get
            Set(value As String)
                Me("set2_単位") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set2_尺X() As String
            Get
                Return Me("set2_尺X")
            End Get
            Set(value As String)
                Me("set2_尺X") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set2_尺Y() As String
            Get
                Return Me("set2_尺Y")
            End Get
            Set(value As String)
                Me("set2_尺Y") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set2_OFX() As String
            Get
                Return Me("set2_OFX")
            End Get
            Set(value As String)
                Me("set2_OFX") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set2_OFY() As String
            Get
                Return Me("set2_OFY")
            End Get
            Set(value As String)
                Me("set2_OFY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set2_LAY() As String
            Get
                Return Me("set2_LAY")
            End Get
            Set(value As String)
                Me("set2_LAY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set2_STYLE() As String
            Get
                Return Me("set2_STYLE")
            End Get
            Set(value As String)
                Me("set2_STYLE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Set2_PDF() As String
            Get
                Return Me("Set2_PDF")
            End Get
            Set(value As String)
                Me("Set2_PDF") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_BOT() As Boolean
            Get
                Return Me("set2_BOT")
            End Get
            Set(value As Boolean)
                Me("set2_BOT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_図面() As Boolean
            Get
                Return Me("set2_図面")
            End Get
            Set(value As Boolean)
                Me("set2_図面") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set2_OB() As Boolean
            Get
                Return Me("set2_OB")
            End Get
            Set(value As Boolean)
                Me("set2_OB") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_表示() As Boolean
            Get
                Return Me("set2_表示")
            End Get
            Set(value As Boolean)
                Me("set2_表示") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_縦() As Boolean
            Get
                Return Me("set2_縦")
            End Get
            Set(value As Boolean)
                Me("set2_縦") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set2_横() As Boolean
            Get
                Return Me("set2_横")
            End Get
            Set(value As Boolean)
                Me("set2_横") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_UPDN() As Boolean
            Get
                Return Me("set2_UPDN")
            End Get
            Set(value As Boolean)
                Me("set2_UPDN") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_LINE() As Boolean
            Get
                Return Me("set2_LINE")
            End Get
            Set(value As Boolean)
                Me("set2_LINE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_FIT() As Boolean
            Get
                Return Me("set2_FIT")
            End Get
            Set(value As Boolean)
                Me("set2_FIT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_CENT() As Boolean
            Get
                Return Me("set2_CENT")
            End Get
            Set(value As Boolean)
                Me("set2_CENT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set2_尺() As Boolean
            Get
                Return Me("set2_尺")
            End Get
            Set(value As Boolean)
                Me("set2_尺") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set2_PSP() As Boolean
            Get
                Return Me("set2_PSP")
            End Get
            Set(value As Boolean)
                Me("set2_PSP") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set2_SH() As Boolean
            Get
                Return Me("set2_SH")
            End Get
            Set(value As Boolean)
                Me("set2_SH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_尺c() As Boolean
            Get
                Return Me("set2_尺c")
            End Get
            Set(value As Boolean)
                Me("set2_尺c") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_PSPc() As Boolean
            Get
                Return Me("set2_PSPc")
            End Get
            Set(value As Boolean)
                Me("set2_PSPc") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set2_PSH() As Boolean
            Get
                Return Me("set2_PSH")
            End Get
            Set(value As Boolean)
                Me("set2_PSH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("設定3")>
        Public Property set3_NAME() As String
            Get
                Return Me("set3_NAME")
            End Get
            Set(value As String)
                Me("set3_NAME") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set3_PRT() As String
            Get
                Return Me("set3_PRT")
            End Get
            Set(value As String)
                Me("set3_PRT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set3_Paper() As String
            Get
                Return Me("set3_Paper")
            End Get
            Set(value As String)
                Me("set3_Paper") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set3_SHE() As String
            Get
                Return Me("set3_SHE")
            End Get
            Set(value As String)
                Me("set3_SHE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("mm")>
        Public Property set3_単位() As String
            Get
                Return Me("set3_単位")
            End Get
            Set(value As String)
                Me("set3_単位") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set3_尺X() As String
            Get
                Return Me("set3_尺X")
            End Get
            Set(value As String)
                Me("set3_尺X") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set3_尺Y() As String
            Get
                Return Me("set3_尺Y")
            End Get
            Set(value As String)
                Me("set3_尺Y") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set3_OFX() As String
            Get
                Return Me("set3_OFX")
            End Get
            Set(value As String)
                Me("set3_OFX") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set3_OFY() As String
            Get
                Return Me("set3_OFY")
            End Get
            Set(value As String)
                Me("set3_OFY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set3_LAY() As String
            Get
                Return Me("set3_LAY")
            End Get
            Set(value As String)
                Me("set3_LAY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set3_STYLE() As String
            Get
                Return Me("set3_STYLE")
            End Get
            Set(value As String)
                Me("set3_STYLE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Set3_PDF() As String
            Get
                Return Me("Set3_PDF")
            End Get
            Set(value As String)
                Me("Set3_PDF") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_BOT() As Boolean
            Get
                Return Me("set3_BOT")
            End Get
            Set(value As Boolean)
                Me("set3_BOT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_図面() As Boolean
            Get
                Return Me("set3_図面")
            End Get
            Set(value As Boolean)
                Me("set3_図面") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set3_OB() As Boolean
            Get
                Return Me("set3_OB")
            End Get
            Set(value As Boolean)
                Me("set3_OB") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_表示() As Boolean
            Get
                Return Me("set3_表示")
            End Get
            Set(value As Boolean)
                Me("set3_表示") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_縦() As Boolean
            Get
                Return Me("set3_縦")
            End Get
            Set(value As Boolean)
                Me("set3_縦") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set3_横() As Boolean
            Get
                Return Me("set3_横")
            End Get
            Set(value As Boolean)
                Me("set3_横") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_UPDN() As Boolean
            Get
                Return Me("set3_UPDN")
            End Get
            Set(value As Boolean)
                Me("set3_UPDN") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_LINE() As Boolean
            Get
                Return Me("set3_LINE")
            End Get
            Set(value As Boolean)
                Me("set3_LINE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_FIT() As Boolean
            Get
                Return Me("set3_FIT")
            End Get
            Set(value As Boolean)
                Me("set3_FIT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_CENT() As Boolean
            Get
                Return Me("set3_CENT")
            End Get
            Set(value As Boolean)
                Me("set3_CENT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set3_尺() As Boolean
            Get
                Return Me("set3_尺")
            End Get
            Set(value As Boolean)
                Me("set3_尺") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set3_PSP() As Boolean
            Get
                Return Me("set3_PSP")
            End Get
            Set(value As Boolean)
                Me("set3_PSP") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set3_SH() As Boolean
            Get
                Return Me("set3_SH")
            End Get
            Set(value As Boolean)
                Me("set3_SH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_尺c() As Boolean
            Get
                Return Me("set3_尺c")
            End Get
            Set(value As Boolean)
                Me("set3_尺c") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_PSPc() As Boolean
            Get
                Return Me("set3_PSPc")
            End Get
            Set(value As Boolean)
                Me("set3_PSPc") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set3_PSH() As Boolean
            Get
                Return Me("set3_PSH")
            End Get
            Set(value As Boolean)
                Me("set3_PSH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("設定4")>
        Public Property set4_NAME() As String
            Get
                Return Me("set4_NAME")
            End Get
            Set(value As String)
                Me("set4_NAME") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set4_PRT() As String
            Get
                Return Me("set4_PRT")
            End Get
            Set(value As String)
                Me("set4_PRT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set4_Paper() As String
            Get
                Return Me("set4_Paper")
            End Get
            Set(value As String)
                Me("set4_Paper") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set4_SHE() As String
            Get
                Return Me("set4_SHE")
            End Get
            Set(value As String)
                Me("set4_SHE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("mm")>
        Public Property set4_単位() As String
            Get
                Return Me("set4_単位")
            End Get
            Set(value As String)
                Me("set4_単位") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set4_尺X() As String
            Get
                Return Me("set4_尺X")
            End Get
            Set(value As String)
                Me("set4_尺X") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set4_尺Y() As String
            Get
                Return Me("set4_尺Y")
            End Get
            Set(value As String)
                Me("set4_尺Y") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set4_OFX() As String
            Get
                Return Me("set4_OFX")
            End Get
            Set(value As String)
                Me("set4_OFX") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set4_OFY() As String
            Get
                Return Me("set4_OFY")
            End Get
            Set(value As String)
                Me("set4_OFY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set4_LAY() As String
            Get
                Return Me("set4_LAY")
            End Get
            Set(value As String)
                Me("set4_LAY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set4_STYLE() As String
            Get
                Return Me("set4_STYLE")
            End Get
            Set(value As String)
                Me("set4_STYLE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Set4_PDF() As String
            Get
                Return Me("Set4_PDF")
            End Get
            Set(value As String)
                Me("Set4_PDF") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_BOT() As Boolean
            Get
                Return Me("set4_BOT")
            End Get
            Set(value As Boolean)
                Me("set4_BOT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_図面() As Boolean
            Get
                Return Me("set4_図面")
            End Get
            Set(value As Boolean)
                Me("set4_図面") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set4_OB() As Boolean
            Get
                Return Me("set4_OB")
            End Get
            Set(value As Boolean)
                Me("set4_OB") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_表示() As Boolean
            Get
                Return Me("set4_表示")
            End Get
            Set(value As Boolean)
                Me("set4_表示") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_縦() As Boolean
            Get
                Return Me("set4_縦")
            End Get
            Set(value As Boolean)
                Me("set4_縦") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set4_横() As Boolean
            Get
                Return Me("set4_横")
            End Get
            Set(value As Boolean)
                Me("set4_横") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_UPDN() As Boolean
            Get
                Return Me("set4_UPDN")
            End Get
            Set(value As Boolean)
                Me("set4_UPDN") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_LINE() As Boolean
            Get
                Return Me("set4_LINE")
            End Get
            Set(value As Boolean)
                Me("set4_LINE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_FIT() As Boolean
            Get
                Return Me("set4_FIT")
            End Get
            Set(value As Boolean)
                Me("set4_FIT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_CENT() As Boolean
            Get
                Return Me("set4_CENT")
            End Get
            Set(value As Boolean)
                Me("set4_CENT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set4_尺() As Boolean
            Get
                Return Me("set4_尺")
            End Get
            Set(value As Boolean)
                Me("set4_尺") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set4_PSP() As Boolean
            Get
                Return Me("set4_PSP")
            End Get
            Set(value As Boolean)
                Me("set4_PSP") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set4_SH() As Boolean
            Get
                Return Me("set4_SH")
            End Get
            Set(value As Boolean)
                Me("set4_SH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_尺c() As Boolean
            Get
                Return Me("set4_尺c")
            End Get
            Set(value As Boolean)
                Me("set4_尺c") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_PSPc() As Boolean
            Get
                Return Me("set4_PSPc")
            End Get
            Set(value As Boolean)
                Me("set4_PSPc") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set4_PSH() As Boolean
            Get
                Return Me("set4_PSH")
            End Get
            Set(value As Boolean)
                Me("set4_PSH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("設定5")>
        Public Property set5_NAME() As String
            Get
                Return Me("set5_NAME")
            End Get
            Set(value As String)
                Me("set5_NAME") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set5_PRT() As String
            Get
                Return Me("set5_PRT")
            End Get
            Set(value As String)
                Me("set5_PRT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set5_Paper() As String
            Get
                Return Me("set5_Paper")
            End Get
            Set(value As String)
                Me("set5_Paper") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set5_SHE() As String
            Get
                Return Me("set5_SHE")
            End Get
            Set(value As String)
                Me("set5_SHE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("mm")>
        Public Property set5_単位() As String
            Get
                Return Me("set5_単位")
            End Get
            Set(value As String)
                Me("set5_単位") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set5_尺X() As String
            Get
                Return Me("set5_尺X")
            End Get
            Set(value As String)
                Me("set5_尺X") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set5_尺Y() As String
            Get
                Return Me("set5_尺Y")
            End Get
            Set(value As String)
                Me("set5_尺Y") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set5_OFX() As String
            Get
                Return Me("set5_OFX")
            End Get
            Set(value As String)
                Me("set5_OFX") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set5_OFY() As String
            Get
                Return Me("set5_OFY")
            End Get
            Set(value As String)
                Me("set5_OFY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set5_LAY() As String
            Get
                Return Me("set5_LAY")
            End Get
            Set(value As String)
                Me("set5_LAY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set5_STYLE() As String
            Get
                Return Me("set5_STYLE")
            End Get
            Set(value As String)
                Me("set5_STYLE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Set5_PDF() As String
            Get
                Return Me("Set5_PDF")
            End Get
            Set(value As String)
                Me("Set5_PDF") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_BOT() As Boolean
            Get
                Return Me("set5_BOT")
            End Get
            Set(value As Boolean)
                Me("set5_BOT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_図面() As Boolean
            Get
                Return Me("set5_図面")
            End Get
            Set(value As Boolean)
                Me("set5_図面") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set5_OB() As Boolean
            Get
                Return Me("set5_OB")
            End Get
            Set(value As Boolean)
                Me("set5_OB") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_表示() As Boolean
            Get
                Return Me("set5_表示")
            End Get
            Set(value As Boolean)
                Me("set5_表示") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_縦() As Boolean
            Get
                Return Me("set5_縦")
            End Get
            Set(value As Boolean)
                Me("set5_縦") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set5_横() As Boolean
            Get
                Return Me("set5_横")
            End Get
            Set(value As Boolean)
                Me("set5_横") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_UPDN() As Boolean
            Get
                Return Me("set5_UPDN")
            End Get
            Set(value As Boolean)
                Me("set5_UPDN") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_LINE() As Boolean
            Get
                Return Me("set5_LINE")
            End Get
            Set(value As Boolean)
                Me("set5_LINE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_FIT() As Boolean
            Get
                Return Me("set5_FIT")
            End Get
            Set(value As Boolean)
                Me("set5_FIT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_CENT() As Boolean
            Get
                Return Me("set5_CENT")
            End Get
            Set(value As Boolean)
                Me("set5_CENT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set5_尺() As Boolean
            Get
                Return Me("set5_尺")
            End Get
            Set(value As Boolean)
                Me("set5_尺") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set5_PSP() As Boolean
            Get
                Return Me("set5_PSP")
            End Get
            Set(value As Boolean)
                Me("set5_PSP") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set5_SH() As Boolean
            Get
                Return Me("set5_SH")
            End Get
            Set(value As Boolean)
                Me("set5_SH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_尺c() As Boolean
            Get
                Return Me("set5_尺c")
            End Get
            Set(value As Boolean)
                Me("set5_尺c") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_PSPc() As Boolean
            Get
                Return Me("set5_PSPc")
            End Get
            Set(value As Boolean)
                Me("set5_PSPc") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set5_PSH() As Boolean
            Get
                Return Me("set5_PSH")
            End Get
            Set(value As Boolean)
                Me("set5_PSH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("設定6")>
        Public Property set6_NAME() As String
            Get
                Return Me("set6_NAME")
            End Get
            Set(value As String)
                Me("set6_NAME") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set6_PRT() As String
            Get
                Return Me("set6_PRT")
            End Get
            Set(value As String)
                Me("set6_PRT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set6_Paper() As String
            Get
                Return Me("set6_Paper")
            End Get
            Set(value As String)
                Me("set6_Paper") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set6_SHE() As String
            Get
                Return Me("set6_SHE")
            End Get
            Set(value As String)
                Me("set6_SHE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("mm")>
        Public Property set6_単位() As String
            Get
                Return Me("set6_単位")
            End Get
            Set(value As String)
                Me("set6_単位") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set6_尺X() As String
            Get
                Return Me("set6_尺X")
            End Get
            Set(value As String)
                Me("set6_尺X") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("1")>
        Public Property set6_尺Y() As String
            Get
                Return Me("set6_尺Y")
            End Get
            Set(value As String)
                Me("set6_尺Y") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set6_OFX() As String
            Get
                Return Me("set6_OFX")
            End Get
            Set(value As String)
                Me("set6_OFX") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("0")>
        Public Property set6_OFY() As String
            Get
                Return Me("set6_OFY")
            End Get
            Set(value As String)
                Me("set6_OFY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set6_LAY() As String
            Get
                Return Me("set6_LAY")
            End Get
            Set(value As String)
                Me("set6_LAY") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property set6_STYLE() As String
            Get
                Return Me("set6_STYLE")
            End Get
            Set(value As String)
                Me("set6_STYLE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Set6_PDF() As String
            Get
                Return Me("Set6_PDF")
            End Get
            Set(value As String)
                Me("Set6_PDF") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_BOT() As Boolean
            Get
                Return Me("set6_BOT")
            End Get
            Set(value As Boolean)
                Me("set6_BOT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_図面() As Boolean
            Get
                Return Me("set6_図面")
            End Get
            Set(value As Boolean)
                Me("set6_図面") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set6_OB() As Boolean
            Get
                Return Me("set6_OB")
            End Get
            Set(value As Boolean)
                Me("set6_OB") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_表示() As Boolean
            Get
                Return Me("set6_表示")
            End Get
            Set(value As Boolean)
                Me("set6_表示") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_縦() As Boolean
            Get
                Return Me("set6_縦")
            End Get
            Set(value As Boolean)
                Me("set6_縦") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set6_横() As Boolean
            Get
                Return Me("set6_横")
            End Get
            Set(value As Boolean)
                Me("set6_横") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_UPDN() As Boolean
            Get
                Return Me("set6_UPDN")
            End Get
            Set(value As Boolean)
                Me("set6_UPDN") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_LINE() As Boolean
            Get
                Return Me("set6_LINE")
            End Get
            Set(value As Boolean)
                Me("set6_LINE") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_FIT() As Boolean
            Get
                Return Me("set6_FIT")
            End Get
            Set(value As Boolean)
                Me("set6_FIT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_CENT() As Boolean
            Get
                Return Me("set6_CENT")
            End Get
            Set(value As Boolean)
                Me("set6_CENT") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set6_尺() As Boolean
            Get
                Return Me("set6_尺")
            End Get
            Set(value As Boolean)
                Me("set6_尺") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set6_PSP() As Boolean
            Get
                Return Me("set6_PSP")
            End Get
            Set(value As Boolean)
                Me("set6_PSP") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property set6_SH() As Boolean
            Get
                Return Me("set6_SH")
            End Get
            Set(value As Boolean)
                Me("set6_SH") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_尺c() As Boolean
            Get
                Return Me("set6_尺c")
            End Get
            Set(value As Boolean)
                Me("set6_尺c") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_PSPc() As Boolean
            Get
                Return Me("set6_PSPc")
            End Get
            Set(value As Boolean)
                Me("set6_PSPc") = value
            End Set
        End Property
        <UserScopedSetting(), DefaultSettingValue("False")>
        Public Property set6_PSH() As Boolean
            Get
                Return Me("set6_PSH")
            End Get
            Set(value As Boolean)
                Me("set6_PSH") = value
            End Set
        End Property
    End Class

    <HideModuleName()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
