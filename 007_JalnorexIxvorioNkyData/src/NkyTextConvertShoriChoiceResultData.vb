''' <summary>テキスト変換処理条件表示結果データクラス</summary>
<Framework.Library.Attribute.ClassVersion("1.5.0")> _
Public Class NkyTextConvertShoriChoiceResultData
    Inherits Framework.Data.ResultData

    ''' <summary>社員情報データクラス</summary>
    Private mNkyShainInfoData As NkyShainInfoData = New NkyShainInfoData

    ''' <summary>社員情報主キーデータクラス</summary>
    Private mNkyShainInfoPKData As NkyShainInfoPKData = New NkyShainInfoPKData

    ''' <summary>データリスト項目データクラス</summary>
    Private mNkyDataListData As NkyDataListData = New NkyDataListData

    '''<summary>テキスト変換処理条件指定項目データクラス</summary>
    Private mNkyTextConvertShoriChoiceItemData As NkyTextConvertShoriChoiceItemData = New NkyTextConvertShoriChoiceItemData

    '''<summary>テキスト変換処理条件指定データクラス</summary>
    Private mNkyTextConvertShoriChoiceData As NkyTextConvertShoriChoiceData = New NkyTextConvertShoriChoiceData

    '''<summary>テキスト変換処理条件更新データクラス</summary>
    Private mNkyTextConvertShoriChoiceUpdateData As NkyTextConvertShoriChoiceUpdateData = New NkyTextConvertShoriChoiceUpdateData

    ''' <summary>振込銀行データクラス</summary>
    Private mNkyFurikomiBankData As NkyFurikomiBankData = New NkyFurikomiBankData

    ''' <summary>基本情報データクラス</summary>
    Private m_NkyBasicInfoData As NkyBasicInfoData = New NkyBasicInfoData

    ''' <summary>社員情報データクラスプロパティ</summary>
    Public Property NkyShainInfoData() As NkyShainInfoData
        Get
            ' Every member field is created with New when the object is built, so each getter
            ' returns a live instance until a setter assigns a different one or Nothing.
            Return mNkyShainInfoData
        End Get
        Set(ByVal Value As NkyShainInfoData)
            ' Replacing a member does not dispose the instance it held before. After the swap,
            ' Dispose reaches only the new instance.
            mNkyShainInfoData = Value
        End Set
    End Property

    ''' <summary>社員情報主キーデータクラスプロパティ</summary>
    Public Property NkyShainInfoPKData() As NkyShainInfoPKData
        Get
            Return mNkyShainInfoPKData
        End Get
        Set(ByVal Value As NkyShainInfoPKData)
            mNkyShainInfoPKData = Value
        End Set
    End Property

    ''' <summary>データリスト項目データクラスプロパティ</summary>
    Public Property NkyDataListData() As NkyDataListData
        Get
            Return mNkyDataListData
        End Get
        Set(ByVal Value As NkyDataListData)
            mNkyDataListData = Value
        End Set
    End Property

    '''<summary>テキスト変換処理条件指定項目データクラスプロパティ</summary>
    Public Property NkyTextConvertShoriChoiceItemData() As NkyTextConvertShoriChoiceItemData
        Get
            Return mNkyTextConvertShoriChoiceItemData
        End Get
        Set(ByVal value As NkyTextConvertShoriChoiceItemData)
            mNkyTextConvertShoriChoiceItemData = value
        End Set
    End Property

    '''<summary> テキスト変換処理条件指定データクラスプロパティ</summary>
    Public Property NkyTextConvertShoriChoiceData() As NkyTextConvertShoriChoiceData
        Get
            Return mNkyTextConvertShoriChoiceData
        End Get
        Set(ByVal value As NkyTextConvertShoriChoiceData)
            ' The condition data assigned here is also what GetDataSet returns for
            ' "NkyTextConvertShoriChoiceData", because both read the same field.
            mNkyTextConvertShoriChoiceData = value
        End Set
    End Property

    '''<summary>  テキスト変換処理条件更新データクラスプロパティ</summary>
    Public Property NkyTextConvertShoriChoiceUpdateData() As NkyTextConvertShoriChoiceUpdateData
        Get
            Return mNkyTextConvertShoriChoiceUpdateData
        End Get
        Set(ByVal value As NkyTextConvertShoriChoiceUpdateData)
            mNkyTextConvertShoriChoiceUpdateData = value
        End Set
    End Property

    ''' <summary>振込銀行データクラス</summary>
    Public Property NkyFurikomiBankData() As NkyFurikomiBankData
        Get
            Return mNkyFurikomiBankData
        End Get
        Set(ByVal Value As NkyFurikomiBankData)
            mNkyFurikomiBankData = Value
        End Set
    End Property

    ''' <summary>基本情報データクラス</summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            ' This member can be read here and is released by Dispose, but GetDataSet has no case
            ' that returns it.
            Return m_NkyBasicInfoData
        End Get
        Set(ByVal Value As NkyBasicInfoData)
            m_NkyBasicInfoData = Value
        End Set
    End Property

    ''' <summary>データセット取得</summary>
    Public Function GetDataSet(ByVal typeDataSetId As String) As DataSet
        ' Matches the requested type name against seven fixed strings and returns the matching
        ' member field itself as a DataSet. Callers therefore get the object this result holds,
        ' and can reach it by name without knowing its concrete type.
        Select Case typeDataSetId
            Case "NkyShainInfoData"
                Return Me.mNkyShainInfoData
            Case "NkyShainInfoPKData"
                Return Me.mNkyShainInfoPKData
            Case "NkyDataListData"
                Return Me.mNkyDataListData
            Case "NkyTextConvertShoriChoiceItemData"
                Return Me.mNkyTextConvertShoriChoiceItemData
            Case "NkyTextConvertShoriChoiceData"
                Return Me.mNkyTextConvertShoriChoiceData
            Case "NkyTextConvertShoriChoiceUpdateData"
                Return Me.mNkyTextConvertShoriChoiceUpdateData
            Case "NkyFurikomiBankData"
                Return Me.mNkyFurikomiBankData
        End Select
        ' Reached for any name that matches none of the seven cases, including "NkyBasicInfoData".
        ' The caller gets Nothing instead of an exception, so it must check the result before use.
        Return Nothing
    End Function

    ''' <summary>
    ''' 開放処理
    ''' </summary>
    Public Overloads Sub Dispose()
        ' Each field is checked for Nothing first because every setter accepts Nothing. The fields
        ' keep their references after disposal, so a second call to this method calls each
        ' member's Dispose again.
        If mNkyShainInfoData IsNot Nothing Then mNkyShainInfoData.Dispose()
        If mNkyShainInfoPKData IsNot Nothing Then mNkyShainInfoPKData.Dispose()
        If mNkyDataListData IsNot Nothing Then mNkyDataListData.Dispose()
        If mNkyTextConvertShoriChoiceItemData IsNot Nothing Then mNkyTextConvertShoriChoiceItemData.Dispose()
        If mNkyTextConvertShoriChoiceData IsNot Nothing Then mNkyTextConvertShoriChoiceData.Dispose()
        If mNkyTextConvertShoriChoiceUpdateData IsNot Nothing Then mNkyTextConvertShoriChoiceUpdateData.Dispose()
        If mNkyFurikomiBankData IsNot Nothing Then mNkyFurikomiBankData.Dispose()
        ' The basic info member is disposed here as well, so all eight held members are released,
        ' even though GetDataSet returns only seven of them.
        If m_NkyBasicInfoData IsNot Nothing Then m_NkyBasicInfoData.Dispose()
    End Sub

End Class
