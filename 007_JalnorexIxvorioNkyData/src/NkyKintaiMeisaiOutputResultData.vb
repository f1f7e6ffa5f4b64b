' Collects the data sets behind one output run. Five typed sets are reachable both by property and
' by id through FindDataset. Three untyped DataSets are reachable only through their properties.
' Every field is created empty at construction, so readers get an empty set rather than Nothing
' until a setter replaces it. FindDataset and Dispose read the fields at call time, so a
' replacement assigned through a setter is the one they return and dispose.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 勤怠明細一覧結果クラス
''' </summary>
<ClassVersionAttribute("1.0.47")> _
Public Class NkyKintaiMeisaiOutputResultData
    Inherits Framework.Data.ResultData

#Region " 変数宣言 "
    ''' <summary>
    ''' These fields have no m_ prefix, unlike the three typed fields declared later. FindDataset
    ''' and Dispose treat both groups alike.
    ''' </summary>
    Private kyuyoShikyubiData As New NkyKyuyoShikyubiData
    Private kyuyoMeisaiData As New NkyKyuyoMeisaiData
    ''' <summary>
    ''' The three plain DataSets start with no tables, so whoever fills them defines their schema.
    ''' None of them has a FindDataset id.
    ''' </summary>
    Private koyoukbnInfo As New System.Data.DataSet
    Private titleNames As New System.Data.DataSet
    Private shain As New System.Data.DataSet

    ''' <summary>NKY_BASIC_INFOデータ</summary>
    Private m_NkyBasicInfoData As New NkyBasicInfoData
    ''' <summary>NKD_KYUYOKINTAIデータ</summary>
    Private m_NkyKyuyoKintaiData As New NkyKyuyoKintaiData
    ''' <summary>NKD_KYUYOYUUKYUデータ</summary>
    Private m_NkyKyuyoYuukyuData As New NkyKyuyoYuukyuData

#End Region

#Region " コンストラクタ "
#End Region

#Region " プロパティ "
    ''' <summary>
    ''' 給与支給日データ
    ''' </summary>
    ''' <remarks>Source：NKD_KYUYO_SHIKYUBI テーブル</remarks>
    Public Property NkyKyuyoShikyubiProperty() As NkyKyuyoShikyubiData
        Get
            Return Me.kyuyoShikyubiData
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            ' CType to the parameter's own type performs no conversion, so the value is stored as
            ' given. The same holds for the next setter.
            Me.kyuyoShikyubiData = CType(value, NkyKyuyoShikyubiData)
        End Set
    End Property

    ''' <summary>
    ''' 給与明細(NKD_KYUYO以外の支給データ)データ
    ''' </summary>
    ''' <remarks>Source：NKD_KYUYO_MEISAI テーブル</remarks>
    Public Property NkyKyuyoMeisaiProperty() As NkyKyuyoMeisaiData
        Get
            Return Me.kyuyoMeisaiData
        End Get
        Set(ByVal value As NkyKyuyoMeisaiData)
            Me.kyuyoMeisaiData = CType(value, NkyKyuyoMeisaiData)
        End Set
    End Property

    ''' <summary>
    ''' 給与区分データ
    ''' </summary>
    ''' <remarks>Source：KOYOKUBUN テーブル</remarks>
    Public Property KoyoukbnInfoProperty() As System.Data.DataSet
        Get
            Return Me.koyoukbnInfo
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.koyoukbnInfo = value
        End Set
    End Property

    ''' <summary>
    ''' 身分写しデータ
    ''' </summary>
    ''' <remarks>EXCELテンプレート参照用</remarks>
    Public Property TitleNamesProperty() As System.Data.DataSet
        Get
            Return Me.titleNames
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.titleNames = value
        End Set
    End Property

    ''' <summary>
    ''' NKY_SHAINテーブル のすべてのデータ
    ''' </summary>
    ''' <remarks>EXCELテンプレート参照用</remarks>
    Public Property ShainProperty() As System.Data.DataSet
        Get
            Return Me.shain
        End Get
        Set(ByVal value As System.Data.DataSet)
            Me.shain = value
        End Set
    End Property

    ''' <summary>
    ''' 社員基本情報データ
    ''' </summary>
    Public Property NkyBasicInfoProperty() As NkyBasicInfoData
        Get
            Return m_NkyBasicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            m_NkyBasicInfoData = value
        End Set
    End Property

    ''' <summary>
    ''' 給与勤怠データ
    ''' </summary>
    Public Property NkyKyuyoKintaiProperty() As NkyKyuyoKintaiData
        Get
            Return m_NkyKyuyoKintaiData
        End Get
        Set(ByVal value As NkyKyuyoKintaiData)
            m_NkyKyuyoKintaiData = value
        End Set
    End Property

    ''' <summary>
    ''' 勤怠有給付与日数データ
    ''' </summary>
    Public Property NkyKyuyoYuukyuProperty() As NkyKyuyoYuukyuData
        Get
            Return m_NkyKyuyoYuukyuData
        End Get
        Set(ByVal value As NkyKyuyoYuukyuData)
            m_NkyKyuyoYuukyuData = value
        End Set
    End Property
#End Region
    ''' ------------------------------------------------------------
    ''' <summary>
    ''' 指定されたIDのデータセットを返す
    ''' </summary>
    ''' <param name="TypeDataSetId">検索したい型（データセットの）のClass名</param>
    ''' <returns>一致したデータセットIDの場合に返す</returns>
    ''' -------------------------------------------------------------
    Public Function FindDataset(ByVal TypeDataSetId As String) As System.Data.DataSet
        ' Ids are matched exactly against class names. For example, "NkyKyuyoShikyubiData" returns
        ' the kyuyoShikyubiData field that NkyKyuyoShikyubiProperty also exposes, so the id and
        ' the property name differ by the Property suffix. Ids such as "KoyoukbnInfoProperty", any
        ' unknown text and Nothing all reach Case Else and give Nothing.
        Select Case TypeDataSetId
            Case "NkyKyuyoShikyubiData"
                Return kyuyoShikyubiData
            Case "NkyKyuyoMeisaiData"
                Return kyuyoMeisaiData
            Case "NkyBasicInfoData"
                Return m_NkyBasicInfoData
            Case "NkyKyuyoKintaiData"
                Return m_NkyKyuyoKintaiData
            Case "NkyKyuyoYuukyuData"
                Return m_NkyKyuyoYuukyuData
            Case Else
                Return Nothing
        End Select
    End Function


#Region " デストラクタ "

    ''' ------------------------------------------------------------
    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    ''' ------------------------------------------------------------
    Public Sub Dispose()
        ' Disposes all eight held sets in declaration order, typed and untyped alike. If any field
        ' was set to Nothing, its call throws NullReferenceException and the later fields stay
        ' undisposed.
        kyuyoShikyubiData.Dispose()
        kyuyoMeisaiData.Dispose()
        koyoukbnInfo.Dispose()
        titleNames.Dispose()
        shain.Dispose()
        m_NkyBasicInfoData.Dispose()
        m_NkyKyuyoKintaiData.Dispose()
        m_NkyKyuyoYuukyuData.Dispose()
    End Sub

#End Region

End Class
