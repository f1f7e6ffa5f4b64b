' Bundles fourteen typed DataSets of rate-master data into one ResultData, covering withholding
' tables, insurance rates and standard remuneration tables. Each DataSet is created empty with the
' object. Each one is reachable through a property named after its type, or by passing that same
' type name to FindDataset. Both routes hand out the instance held in the field. Dispose releases
' all fourteen in field order, so it belongs after every read. A property set to Nothing
' beforehand makes Dispose throw at that field and leaves the later fields unreleased.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 料率マスタ情報データ結果
''' </summary>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyZeiritsuInfoResultData
    Inherits ResultData

    '****<summary>月金区分Dataset</summary>
    Private nkyTsukinKbn As NkyTsukinKbnData = New NkyTsukinKbnData()
    '****<summary>給与源泉特例基礎Dataset</summary>
    Private nkyKyuyoGensenTokureiKiso As NkyKyuyoGensenTokureiKisoData = New NkyKyuyoGensenTokureiKisoData()
    '****<summary>給与源泉特例２Dataset</summary>
    Private nkyKyuyoGensenTokurei2 As NkyKyuyoGensenTokurei2Data = New NkyKyuyoGensenTokurei2Data()
    '****<summary>給与源泉特例１Dataset</summary>
    Private nkyKyuyoGensenTokurei1 As NkyKyuyoGensenTokurei1Data = New NkyKyuyoGensenTokurei1Data()
    '****<summary>給与源泉特例３Dataset</summary>
    Private nkyKyuyoGensenTokurei3 As NkyKyuyoGensenTokurei3Data = New NkyKyuyoGensenTokurei3Data()
    '****<summary>賞与源泉甲欄Dataset</summary>
    Private nkyShoyoGensenKouran As NkyShoyoGensenKouranData = New NkyShoyoGensenKouranData()
    '****<summary>給与源泉乙欄Dataset</summary>
    Private nkyKyuyoGensenOtsuran As NkyKyuyoGensenOtsuranData = New NkyKyuyoGensenOtsuranData()
    '****<summary>給与源泉乙欄控除額Dataset</summary>
    Private nkyKyuyoGensenOtsuranKojo As NkyKyuyoGensenOtsuranKojoData = New NkyKyuyoGensenOtsuranKojoData()
    '****<summary>給与源泉乙欄別Dataset</summary>
    Private nkyKyuyoGensenOtsuranBetsu As NkyKyuyoGensenOtsuranBetsuData = New NkyKyuyoGensenOtsuranBetsuData()
    '****<summary>賞与源泉乙欄Dataset</summary>
    Private nkyShoyoGensenOtsuran As NkyShoyoGensenOtsuranData = New NkyShoyoGensenOtsuranData()
    '****<summary>保険料共通Dataset</summary>
    Private nkyCommonRyoritsu As NkyCommonRyoritsuData = New NkyCommonRyoritsuData()
    '****<summary>雇用保険料Dataset</summary>
    Private nkyKoyouRyoritsu As NkyKoyouRyoritsuData = New NkyKoyouRyoritsuData()
    '****<summary>標準報酬汎用（健保）Dataset</summary>
    Private nkyHyojunHoushuKenpo As NkyHyojunHoushuKenpoData = New NkyHyojunHoushuKenpoData()
    '****<summary>標準報酬汎用（厚年）Dataset</summary>
    Private nkyHyojunHoushuKounen As NkyHyojunHoushuKounenData = New NkyHyojunHoushuKounenData()

#Region "プロパティ"

    ''' <summary>
    ''' 月金区分Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyTsukinKbnData() As NkyTsukinKbnData
        Get
            ' Each property name equals its type name, which is also the key FindDataset expects.
            ' So this property and FindDataset("NkyTsukinKbnData") return one object.
            Return Me.nkyTsukinKbn
        End Get
        Set(ByVal Value As NkyTsukinKbnData)
            ' Setting a new DataSet does not dispose the old one. Only the new one is released by
            ' Dispose.
            Me.nkyTsukinKbn = Value
        End Set
    End Property
    ''' <summary>
    ''' 給与源泉特例２Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyKyuyoGensenTokurei2Data() As NkyKyuyoGensenTokurei2Data
        Get
            ' The properties are declared in a different order from the fields, with Tokurei2 and
            ' Tokurei1 before Kiso. Declaration order has no effect; only Dispose runs in a fixed
            ' sequence.
            Return Me.nkyKyuyoGensenTokurei2
        End Get
        Set(ByVal Value As NkyKyuyoGensenTokurei2Data)
            ' Replacing this instance also changes what FindDataset("NkyKyuyoGensenTokurei2Data")
            ' returns, because both read the same field.
            Me.nkyKyuyoGensenTokurei2 = Value
        End Set
    End Property
    ''' <summary>
    ''' 給与源泉特例１Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyKyuyoGensenTokurei1Data() As NkyKyuyoGensenTokurei1Data
        Get
            Return Me.nkyKyuyoGensenTokurei1
        End Get
        Set(ByVal Value As NkyKyuyoGensenTokurei1Data)
            ' As with the other setters, a Nothing here later breaks Dispose at this field.
            Me.nkyKyuyoGensenTokurei1 = Value
        End Set
    End Property
    ''' <summary>
    ''' 給与源泉特例基礎Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyKyuyoGensenTokureiKisoData() As NkyKyuyoGensenTokureiKisoData
        Get
            ' Returns the field filled by the caller. This class neither loads data into it nor
            ' combines it with Tokurei1 to Tokurei3.
            Return Me.nkyKyuyoGensenTokureiKiso
        End Get
        Set(ByVal Value As NkyKyuyoGensenTokureiKisoData)
            Me.nkyKyuyoGensenTokureiKiso = Value
        End Set
    End Property
    ''' <summary>
    ''' 給与源泉特例３Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyKyuyoGensenTokurei3Data() As NkyKyuyoGensenTokurei3Data
        Get
            ' Getter and FindDataset share the field, so rows added through either path are
            ' visible through both.
            Return Me.nkyKyuyoGensenTokurei3
        End Get
        Set(ByVal Value As NkyKyuyoGensenTokurei3Data)
            Me.nkyKyuyoGensenTokurei3 = Value
        End Set
    End Property
    ''' <summary>
    ''' 賞与源泉甲欄Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyShoyoGensenKouranData() As NkyShoyoGensenKouranData
        Get
            ' The bonus withholding tables are held separately from the salary tables, and each
            ' has its own FindDataset key.
            Return Me.nkyShoyoGensenKouran
        End Get
        Set(ByVal Value As NkyShoyoGensenKouranData)
            Me.nkyShoyoGensenKouran = Value
        End Set
    End Property
    ''' <summary>
    ''' 給与源泉乙欄Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyKyuyoGensenOtsuranData() As NkyKyuyoGensenOtsuranData
        Get
            ' Shares its field with FindDataset("NkyKyuyoGensenOtsuranData").
            Return Me.nkyKyuyoGensenOtsuran
        End Get
        Set(ByVal Value As NkyKyuyoGensenOtsuranData)
            Me.nkyKyuyoGensenOtsuran = Value
        End Set
    End Property
    ''' <summary>
    ''' 給与源泉乙欄控除額Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyKyuyoGensenOtsuranKojoData() As NkyKyuyoGensenOtsuranKojoData
        Get
            ' The deduction-amount DataSet is a separate field, not a table inside the Otsuran
            ' DataSet, so it must be read through its own property or key.
            Return Me.nkyKyuyoGensenOtsuranKojo
        End Get
        Set(ByVal Value As NkyKyuyoGensenOtsuranKojoData)
            Me.nkyKyuyoGensenOtsuranKojo = Value
        End Set
    End Property
    ''' <summary>
    ''' 給与源泉乙欄別Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyKyuyoGensenOtsuranBetsuData() As NkyKyuyoGensenOtsuranBetsuData
        Get
            ' The Betsu DataSet likewise has its own field, property and key.
            Return Me.nkyKyuyoGensenOtsuranBetsu
        End Get
        Set(ByVal Value As NkyKyuyoGensenOtsuranBetsuData)
            Me.nkyKyuyoGensenOtsuranBetsu = Value
        End Set
    End Property
    ''' <summary>
    ''' 賞与源泉乙欄Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyShoyoGensenOtsuranData() As NkyShoyoGensenOtsuranData
        Get
            ' Returns the bonus-side DataSet, kept apart from the salary-side Otsuran sets above.
            Return Me.nkyShoyoGensenOtsuran
        End Get
        Set(ByVal Value As NkyShoyoGensenOtsuranData)
            Me.nkyShoyoGensenOtsuran = Value
        End Set
    End Property
    ''' <summary>
    ''' 保険料共通Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyCommonRyoritsuData() As NkyCommonRyoritsuData
        Get
            ' The common insurance rates and the employment insurance rates below are two
            ' independent DataSets.
            Return Me.nkyCommonRyoritsu
        End Get
        Set(ByVal Value As NkyCommonRyoritsuData)
            Me.nkyCommonRyoritsu = Value
        End Set
    End Property
    ''' <summary>
    ''' 雇用保険料Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyKoyouRyoritsuData() As NkyKoyouRyoritsuData
        Get
            ' Shares its field with FindDataset("NkyKoyouRyoritsuData").
            Return Me.nkyKoyouRyoritsu
        End Get
        Set(ByVal Value As NkyKoyouRyoritsuData)
            Me.nkyKoyouRyoritsu = Value
        End Set
    End Property
    ''' <summary>
    ''' 標準報酬汎用（健保）Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyHyojunHoushuKenpoData() As NkyHyojunHoushuKenpoData
        Get
            ' The health and pension remuneration tables have separate fields, so each must be
            ' read and replaced on its own.
            Return Me.nkyHyojunHoushuKenpo
        End Get
        Set(ByVal Value As NkyHyojunHoushuKenpoData)
            Me.nkyHyojunHoushuKenpo = Value
        End Set
    End Property
    ''' <summary>
    ''' 標準報酬汎用（厚年）Dataset結果を行うプロパティ.
    ''' </summary>
    Public Property NkyHyojunHoushuKounenData() As NkyHyojunHoushuKounenData
        Get
            ' Last in declaration order, and also the last DataSet that Dispose releases.
            Return Me.nkyHyojunHoushuKounen
        End Get
        Set(ByVal Value As NkyHyojunHoushuKounenData)
            Me.nkyHyojunHoushuKounen = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' DataSetを選択して、返却を行うメソッド
    ''' </summary>
    ''' <param name="TypeDataSetId">DataSetのID</param>
    ''' <returns> 該当するDataSet </returns>
    Public Function FindDataset(ByVal TypeDataSetId As String) As DataSet

        ' Compares the id with each of the fourteen type names. The keys are all distinct, so the
        ' order of the cases does not change which DataSet comes back.
        Select Case TypeDataSetId

            ' For example, "NkyTsukinKbnData" returns the same object as the NkyTsukinKbnData
            ' property.
            Case "NkyTsukinKbnData"
                Return Me.nkyTsukinKbn

            Case "NkyKyuyoGensenTokureiKisoData"
                Return Me.nkyKyuyoGensenTokureiKiso

            ' Tokurei2 is tested before Tokurei1, but only an exact key match returns, so the
            ' numbering order does not matter.
            Case "NkyKyuyoGensenTokurei2Data"
                Return Me.nkyKyuyoGensenTokurei2

            Case "NkyKyuyoGensenTokurei1Data"
                Return Me.nkyKyuyoGensenTokurei1

            Case "NkyKyuyoGensenTokurei3Data"
                Return Me.nkyKyuyoGensenTokurei3

            Case "NkyShoyoGensenKouranData"
                Return Me.nkyShoyoGensenKouran

            ' Three salary Otsuran keys follow. Each one maps to its own field, not to a shared
            ' Otsuran set.
            Case "NkyKyuyoGensenOtsuranData"
                Return Me.nkyKyuyoGensenOtsuran

            Case "NkyKyuyoGensenOtsuranKojoData"
                Return Me.nkyKyuyoGensenOtsuranKojo

            Case "NkyKyuyoGensenOtsuranBetsuData"
                Return Me.nkyKyuyoGensenOtsuranBetsu

            Case "NkyShoyoGensenOtsuranData"
                Return Me.nkyShoyoGensenOtsuran

            ' The insurance-rate keys map one to one onto their fields, like the tax-table keys
            ' above.
            Case "NkyCommonRyoritsuData"
                Return Me.nkyCommonRyoritsu

            Case "NkyKoyouRyoritsuData"
                Return Me.nkyKoyouRyoritsu

            ' Health and pension keys differ only in their suffix, and each returns its own
            ' DataSet.
            Case "NkyHyojunHoushuKenpoData"
                Return Me.nkyHyojunHoushuKenpo

            Case "NkyHyojunHoushuKounenData"
                Return Me.nkyHyojunHoushuKounen

        End Select

        ' An unknown id is not treated as an error. The caller receives Nothing and must check for
        ' it before use.
        Return Nothing

    End Function
    ''' <summary>
    ''' Datasetの開放を行うメソッド.
    ''' </summary>
    Public Sub Dispose()

        ' 月金区分Datasetの開放
        Me.nkyTsukinKbn.Dispose()
        ' 給与源泉特例基礎Datasetの開放
        Me.nkyKyuyoGensenTokureiKiso.Dispose()
        ' 給与源泉特例２Datasetの開放
        Me.nkyKyuyoGensenTokurei2.Dispose()
        ' 給与源泉特例１Datasetの開放
        Me.nkyKyuyoGensenTokurei1.Dispose()
        ' 給与源泉特例３Datasetの開放
        Me.nkyKyuyoGensenTokurei3.Dispose()
        ' 賞与源泉甲欄Datasetの開放
        Me.nkyShoyoGensenKouran.Dispose()
        ' 給与源泉乙欄Datasetの開放
        Me.nkyKyuyoGensenOtsuran.Dispose()
        ' 給与源泉乙欄控除額Datasetの開放
        Me.nkyKyuyoGensenOtsuranKojo.Dispose()
        ' 給与源泉乙欄別Datasetの開放
        Me.nkyKyuyoGensenOtsuranBetsu.Dispose()
        ' 賞与源泉乙欄Datasetの開放
        Me.nkyShoyoGensenOtsuran.Dispose()
        ' 保険料共通Datasetの開放
        Me.nkyCommonRyoritsu.Dispose()
        ' 雇用保険料Datasetの開放
        Me.nkyKoyouRyoritsu.Dispose()
        ' 標準報酬汎用（健保）Datasetの開放
        Me.nkyHyojunHoushuKenpo.Dispose()
        ' 標準報酬汎用（厚年）Datasetの開放
        Me.nkyHyojunHoushuKounen.Dispose()

    End Sub

End Class
