''' <summary>
''' Fwkパッケージで使用される定数
''' </summary>
Public Enum MessageLevel
    ''' <summary>
    ''' Member values run 0 to 3 and then 5. Casting the integer 4 to this type still compiles, but
    ''' Enum.IsDefined returns False for it.
    ''' </summary>
    Clitical = 0
    Exciamation = 1
    Question = 2
    Infomation = 3
    ''' <summary>
    ''' The values are explicit and 4 is skipped, so reordering members does not change stored
    ''' numbers.
    ''' </summary>
    QuestionCancel = 5
End Enum

''' <summary>
''' Any class that exposes a read-write DataSet under this property name satisfies the interface.
''' Callers can then hand report data around without knowing the concrete type.
''' </summary>
Public Interface IReportResultData
    Property ReportData() As DataSet
End Interface

''' <summary>
''' Fwkパッケージで使用される定数
''' </summary>
Public Class FwkConst

    ''' <summary>マイナンバーのチェックデジット判定</summary>
    Public Enum CheckDigitKbn
        ''' <summary>
        ''' OK is 0, which is also the default of an unset field. The three nonzero members each
        ''' name a separate outcome.
        ''' </summary>
        OK = 0
        NG = 1
        NonNumeric = 2
        CancelCharSize = 3
    End Enum

    ''' <summary>画面の開き方</summary>
    Public Enum FormOpenMode
        Normal = 0
        Modal = 1
        ModalShow = 2
        MODELESS_DIALOG = 3
        Replace = 4
        Slip = 5
        NonModalNewContext = 6
        FORM_OPEN_MODE_INPUT = 7
        Add = 8
        Popup = 9
    End Enum

    ''' <summary>広場会員区分</summary>
    Public Enum HirobaMember
        ''' <summary>
        ''' None is 0, so an unassigned field reads as None rather than NotMember, which is 1. The
        ''' ゆりかご enum below differs: its default of 0 reads as NotMember.
        ''' </summary>
        None = 0
        NotMember = 1
        Member = 2
    End Enum

    ''' <summary>ゆりかご会員区分</summary>
    Public Enum YurikagoMember
        NotMember = 0
        Member = 1
    End Enum

    ''' <summary>事務所連携区分</summary>
    Public Enum JimushoRenkeiKbn
        RenkeiNashi = 0
        RenkeiAri = 1
    End Enum

    ''' <summary>顧問先連携状態</summary>
    Public Enum KomonsakiRenkeiStatus
        None = 0
        Renkei = 1
    End Enum

    ''' <summary>顧問先連携更新区分</summary>
    Public Enum KomonsakiRenkeiUpdateKbn
        ''' <summary>
        ''' An unset field defaults to None (0). Insert, Update and Delete take 1 to 3.
        ''' </summary>
        None = 0
        Insert = 1
        Update = 2
        Delete = 3
    End Enum

    ''' <summary>顧問先区分</summary>
    Public Enum Komonsakikbn
        Komojin = 0
        Kojin = 1
    End Enum

    ''' <summary>
    ''' ライセンス機能権限区分. The screens read a refusal by different names (the menu Disable, the
    ''' employee pages NO, 年調連動設定 DontHasLicencePermission): they are one value, so each refuses.
    ''' </summary>
    Public Enum LicenceFuncPermissionKbn
        NO = 0
        Yes = 1
        Disable = NO
        DontHasLicencePermission = NO
    End Enum

    ''' <summary>端末区分(レジストリ SystemInfo\LocalType)</summary>
    Public Enum LocalType
        ''' <summary>
        ''' Numbering starts at 1, so the default value 0 matches no member. A comparison against
        ''' Server, StandAlone or Client is therefore false for an unset field.
        ''' </summary>
        Server = 1
        StandAlone = 2
        Client = 3
        Same_Facility_General = 4
    End Enum

    ''' <summary>マイナンバーのロック状態</summary>
    Public Enum MyNumberLockStatus
        ''' <summary>
        ''' None (0) and [Nothing] (1) are separate values. The brackets are required because
        ''' Nothing is a Visual Basic keyword.
        ''' </summary>
        None = 0
        [Nothing] = 1
        Lock = 2
        UnLocked = 3
        HideAndOpen = 4
        EX_LOCKED = 5
        EX_UNLOCKED = 6
        EX_UNSETPASS = 7
    End Enum

    ''' <summary>N給与セット区分</summary>
    Public Enum NkyuyoSetKbn
        NotUse = 0
        Use = 1
    End Enum

    ''' <summary>オプションライセンス区分</summary>
    Public Enum OptionLicenceKbn
        Inactive = 0
        Active = 1
    End Enum

    ''' <summary>個人情報ログ区分</summary>
    Public Enum PersonalInfoLogKbn
        ''' <summary>
        ''' Like LocalType, this starts at 1, so a zero value names no kind.
        ''' </summary>
        Output = 1
        Print = 2
        Tourokusyuly = 3
        Export = 4
        OutputRemoteCloud = 5
        OutPutFile = 6
    End Enum

    ''' <summary>シートのヘルプ種別</summary>
    Public Enum SheetHelpKind
        ''' <summary>
        ''' Only None has an explicit value; each later member is one more than the one before. For
        ''' example, [Default] is 1, Cell is 6 and [String] is 42. Inserting a member mid-list
        ''' renumbers every member after it.
        ''' </summary>
        None = 0
        [Default]
        Normal
        ToolTip
        srchHelp
        ShainCode
        Cell
        SearchGuide
        ClassificationHelp
        Ichiran
        GUIDE
        CodeList
        Virtual
        Horizontal
        Maru
        OneLine
        Input
        Form1
        HelpAll
        Pattern1
        Column
        Row
        SheetHead
        SingleClick
        Rireki
        Preset
        RuledLine
        Button
        OnWindowButton
        KEY_HELP_LONGER
        HelpBackInOneRow
        Right
        RegisterHelp
        F7KeyGuide
        JP
        NoteGuide
        CellHelp
        TextInputPage
        TPP_NG
        StandardGuide
        Searchable
        Detail
        [String]
    End Enum

    ''' <summary>財務システム区分</summary>
    Public Enum ZaiSystemKbn
        ''' <summary>
        ''' None is the only member, so any nonzero value cast to this type is undefined.
        ''' </summary>
        None = 0
    End Enum

End Class
