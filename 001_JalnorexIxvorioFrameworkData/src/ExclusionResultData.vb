''' <summary>
''' 排他制御の結果
''' </summary>
<ClassVersion("1.0.0")>
Public Class ExclusionResultData

    ''' <summary>排他レベル</summary>
    Public Enum ExclusionLevel
        ''' <summary>
        ''' The only negative value; every other level is 0 or above.
        ''' </summary>
        None = -1
        Lv0 = 0
        ''' <summary>
        ''' Same value as Lv0, so the two names are equal and Enum.ToString for 0 may return either
        ''' name.
        ''' </summary>
        Level0 = 0
        Normal = 10
        ColumnOnly = 20
        ItemValueEdit = 30
        Lv45 = 45
        ''' <summary>
        ''' Same value as Lv45; as with Level0, either name may come back from ToString.
        ''' </summary>
        Level45 = 45
    End Enum

    ''' <summary>排他の条件</summary>
    Public Structure ExclusionParameters
        Public Property JimushoID As String
        Public Property UserID As String
        Public Property SubSystemID As String
        Public Property DetailesFuncID As String
        Public Property ExclusionGuid As String
        Public Property NaibuID As Integer
        ''' <summary>
        ''' FromNendo, ToNendo and the System pair are Date values, not year numbers.
        ''' </summary>
        Public Property FromNendo As Date
        Public Property ToNendo As Date
        Public Property SystemFromNendo As Date
        Public Property SystemToNendo As Date
    End Structure

    ''' <summary>True: 排他がかかっていない(登録できた)</summary>
    Public Property CheckResult As Boolean

End Class
