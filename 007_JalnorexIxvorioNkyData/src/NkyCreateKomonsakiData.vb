' Holds a fixed group of typed datasets inside one ResultData object, with one private field per
' dataset. The constructor creates a new instance for every field. Callers then reach the same
' instance in two ways: through the property named after its type, or by passing that type name to
' FindDataset. The private fields are the only shared state. Dispose walks them in the same order
' the constructor fills them and releases whatever instance each field holds at that moment, so it
' should be the last call made on the object.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Data.StaticMethodDB
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.MyLib
''' <summary>
''' 個別データ 複数データセットクラス
''' <history>
''' 新規作成
''' </history>
''' </summary>
<ClassVersion("1.5.0")> Public Class NkyCreateKomonsakiData
    Inherits ResultData
    Implements IDisposable

    ''' <summary>
    ''' Creates a new instance for every field, in the same order Dispose later releases them.
    ''' Nothing is loaded from storage here. Each set holds only what its own constructor gives it
    ''' until a caller fills it or swaps it through a property. Every later method reads the fields
    ''' without a Nothing check, so a field left out of this list would make FindDataset return
    ''' Nothing for its key and make Dispose throw.
    ''' </summary>
    Public Sub New()
        ' 基本情報
        Me.basicInfoData = New NkyBasicInfoData
        ' 保険
        Me.hokenData = New NkyHokenData
        ' 料率
        Me.ryoritsuData = New NkyRyoritsuData
        ' 雇用区分
        Me.koyouKbnData = New NkyKoyouKbnData
        ' 支給区分項目
        Me.shikyuKbnData = New NkyShikyuKbnData
        ' 事業所
        Me.jigyoshoData = New NkyJigyoshoData
        ' 部課
        Me.bukaData = New NkyBukaData
        ' 役職
        Me.yakushokuData = New NkyYakushokuData
        ' 市町村
        Me.shichosonData = New NkyShichosonData
        ' 振込銀行
        Me.furikomiBankData = New NkyFurikomiBankData
        ' 銀行支店
        Me.bankShitenData = New NkyBankShitenData
        ' 指定銀行
        Me.shiyouBankData = New NkyShiyouBankData
        ' 暦
        Me.calenderData = New NkyCalenderData
        ' This line has no label, unlike its neighbours; Dispose labels it 雇用区分暦. It has to be
        ' created here like the rest, because Dispose calls Dispose on it unconditionally and
        ' FindDataset hands it out under the key NkyKoyouKbnCalenderData.
        Me.koyouKbnCalenderData = New NkyKoyouKbnCalenderData
        ' 給与支給日　マスタの定義:2014/08/14
        Me.kyuyoShikyubiData = New NkyKyuyoShikyubiData
        ' 賞与支給日
        Me.shoyoShikyubiData = New NkyShoyoShikyubiData
        ' フリー見出し
        Me.freeMidashiData = New NkyFreeMidashiData
        ' フリー項目
        Me.freeKoumokuData = New NkyFreeKoumokuData
        ' 給与勤怠
        Me.kyuyoKintaiData = New NkyKyuyoKintaiData
        ' 給与単価
        Me.kyuyoTankaData = New NkyKyuyoTankaData
        ' 給与支給
        Me.kyuyoShikyuData = New NkyKyuyoShikyuData
        ' 給与控除
        Me.kyuyoKojoData = New NkyKyuyoKojoData
        ' 給与その他
        Me.kyuyoSonotaData = New NkyKyuyoSonotaData
        ' 給与有給
        Me.kyuyoYuukyuData = New NkyKyuyoYuukyuData
        ' 給与項目属性
        Me.kyuyoKoumokuZokuseiData = New NkyKyuyoKoumokuZokuseiData
        ' 給与計算式
        Me.kyuyoKeisanShikiData = New NkyKyuyoKeisanShikiData
        ' 給与計算内訳
        Me.kyuyoKeisanUchiwakeData = New NkyKyuyoKeisanUchiwakeData
        ' 給与計算TBL
        Me.kyuyoKeisanTableData = New NkyKyuyoKeisanTableData
        ' 給与レイアウト
        Me.kyuyoLayoutData = New NkyKyuyoLayoutData
        ' 給与アマノレイアウト
        Me.kyuyoAmanoLayoutData = New NkyKyuyoAmanoLayoutData
        ' 給与リストレイアウト
        Me.kyuyoListLayoutData = New NkyKyuyoListLayoutData
        ' 賞与支給
        Me.shoyoShikyuData = New NkyShoyoShikyuData
        ' 賞与控除
        Me.shoyoKojoData = New NkyShoyoKojoData
        ' 賞与その他
        Me.shoyoSonotaData = New NkyShoyoSonotaData
        ' 賞与項目属性
        Me.shoyoKoumokuZokuseiData = New NkyShoyoKoumokuZokuseiData
        ' 賞与レイアウト
        Me.shoyoLayoutData = New NkyShoyoLayoutData
        ' 出力様式
        Me.outputStyleData = New NkyOutputStyleData
        ' 金種
        Me.kinshuData = New NkyKinshuData
        ' データ項目
        Me.dataKoumokuData = New NkyDataKoumokuData
        'データレイアウトリスト
        Me.dataListData = New NkyDataListData
        'データレイアウトリスト明細
        Me.dataListMeisaiData = New NkyDataListMeisaiData
    End Sub

    ''' <summary>
    ''' データセットの取得
    ''' </summary>
    ''' <param name="TypeDataSetId">データセットId</param>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet
        ' Maps a type name to the field that holds that dataset. Each Case string equals the class
        ' name of the field's type and also the name of the matching property. For example,
        ' passing "NkyKinshuData" returns the same object the NkyKinshuData property returns. An
        ' id that matches no Case falls out of the Select and reaches End Function without a
        ' Return, so VB yields Nothing and callers must check the result. The result is typed as
        ' DataSet, so a caller that needs type-specific members converts it back to the type the
        ' key names.
        Select Case TypeDataSetId
            ' Returns the live field, not a copy, so rows added through the returned DataSet are
            ' also seen through the NkyBasicInfoData property.
            Case "NkyBasicInfoData" : Return Me.basicInfoData
            Case "NkyHokenData" : Return Me.hokenData
            Case "NkyRyoritsuData" : Return Me.ryoritsuData
            ' Matches only the whole string. "NkyKoyouKbnCalenderData" starts with the same
            ' letters but falls through to its own Case further down and returns a different
            ' field.
            Case "NkyKoyouKbnData" : Return Me.koyouKbnData
            Case "NkyShikyuKbnData" : Return Me.shikyuKbnData
            Case "NkyJigyoshoData" : Return Me.jigyoshoData
            Case "NkyBukaData" : Return Me.bukaData
            Case "NkyYakushokuData" : Return Me.yakushokuData
            Case "NkyShichosonData" : Return Me.shichosonData
            Case "NkyFurikomiBankData" : Return Me.furikomiBankData
            Case "NkyBankShitenData" : Return Me.bankShitenData
            Case "NkyShiyouBankData" : Return Me.shiyouBankData
            Case "NkyCalenderData" : Return Me.calenderData
            Case "NkyKoyouKbnCalenderData" : Return Me.koyouKbnCalenderData
            ' "NkyKyuyoShikyubiData" and "NkyKyuyoShikyuData" differ only by the letters "bi" yet
            ' select different fields. A key mistyped that way quietly returns the wrong set
            ' instead of Nothing.
            Case "NkyKyuyoShikyubiData" : Return Me.kyuyoShikyubiData
            ' Same pairing as above for bonus data: "NkyShoyoShikyubiData" here and
            ' "NkyShoyoShikyuData" further down are two distinct keys.
            Case "NkyShoyoShikyubiData" : Return Me.shoyoShikyubiData
            Case "NkyFreeMidashiData" : Return Me.freeMidashiData
            Case "NkyFreeKoumokuData" : Return Me.freeKoumokuData
            Case "NkyKyuyoKintaiData" : Return Me.kyuyoKintaiData
            Case "NkyKyuyoTankaData" : Return Me.kyuyoTankaData
            Case "NkyKyuyoShikyuData" : Return Me.kyuyoShikyuData
            Case "NkyKyuyoKojoData" : Return Me.kyuyoKojoData
            Case "NkyKyuyoSonotaData" : Return Me.kyuyoSonotaData
            Case "NkyKyuyoYuukyuData" : Return Me.kyuyoYuukyuData
            ' Salary and bonus item attributes are separate fields with separate keys. Code that
            ' handles both must look each one up on its own.
            Case "NkyKyuyoKoumokuZokuseiData" : Return Me.kyuyoKoumokuZokuseiData
            Case "NkyKyuyoKeisanShikiData" : Return Me.kyuyoKeisanShikiData
            Case "NkyKyuyoKeisanUchiwakeData" : Return Me.kyuyoKeisanUchiwakeData
            Case "NkyKyuyoKeisanTableData" : Return Me.kyuyoKeisanTableData
            Case "NkyKyuyoLayoutData" : Return Me.kyuyoLayoutData
            Case "NkyKyuyoAmanoLayoutData" : Return Me.kyuyoAmanoLayoutData
            Case "NkyKyuyoListLayoutData" : Return Me.kyuyoListLayoutData
            ' Bonus payment set. The salary side has further keys with no bonus counterpart, such
            ' as attendance, unit price, paid leave and the calculation sets, so a key built by
            ' swapping Kyuyo for Shoyo does not always exist.
            Case "NkyShoyoShikyuData" : Return Me.shoyoShikyuData
            Case "NkyShoyoKojoData" : Return Me.shoyoKojoData
            Case "NkyShoyoSonotaData" : Return Me.shoyoSonotaData
            Case "NkyShoyoKoumokuZokuseiData" : Return Me.shoyoKoumokuZokuseiData
            Case "NkyShoyoLayoutData" : Return Me.shoyoLayoutData
            ' The returned object is whatever the field holds now. If a caller has replaced it
            ' through NkyOutputStyleData, this lookup gives the replacement.
            Case "NkyOutputStyleData" : Return Me.outputStyleData
            Case "NkyKinshuData" : Return Me.kinshuData
            Case "NkyDataKoumokuData" : Return Me.dataKoumokuData
            Case "NkyDataListData" : Return Me.dataListData
            ' Last Case. Any other key reaches End Select and the function returns Nothing. A
            ' dataset field is reachable by key only when it has a Case here, alongside its
            ' constructor line, its Dispose line and its property.
            Case "NkyDataListMeisaiData" : Return Me.dataListMeisaiData
        End Select
    End Function

    ''' <summary>
    ''' デストラクタ
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' 基本情報
        Me.basicInfoData.Dispose()
        ' 保険
        Me.hokenData.Dispose()
        ' 料率
        Me.ryoritsuData.Dispose()
        ' 雇用区分
        Me.koyouKbnData.Dispose()
        ' 支給区分
        Me.shikyuKbnData.Dispose()
        ' 事業所
        Me.jigyoshoData.Dispose()
        ' 部課
        Me.bukaData.Dispose()
        ' 役職
        Me.yakushokuData.Dispose()
        ' 市町村
        Me.shichosonData.Dispose()
        ' 振込銀行
        Me.furikomiBankData.Dispose()
        ' 銀行支店
        Me.bankShitenData.Dispose()
        ' 指定銀行
        Me.shiyouBankData.Dispose()
        ' 暦
        Me.calenderData.Dispose()
        ' 雇用区分暦
        Me.koyouKbnCalenderData.Dispose()
        ' 給与支給日
        Me.kyuyoShikyubiData.Dispose()
        ' 賞与支給日
        Me.shoyoShikyubiData.Dispose()
        ' フリー見出し
        Me.freeMidashiData.Dispose()
        ' フリー項目
        Me.freeKoumokuData.Dispose()
        ' 給与勤怠
        Me.kyuyoKintaiData.Dispose()
        ' 給与単価
        Me.kyuyoTankaData.Dispose()
        ' 給与支給
        Me.kyuyoShikyuData.Dispose()
        ' 給与控除
        Me.kyuyoKojoData.Dispose()
        ' 給与その他
        Me.kyuyoSonotaData.Dispose()
        ' 給与有給
        Me.kyuyoYuukyuData.Dispose()
        ' 給与項目属性
        Me.kyuyoKoumokuZokuseiData.Dispose()
        ' 給与計算式
        Me.kyuyoKeisanShikiData.Dispose()
        ' 給与計算内訳
        Me.kyuyoKeisanUchiwakeData.Dispose()
        ' 給与計算TBL
        Me.kyuyoKeisanTableData.Dispose()
        ' 給与レイアウト
        Me.kyuyoLayoutData.Dispose()
        ' 給与アマノレイアウト
        Me.kyuyoAmanoLayoutData.Dispose()
        ' 給与リストレイアウト
        Me.kyuyoListLayoutData.Dispose()
        ' 賞与支給
        Me.shoyoShikyuData.Dispose()
        ' 賞与控除
        Me.shoyoKojoData.Dispose()
        ' 賞与その他
        Me.shoyoSonotaData.Dispose()
        ' 賞与項目属性
        Me.shoyoKoumokuZokuseiData.Dispose()
        ' 賞与レイアウト
        Me.shoyoLayoutData.Dispose()
        ' 出力様式
        Me.outputStyleData.Dispose()
        ' 金種
        Me.kinshuData.Dispose()
        ' データ項目
        Me.dataKoumokuData.Dispose()
        'データレイアウトリスト
        Me.dataListData.Dispose()
        'データレイアウトリスト明細
        Me.dataListMeisaiData.Dispose()
    End Sub

    ' data set
    ''' <summary>基本情報データ</summary>
    Private basicInfoData As NkyBasicInfoData
    ''' <summary>保険データ</summary>
    Private hokenData As NkyHokenData
    ''' <summary>料率データ</summary>
    Private ryoritsuData As NkyRyoritsuData
    ''' <summary>雇用区分データ</summary>
    Private koyouKbnData As NkyKoyouKbnData
    ''' <summary>支給区分項目データ</summary>
    Private shikyuKbnData As NkyShikyuKbnData
    ''' <summary>事業所データ</summary>
    Private jigyoshoData As NkyJigyoshoData
    ''' <summary>部課データ</summary>
    Private bukaData As NkyBukaData
    ''' <summary>役職データ</summary>
    Private yakushokuData As NkyYakushokuData
    ''' <summary>市町村データ</summary>
    Private shichosonData As NkyShichosonData
    ''' <summary>振込銀行データ</summary>
    Private furikomiBankData As NkyFurikomiBankData
    ''' <summary>銀行支店データ</summary>
    Private bankShitenData As NkyBankShitenData
    ''' <summary>指定銀行データ</summary>
    Private shiyouBankData As NkyShiyouBankData
    ''' <summary>暦データ</summary>
    Private calenderData As NkyCalenderData
    ''' <summary>雇用区分暦データ</summary>
    Private koyouKbnCalenderData As NkyKoyouKbnCalenderData
    ''' <summary>給与支給日データ</summary>
    Private kyuyoShikyubiData As NkyKyuyoShikyubiData
    ''' <summary>賞与支給日データ</summary>
    Private shoyoShikyubiData As NkyShoyoShikyubiData
    ''' <summary>フリー見出しデータ</summary>
    Private freeMidashiData As NkyFreeMidashiData
    ''' <summary>フリー項目データ</summary>
    Private freeKoumokuData As NkyFreeKoumokuData
    ''' <summary>給与勤怠データ</summary>
    Private kyuyoKintaiData As NkyKyuyoKintaiData
    ''' <summary>給与単価データ</summary>
    Private kyuyoTankaData As NkyKyuyoTankaData
    ''' <summary>給与支給データ</summary>
    Private kyuyoShikyuData As NkyKyuyoShikyuData
    ''' <summary>給与控除データ</summary>
    Private kyuyoKojoData As NkyKyuyoKojoData
    ''' <summary>給与その他データ</summary>
    Private kyuyoSonotaData As NkyKyuyoSonotaData
    ''' <summary>給与有給データ</summary>
    Private kyuyoYuukyuData As NkyKyuyoYuukyuData
    ''' <summary>給与項目属性データ</summary>
    Private kyuyoKoumokuZokuseiData As NkyKyuyoKoumokuZokuseiData
    ''' <summary>給与計算式データ</summary>
    Private kyuyoKeisanShikiData As NkyKyuyoKeisanShikiData
    ''' <summary>給与計算内訳データ</summary>
    Private kyuyoKeisanUchiwakeData As NkyKyuyoKeisanUchiwakeData
    ''' <summary>給与計算TBLデータ</summary>
    Private kyuyoKeisanTableData As NkyKyuyoKeisanTableData
    ''' <summary>給与レイアウトデータ</summary>
    Private kyuyoLayoutData As NkyKyuyoLayoutData
    ''' <summary>給与アマノレイアウトデータ</summary>
    Private kyuyoAmanoLayoutData As NkyKyuyoAmanoLayoutData
    ''' <summary>給与リストレイアウトデータ</summary>
    Private kyuyoListLayoutData As NkyKyuyoListLayoutData
    ''' <summary>賞与支給データ</summary>
    Private shoyoShikyuData As NkyShoyoShikyuData
    ''' <summary>賞与控除データ</summary>
    Private shoyoKojoData As NkyShoyoKojoData
    ''' <summary>賞与その他データ</summary>
    Private shoyoSonotaData As NkyShoyoSonotaData
    ''' <summary>賞与項目属性データ</summary>
    Private shoyoKoumokuZokuseiData As NkyShoyoKoumokuZokuseiData
    ''' <summary>賞与レイアウトデータ</summary>
    Private shoyoLayoutData As NkyShoyoLayoutData
    ''' <summary>出力様式データ</summary>
    Private outputStyleData As NkyOutputStyleData
    ''' <summary>金種データ</summary>
    Private kinshuData As NkyKinshuData
    ''' <summary>データ項目データ</summary>
    Private dataKoumokuData As NkyDataKoumokuData
    ''' <summary>
    ''' Data layout list set. It is created in the constructor, returned by FindDataset for
    ''' "NkyDataListData", and is the second-to-last field Dispose releases.
    ''' </summary>
    Private dataListData As NkyDataListData
    ''' <summary>
    ''' Detail rows for the data layout list. It is the last field created, the last Case in
    ''' FindDataset and the last one Dispose releases.
    ''' </summary>
    Private dataListMeisaiData As NkyDataListMeisaiData


    ''' <summary>基本情報データプロパティ</summary>
    Public Property NkyBasicInfoData() As NkyBasicInfoData
        Get
            ' Hands back the field itself, so this property and FindDataset("NkyBasicInfoData")
            ' always see one shared dataset.
            Return Me.basicInfoData
        End Get
        Set(ByVal value As NkyBasicInfoData)
            ' Replaces the field without disposing the instance it held, so the caller becomes
            ' responsible for the old one. Only the new one is released by Dispose. Assigning
            ' Nothing makes FindDataset return Nothing for this key and makes Dispose throw a
            ' NullReferenceException at this field, which leaves every field after it undisposed.
            Me.basicInfoData = value
        End Set
    End Property

    ''' <summary>保険データプロパティ</summary>
    Public Property NkyHokenData() As NkyHokenData
        Get
            Return Me.hokenData
        End Get
        Set(ByVal value As NkyHokenData)
            ' An instance shared with another owner and assigned here will also be disposed when
            ' this object's Dispose runs.
            Me.hokenData = value
        End Set
    End Property

    ''' <summary>料率データプロパティ</summary>
    Public Property NkyRyoritsuData() As NkyRyoritsuData
        Get
            Return Me.ryoritsuData
        End Get
        Set(ByVal value As NkyRyoritsuData)
            ' Follows the same replace-without-dispose rule as the other setters. The previous
            ' rate dataset stays alive until whoever still holds it releases it.
            Me.ryoritsuData = value
        End Set
    End Property

    ''' <summary>雇用区分データプロパティ</summary>
    Public Property NkyKoyouKbnData() As NkyKoyouKbnData
        Get
            Return Me.koyouKbnData
        End Get
        Set(ByVal value As NkyKoyouKbnData)
            ' Replaces only the employment-category set. The separate employment-category calendar
            ' set in koyouKbnCalenderData is not touched.
            Me.koyouKbnData = value
        End Set
    End Property

    ''' <summary>支給区分項目データプロパティ</summary>
    Public Property NkyShikyuKbnData() As NkyShikyuKbnData
        Get
            Return Me.shikyuKbnData
        End Get
        Set(ByVal value As NkyShikyuKbnData)
            ' After this assignment, FindDataset("NkyShikyuKbnData") returns the new instance,
            ' because the lookup reads the field on every call.
            Me.shikyuKbnData = value
        End Set
    End Property

    ''' <summary>事業所データプロパティ</summary>
    Public Property NkyJigyoshoData() As NkyJigyoshoData
        Get
            Return Me.jigyoshoData
        End Get
        Set(ByVal value As NkyJigyoshoData)
            Me.jigyoshoData = value
        End Set
    End Property

    ''' <summary>部課データプロパティ</summary>
    Public Property NkyBukaData() As NkyBukaData
        Get
            ' The getter does no lazy creation. It relies on the constructor, or a setter, having
            ' left an instance in the field.
            Return Me.bukaData
        End Get
        Set(ByVal value As NkyBukaData)
            Me.bukaData = value
        End Set
    End Property

    ''' <summary>役職データプロパティ</summary>
    Public Property NkyYakushokuData() As NkyYakushokuData
        Get
            Return Me.yakushokuData
        End Get
        Set(ByVal value As NkyYakushokuData)
            Me.yakushokuData = value
        End Set
    End Property
    ''' <summary>市町村データプロパティ</summary>
    ''' 作成日時 2016/09/27
    Public Property NkyShichosonData() As NkyShichosonData
        Get
            ' The municipality set is returned as is. Dispose releases it in the ninth position,
            ' after the position set.
            Return Me.shichosonData
        End Get
        Set(ByVal value As NkyShichosonData)
            Me.shichosonData = value
        End Set
    End Property
    ''' <summary>振込銀行データプロパティ</summary>
    Public Property NkyFurikomiBankData() As NkyFurikomiBankData
        Get
            ' The transfer bank, bank branch and designated bank sets are three independent
            ' fields. Replacing one through its setter leaves the other two unchanged.
            Return Me.furikomiBankData
        End Get
        Set(ByVal value As NkyFurikomiBankData)
            Me.furikomiBankData = value
        End Set
    End Property

    ''' <summary>銀行支店データプロパティ</summary>
    Public Property NkyBankShitenData() As NkyBankShitenData
        Get
            Return Me.bankShitenData
        End Get
        Set(ByVal value As NkyBankShitenData)
            ' Swapping only the branch set can leave it out of step with the bank set above.
            ' Nothing here keeps the two in agreement.
            Me.bankShitenData = value
        End Set
    End Property

    ''' <summary>指定銀行データプロパティ</summary>
    Public Property NkyShiyouBankData() As NkyShiyouBankData
        Get
            Return Me.shiyouBankData
        End Get
        Set(ByVal value As NkyShiyouBankData)
            ' The designated bank set uses the key "NkyShiyouBankData" in FindDataset, which is
            ' also this property's name.
            Me.shiyouBankData = value
        End Set
    End Property


    ''' <summary>暦データプロパティ</summary>
    Public Property NkyCalenderData() As NkyCalenderData
        Get
            ' The general calendar, stored in calenderData with that spelling. The key and
            ' property are both NkyCalenderData.
            Return Me.calenderData
        End Get
        Set(ByVal value As NkyCalenderData)
            Me.calenderData = value
        End Set
    End Property

    ''' <summary>雇用区分暦データプロパティ</summary>
    ''' <remarks>2015/03/04</remarks>
    Public Property NkyKoyouKbnCalenderData() As NkyKoyouKbnCalenderData
        Get
            Return Me.koyouKbnCalenderData
        End Get
        Set(ByVal value As NkyKoyouKbnCalenderData)
            ' Replaces the employment-category calendar set independently of calenderData. Both
            ' fields are still disposed separately.
            Me.koyouKbnCalenderData = value
        End Set
    End Property

    ''' <summary>給与支給日データプロパティ</summary>
    ''' <remarks>作成日時　2014/08/14 /* マスタの定義 */ </remarks>
    Public Property NkyKyuyoShikyubiData() As NkyKyuyoShikyubiData
        Get
            ' Backs the key "NkyKyuyoShikyubiData". It is a different field from kyuyoShikyuData
            ' further down, whose key lacks the letters "bi".
            Return Me.kyuyoShikyubiData
        End Get
        Set(ByVal value As NkyKyuyoShikyubiData)
            Me.kyuyoShikyubiData = value
        End Set
    End Property

    ''' <summary>賞与支給日データプロパティ</summary>
    Public Property NkyShoyoShikyubiData() As NkyShoyoShikyubiData
        Get
            ' Bonus payment dates. It is kept apart from shoyoShikyuData, the bonus payment items
            ' set.
            Return Me.shoyoShikyubiData
        End Get
        Set(ByVal value As NkyShoyoShikyubiData)
            Me.shoyoShikyubiData = value
        End Set
    End Property

    ''' <summary>フリー見出しデータプロパティ</summary>
    Public Property NkyFreeMidashiData() As NkyFreeMidashiData
        Get
            Return Me.freeMidashiData
        End Get
        Set(ByVal value As NkyFreeMidashiData)
            ' Replacing the free heading set does not replace the free item set below. Each field
            ' is swapped on its own.
            Me.freeMidashiData = value
        End Set
    End Property

    ''' <summary>フリー項目データプロパティ</summary>
    Public Property NkyFreeKoumokuData() As NkyFreeKoumokuData
        Get
            Return Me.freeKoumokuData
        End Get
        Set(ByVal value As NkyFreeKoumokuData)
            ' The free item set. It is disposed right after the free heading set, matching its
            ' place in the constructor.
            Me.freeKoumokuData = value
        End Set
    End Property


    ''' <summary>給与勤怠データプロパティ</summary>
    Public Property NkyKyuyoKintaiData() As NkyKyuyoKintaiData
        Get
            ' A salary-only set. No bonus-side field matches it.
            Return Me.kyuyoKintaiData
        End Get
        Set(ByVal value As NkyKyuyoKintaiData)
            Me.kyuyoKintaiData = value
        End Set
    End Property

    ''' <summary>給与単価データプロパティ</summary>
    Public Property NkyKyuyoTankaData() As NkyKyuyoTankaData
        Get
            Return Me.kyuyoTankaData
        End Get
        Set(ByVal value As NkyKyuyoTankaData)
            ' Replacing the unit price set has no effect on the attendance or payment sets. None
            ' of the setters cross-update other fields.
            Me.kyuyoTankaData = value
        End Set
    End Property

    ''' <summary>給与支給データプロパティ</summary>
    Public Property NkyKyuyoShikyuData() As NkyKyuyoShikyuData
        Get
            Return Me.kyuyoShikyuData
        End Get
        Set(ByVal value As NkyKyuyoShikyuData)
            ' Key "NkyKyuyoShikyuData". Compare kyuyoShikyubiData, which holds payment dates
            ' rather than payment items.
            Me.kyuyoShikyuData = value
        End Set
    End Property

    ''' <summary>給与控除データプロパティ</summary>
    Public Property NkyKyuyoKojoData() As NkyKyuyoKojoData
        Get
            Return Me.kyuyoKojoData
        End Get
        Set(ByVal value As NkyKyuyoKojoData)
            ' The salary deduction set, reachable in FindDataset under "NkyKyuyoKojoData". Its
            ' bonus counterpart is shoyoKojoData.
            Me.kyuyoKojoData = value
        End Set
    End Property

    ''' <summary>給与その他データプロパティ</summary>
    Public Property NkyKyuyoSonotaData() As NkyKyuyoSonotaData
        Get
            Return Me.kyuyoSonotaData
        End Get
        Set(ByVal value As NkyKyuyoSonotaData)
            Me.kyuyoSonotaData = value
        End Set
    End Property

    ''' <summary>給与有給データプロパティ</summary>
    Public Property NkyKyuyoYuukyuData() As NkyKyuyoYuukyuData
        Get
            ' The paid-leave set. Salary is the only side that has one.
            Return Me.kyuyoYuukyuData
        End Get
        Set(ByVal value As NkyKyuyoYuukyuData)
            Me.kyuyoYuukyuData = value
        End Set
    End Property

    ''' <summary>給与項目属性データプロパティ</summary>
    Public Property NkyKyuyoKoumokuZokuseiData() As NkyKyuyoKoumokuZokuseiData
        Get
            Return Me.kyuyoKoumokuZokuseiData
        End Get
        Set(ByVal value As NkyKyuyoKoumokuZokuseiData)
            ' The salary item attribute set, stored apart from the bonus one in
            ' shoyoKoumokuZokuseiData.
            Me.kyuyoKoumokuZokuseiData = value
        End Set
    End Property

    ''' <summary>給与計算式データプロパティ</summary>
    Public Property NkyKyuyoKeisanShikiData() As NkyKyuyoKeisanShikiData
        Get
            Return Me.kyuyoKeisanShikiData
        End Get
        Set(ByVal value As NkyKyuyoKeisanShikiData)
            ' Formula, breakdown and table sets are three separate fields. Assigning one leaves
            ' the other two as they were.
            Me.kyuyoKeisanShikiData = value
        End Set
    End Property

    ''' <summary>給与計算内訳データプロパティ</summary>
    Public Property NkyKyuyoKeisanUchiwakeData() As NkyKyuyoKeisanUchiwakeData
        Get
            Return Me.kyuyoKeisanUchiwakeData
        End Get
        Set(ByVal value As NkyKyuyoKeisanUchiwakeData)
            Me.kyuyoKeisanUchiwakeData = value
        End Set
    End Property

    ''' <summary>給与計算TBLデータプロパティ</summary>
    Public Property NkyKyuyoKeisanTableData() As NkyKyuyoKeisanTableData
        Get
            ' The calculation table set, matched in FindDataset by "NkyKyuyoKeisanTableData".
            Return Me.kyuyoKeisanTableData
        End Get
        Set(ByVal value As NkyKyuyoKeisanTableData)
            Me.kyuyoKeisanTableData = value
        End Set
    End Property


    ''' <summary>給与レイアウトデータプロパティ</summary>
    Public Property NkyKyuyoLayoutData() As NkyKyuyoLayoutData
        Get
            Return Me.kyuyoLayoutData
        End Get
        Set(ByVal value As NkyKyuyoLayoutData)
            ' The salary layout set is one of three salary layout fields, together with the Amano
            ' layout and the list layout below, and each is replaced independently.
            Me.kyuyoLayoutData = value
        End Set
    End Property

    ''' <summary>給与アマノレイアウトデータプロパティ</summary>
    Public Property NkyKyuyoAmanoLayoutData() As NkyKyuyoAmanoLayoutData
        Get
            Return Me.kyuyoAmanoLayoutData
        End Get
        Set(ByVal value As NkyKyuyoAmanoLayoutData)
            ' Key "NkyKyuyoAmanoLayoutData". Dispose releases it between the salary layout and the
            ' list layout sets.
            Me.kyuyoAmanoLayoutData = value
        End Set
    End Property

    ''' <summary>給与リストレイアウトデータプロパティ</summary>
    Public Property NkyKyuyoListLayoutData() As NkyKyuyoListLayoutData
        Get
            Return Me.kyuyoListLayoutData
        End Get
        Set(ByVal value As NkyKyuyoListLayoutData)
            ' The list layout set. It is the last salary-side field before the bonus fields begin
            ' in every member's ordering.
            Me.kyuyoListLayoutData = value
        End Set
    End Property
    ''' <summary>賞与支給データプロパティ</summary>
    Public Property NkyShoyoShikyuData() As NkyShoyoShikyuData
        Get
            Return Me.shoyoShikyuData
        End Get
        Set(ByVal value As NkyShoyoShikyuData)
            ' The first bonus-side field, created, looked up and disposed right after the salary
            ' list layout set.
            Me.shoyoShikyuData = value
        End Set
    End Property

    ''' <summary>賞与控除データプロパティ</summary>
    Public Property NkyShoyoKojoData() As NkyShoyoKojoData
        Get
            Return Me.shoyoKojoData
        End Get
        Set(ByVal value As NkyShoyoKojoData)
            ' Bonus deductions, paired with kyuyoKojoData on the salary side but stored and
            ' disposed separately.
            Me.shoyoKojoData = value
        End Set
    End Property

    ''' <summary>賞与その他データプロパティ</summary>
    Public Property NkyShoyoSonotaData() As NkyShoyoSonotaData
        Get
            Return Me.shoyoSonotaData
        End Get
        Set(ByVal value As NkyShoyoSonotaData)
            ' Replacing this set leaves shoyoShikyuData and shoyoKojoData untouched.
            Me.shoyoSonotaData = value
        End Set
    End Property

    ''' <summary>賞与項目属性データプロパティ</summary>
    Public Property NkyShoyoKoumokuZokuseiData() As NkyShoyoKoumokuZokuseiData
        Get
            Return Me.shoyoKoumokuZokuseiData
        End Get
        Set(ByVal value As NkyShoyoKoumokuZokuseiData)
            ' Bonus item attributes. FindDataset returns this field for
            ' "NkyShoyoKoumokuZokuseiData".
            Me.shoyoKoumokuZokuseiData = value
        End Set
    End Property

    ''' <summary>賞与レイアウトデータプロパティ</summary>
    Public Property NkyShoyoLayoutData() As NkyShoyoLayoutData
        Get
            Return Me.shoyoLayoutData
        End Get
        Set(ByVal value As NkyShoyoLayoutData)
            ' The only bonus layout field. The salary side has three layout fields for comparison.
            Me.shoyoLayoutData = value
        End Set
    End Property

    ''' <summary>出力様式データプロパティ</summary>
    Public Property NkyOutputStyleData() As NkyOutputStyleData
        Get
            Return Me.outputStyleData
        End Get
        Set(ByVal value As NkyOutputStyleData)
            ' A replacement assigned here is what FindDataset("NkyOutputStyleData") returns from
            ' then on.
            Me.outputStyleData = value
        End Set
    End Property

    ''' <summary>金種データプロパティ</summary>
    Public Property NkyKinshuData() As NkyKinshuData
        Get
            Return Me.kinshuData
        End Get
        Set(ByVal value As NkyKinshuData)
            ' The denomination set, disposed after the output style set and before the data item
            ' set.
            Me.kinshuData = value
        End Set
    End Property

    '''<summary>データ項目data setプロパティ</summary>
    Public Property NkyDataKoumokuData() As NkyDataKoumokuData
        Get
            Return Me.dataKoumokuData
        End Get
        Set(ByVal value As NkyDataKoumokuData)
            ' The data item set. Its key and property share the name NkyDataKoumokuData, like
            ' every other field.
            Me.dataKoumokuData = value
        End Set
    End Property

    '''<summary>データレイアウトリストプロパティ</summary>
    Public Property NkyDataListData() As NkyDataListData
        Get
            Return Me.dataListData
        End Get
        Set(ByVal value As NkyDataListData)
            ' A replacement must not be Nothing if Dispose is to reach dataListMeisaiData, which
            ' comes after it in Dispose.
            Me.dataListData = value
        End Set
    End Property

    ''' <summary>データレイアウトリスト明細プロパティ</summary>
    Public Property NkyDataListMeisaiData() As NkyDataListMeisaiData
        Get
            Return Me.dataListMeisaiData
        End Get
        Set(ByVal value As NkyDataListMeisaiData)
            ' The last field. Assigning Nothing here still lets Dispose release every other set
            ' before it throws on this one.
            Me.dataListMeisaiData = value
        End Set
    End Property

End Class
