' Loads and saves a client's full NkyCreateKomonsakiData container by running one operation across
' a fixed list of 41 INkyDac implementations, each of which handles one typed DataSet. Every DAC
' call is keyed by the office ID (JimushoID) and the client's internal ID (Komonsaki.NaibuID) from
' the user context, together with its SubSystemVersion. SelectData builds a fresh container and
' routes each DAC's result into the matching typed property by the string the DAC returns from
' TypeDataSetId. The write methods go the other way, pulling each DAC's dataset out of the
' container with FindDataset under that same string. The caller's connection and transaction are
' handed unchanged to every DAC call, and nothing here opens, commits or rolls them back. All four
' public methods walk the DACs in the same order, so a new DAC has to be added to all four lists
' and, to be read back, given its own Case in SelectDataEach.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Imports System.Data.SqlClient

''' <summary>
'''　顧問先DBDac
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("1.5.1")>Public Class NkyCreateKomonsakiDac
    Inherits DacBase

#Region "検索"

    ''' <summary>
    ''' 検索
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="con">Connection Objectをセット</param>
    ''' <param name="trans">Transactionをセット</param>
    Public Function SelectData(userContext As UserContextData _
                      , Optional ByVal con As SqlConnection = Nothing _
                      , Optional ByVal trans As SqlTransaction = Nothing _
                      ) As NkyCreateKomonsakiData

        ' Any exception from the 41 reads is caught below and rethrown wrapped, so callers see
        ' only Pap05DBException with the original as its inner exception. This includes an
        ' InvalidCastException from a DirectCast in SelectDataEach.
        Try

            ' A new container is made on every call and its typed properties are filled one at a
            ' time as the reads succeed. A property stays as the container's constructor left it
            ' when no Case in SelectDataEach matches a DAC's id.
            Dim resultDataset As NkyCreateKomonsakiData
            resultDataset = New NkyCreateKomonsakiData

            ' Each line creates a fresh DAC and hands it the same user context, connection and
            ' transaction, and the reads run one after another in this order. The first failure
            ' stops the rest, so a partly filled container is never returned. Example: if
            ' NkyBukaDac throws, the reads from NkyYakushokuDac onward never run, and the caller
            ' gets only the wrapped exception.
            SelectDataEach(resultDataset, New NkyBasicInfoDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyHokenDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyRyoritsuDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKoyouKbnDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShikyuKbnDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyJigyoshoDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyBukaDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyYakushokuDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShichosonDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyFurikomiBankDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyBankShitenDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShiyouBankDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyCalenderDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKoyouKbnCalenderDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoShikyubiDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShoyoShikyubiDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyFreeMidashiDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyFreeKoumokuDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoKintaiDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoTankaDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoShikyuDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoKojoDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoSonotaDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoYuukyuDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoKoumokuZokuseiDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoKeisanShikiDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoKeisanUchiwakeDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoKeisanTableDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoLayoutDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoAmanoLayoutDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKyuyoListLayoutDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShoyoShikyuDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShoyoKojoDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShoyoSonotaDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShoyoKoumokuZokuseiDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyShoyoLayoutDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyOutputStyleDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyKinshuDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyDataKoumokuDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyDataListDac, userContext, con, trans)
            SelectDataEach(resultDataset, New NkyDataListMeisaiDac, userContext, con, trans)

            ' Reaching this point means all 41 reads finished without an exception. The container
            ' holds one assignment for each DAC whose id matched a Case.
            Return resultDataset

        Catch ex As Exception
            ' The message (an error during database access) is fixed text, so the actual cause is
            ' kept only in the inner exception ex, and diagnosis has to look there.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try

    End Function

    ''' <summary>
    ''' Runs one DAC's read and stores the result in the container. As in SelectData, con and trans
    ''' default to Nothing here, and they are passed to SelectInfo exactly as received, so each DAC
    ''' decides how a missing connection or transaction is handled.
    ''' </summary>
    Private Sub SelectDataEach(resultData As NkyCreateKomonsakiData _
                      , dac As INkyDac _
                      , userContext As UserContextData, Optional ByVal con As SqlConnection = Nothing _
                      , Optional ByVal trans As SqlTransaction = Nothing _
                      )

        '処理実行
        Dim dat As DataSet = dac.SelectInfo(userContext.JimushoID _
                                           , userContext.Komonsaki.NaibuID _
                                           , con, trans, userContext.SubSystemVersion _
                                           )

        ' Dispatch is by the string the DAC reports, not by the DAC's class. A DAC whose
        ' TypeDataSetId matches none of the Cases below has its result dropped silently, with no
        ' error. Example: a DAC reporting "NkyHokenData" has its DataSet cast to NkyHokenData and
        ' stored in resultData.NkyHokenData.
        Select Case (dac.TypeDataSetId())
            ' Each DirectCast needs the DataSet returned by SelectInfo to really be the named
            ' typed DataSet. A Nothing result is stored as Nothing. Any other DataSet type throws
            ' InvalidCastException, which SelectData then wraps in Pap05DBException.
            Case "NkyBasicInfoData"
                resultData.NkyBasicInfoData = DirectCast(dat, NkyBasicInfoData)
            Case "NkyHokenData"
                resultData.NkyHokenData = DirectCast(dat, NkyHokenData)
            Case "NkyRyoritsuData"
                resultData.NkyRyoritsuData = DirectCast(dat, NkyRyoritsuData)
            Case "NkyKoyouKbnData"
                resultData.NkyKoyouKbnData = DirectCast(dat, NkyKoyouKbnData)
            Case "NkyShikyuKbnData"
                resultData.NkyShikyuKbnData = DirectCast(dat, NkyShikyuKbnData)
            Case "NkyJigyoshoData"
                resultData.NkyJigyoshoData = DirectCast(dat, NkyJigyoshoData)
            Case "NkyBukaData"
                resultData.NkyBukaData = DirectCast(dat, NkyBukaData)
            Case "NkyYakushokuData"
                resultData.NkyYakushokuData = DirectCast(dat, NkyYakushokuData)
            Case "NkyShichosonData"
                resultData.NkyShichosonData = DirectCast(dat, NkyShichosonData)
            Case "NkyFurikomiBankData"
                resultData.NkyFurikomiBankData = DirectCast(dat, NkyFurikomiBankData)
            Case "NkyBankShitenData"
                resultData.NkyBankShitenData = DirectCast(dat, NkyBankShitenData)
            Case "NkyShiyouBankData"
                resultData.NkyShiyouBankData = DirectCast(dat, NkyShiyouBankData)
            Case "NkyCalenderData"
                resultData.NkyCalenderData = DirectCast(dat, NkyCalenderData)
            Case "NkyKoyouKbnCalenderData"
                resultData.NkyKoyouKbnCalenderData = DirectCast(dat, NkyKoyouKbnCalenderData)
            Case "NkyKyuyoShikyubiData"
                resultData.NkyKyuyoShikyubiData = DirectCast(dat, NkyKyuyoShikyubiData)
            Case "NkyShoyoShikyubiData"
                resultData.NkyShoyoShikyubiData = DirectCast(dat, NkyShoyoShikyubiData)
            Case "NkyFreeMidashiData"
                resultData.NkyFreeMidashiData = DirectCast(dat, NkyFreeMidashiData)
            Case "NkyFreeKoumokuData"
                resultData.NkyFreeKoumokuData = DirectCast(dat, NkyFreeKoumokuData)
            Case "NkyKyuyoKintaiData"
                resultData.NkyKyuyoKintaiData = DirectCast(dat, NkyKyuyoKintaiData)
            Case "NkyKyuyoTankaData"
                resultData.NkyKyuyoTankaData = DirectCast(dat, NkyKyuyoTankaData)
            Case "NkyKyuyoShikyuData"
                resultData.NkyKyuyoShikyuData = DirectCast(dat, NkyKyuyoShikyuData)
            Case "NkyKyuyoKojoData"
                resultData.NkyKyuyoKojoData = DirectCast(dat, NkyKyuyoKojoData)
            Case "NkyKyuyoSonotaData"
                resultData.NkyKyuyoSonotaData = DirectCast(dat, NkyKyuyoSonotaData)
            Case "NkyKyuyoYuukyuData"
                resultData.NkyKyuyoYuukyuData = DirectCast(dat, NkyKyuyoYuukyuData)
            Case "NkyKyuyoKoumokuZokuseiData"
                resultData.NkyKyuyoKoumokuZokuseiData = DirectCast(dat, NkyKyuyoKoumokuZokuseiData)
            Case "NkyKyuyoKeisanShikiData"
                resultData.NkyKyuyoKeisanShikiData = DirectCast(dat, NkyKyuyoKeisanShikiData)
            Case "NkyKyuyoKeisanUchiwakeData"
                resultData.NkyKyuyoKeisanUchiwakeData = DirectCast(dat, NkyKyuyoKeisanUchiwakeData)
            Case "NkyKyuyoKeisanTableData"
                resultData.NkyKyuyoKeisanTableData = DirectCast(dat, NkyKyuyoKeisanTableData)
            Case "NkyKyuyoLayoutData"
                resultData.NkyKyuyoLayoutData = DirectCast(dat, NkyKyuyoLayoutData)
            Case "NkyKyuyoAmanoLayoutData"
                resultData.NkyKyuyoAmanoLayoutData = DirectCast(dat, NkyKyuyoAmanoLayoutData)
            Case "NkyKyuyoListLayoutData"
                resultData.NkyKyuyoListLayoutData = DirectCast(dat, NkyKyuyoListLayoutData)
            Case "NkyShoyoShikyuData"
                resultData.NkyShoyoShikyuData = DirectCast(dat, NkyShoyoShikyuData)
            Case "NkyShoyoKojoData"
                resultData.NkyShoyoKojoData = DirectCast(dat, NkyShoyoKojoData)
            Case "NkyShoyoSonotaData"
                resultData.NkyShoyoSonotaData = DirectCast(dat, NkyShoyoSonotaData)
            Case "NkyShoyoKoumokuZokuseiData"
                resultData.NkyShoyoKoumokuZokuseiData = DirectCast(dat, NkyShoyoKoumokuZokuseiData)
            Case "NkyShoyoLayoutData"
                resultData.NkyShoyoLayoutData = DirectCast(dat, NkyShoyoLayoutData)
            Case "NkyOutputStyleData"
                resultData.NkyOutputStyleData = DirectCast(dat, NkyOutputStyleData)
            Case "NkyKinshuData"
                resultData.NkyKinshuData = DirectCast(dat, NkyKinshuData)
            Case "NkyDataKoumokuData"
                resultData.NkyDataKoumokuData = DirectCast(dat, NkyDataKoumokuData)
            Case "NkyDataListData"
                resultData.NkyDataListData = DirectCast(dat, NkyDataListData)
            Case "NkyDataListMeisaiData"
                resultData.NkyDataListMeisaiData = DirectCast(dat, NkyDataListMeisaiData)
        End Select

    End Sub

#End Region

#Region "更新"

    ''' <summary>
    ''' 更新(Delete-Insert)
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="resultData">更新データ</param>
    ''' <param name="con">Connection Object</param>
    ''' <param name="trans">Transaction</param>
    Public Function DeleteInsertData(userContext As UserContextData _
                             , resultData As NkyCreateKomonsakiData _
                             , con As SqlConnection _
                             , trans As SqlTransaction _
                             ) As NkyCreateKomonsakiData

        ' Each DAC deletes and then reinserts from resultData before the next DAC starts. A
        ' failure midway therefore leaves earlier DACs already processed on this connection and
        ' later ones untouched, and whether that is undone rests with the caller's handling of
        ' trans. Unlike SelectData there is no Try here, so a DAC's exception reaches the caller
        ' as thrown, unwrapped.
        DeleteInsertDataEach(resultData, New NkyBasicInfoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyHokenDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyRyoritsuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKoyouKbnDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShikyuKbnDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyJigyoshoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyBukaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyYakushokuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShichosonDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyFurikomiBankDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyBankShitenDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShiyouBankDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyCalenderDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKoyouKbnCalenderDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoShikyubiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoShikyubiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyFreeMidashiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyFreeKoumokuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoKintaiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoTankaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoShikyuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoKojoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoSonotaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoYuukyuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoKoumokuZokuseiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoKeisanShikiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoKeisanUchiwakeDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoKeisanTableDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoLayoutDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoAmanoLayoutDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoListLayoutDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoShikyuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoKojoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoSonotaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoKoumokuZokuseiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoLayoutDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyOutputStyleDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKinshuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyDataKoumokuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyDataListDac, userContext, con, trans)
        ' This closes the same 41-DAC list used by SelectData. A DAC that is read there but left
        ' out here would never be written back by this method.
        DeleteInsertDataEach(resultData, New NkyDataListMeisaiDac, userContext, con, trans)

    End Function

    ''' <summary>
    ''' Replaces one DAC's stored data with the matching dataset from the container, but only when
    ''' the container actually holds one. An absent dataset means this DAC is skipped entirely, so
    ''' neither DeleteInfo nor InsertInfo is called for it.
    ''' </summary>
    Private Sub DeleteInsertDataEach(resultData As NkyCreateKomonsakiData _
                             , dac As INkyDac _
                             , userContext As UserContextData _
                             , con As SqlConnection, trans As SqlTransaction _
                             )

        ' This id is the key both for finding the dataset in the container here and, in
        ' SelectDataEach, for choosing which property a read fills. The two must agree for data to
        ' round-trip.
        Dim type As String = dac.TypeDataSetId

        '削除-挿入
        Dim typeDs As DataSet = resultData.FindDataset(type)
        ' Example: if FindDataset returns a dataset for NkyBukaDac's id but Nothing for
        ' NkyYakushokuDac's id, the first DAC gets its delete and insert, while the second gets no
        ' calls at all.
        If (Not typeDs Is Nothing) Then

            ' The delete is scoped only by office ID, client internal ID and sub-system version,
            ' not by the rows in typeDs. It therefore targets everything this DAC holds for the
            ' client, including rows typeDs does not contain, and it runs before the insert so the
            ' insert starts from whatever the delete leaves.
            dac.DeleteInfo(userContext.JimushoID _
                                , userContext.Komonsaki.NaibuID _
                                , con, trans, userContext.SubSystemVersion _
                                )

            ' InsertInfo is given no office or client ID, only typeDs, the sub-system version and
            ' the acting user's UserID. A dataset that is present but has no rows still triggers
            ' the DeleteInfo above, unlike a Nothing dataset, which skips both calls.
            dac.InsertInfo(typeDs _
                                , con, trans, userContext.SubSystemVersion _
                                , userContext.User.UserID _
                                )

        End If

    End Sub

#End Region

#Region "削除"

    ''' <summary>
    ''' 削除
    ''' </summary>
    Public Function DeleteData(userContext As UserContextData _
                             , resultData As NkyCreateKomonsakiData _
                             , con As SqlConnection _
                             , trans As SqlTransaction _
                             ) As NkyCreateKomonsakiData

        ' Deletion is requested from every one of the 41 DACs, whatever resultData holds. Each
        ' call uses only the user context's office ID, client internal ID and sub-system version.
        ' The order matches the other lists and there is no Try, so the first failing DAC stops
        ' the remaining deletes and its exception reaches the caller as thrown.
        DeleteDataEach(resultData, New NkyBasicInfoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyHokenDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyRyoritsuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKoyouKbnDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShikyuKbnDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyJigyoshoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyBukaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyYakushokuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShichosonDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyFurikomiBankDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyBankShitenDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShiyouBankDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyCalenderDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKoyouKbnCalenderDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoShikyubiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoShikyubiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyFreeMidashiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyFreeKoumokuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoKintaiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoTankaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoShikyuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoKojoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoSonotaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoYuukyuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoKoumokuZokuseiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoKeisanShikiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoKeisanUchiwakeDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoKeisanTableDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoLayoutDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoAmanoLayoutDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoListLayoutDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoShikyuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoKojoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoSonotaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoKoumokuZokuseiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoLayoutDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyOutputStyleDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKinshuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyDataKoumokuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyDataListDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyDataListMeisaiDac, userContext, con, trans)

    End Function

    ''' <summary>
    ''' Issues the same DeleteInfo call as DeleteInsertDataEach, but with no FindDataset check. A
    ''' DAC that has no dataset in the container is still asked to delete.
    ''' </summary>
    Private Sub DeleteDataEach(resultData As NkyCreateKomonsakiData _
                             , dac As INkyDac _
                             , userContext As UserContextData _
                             , con As SqlConnection, trans As SqlTransaction _
                             )

        '削除
        dac.DeleteInfo(userContext.JimushoID _
                            , userContext.Komonsaki.NaibuID _
                            , con, trans, userContext.SubSystemVersion _
                            )

    End Sub

#End Region

#Region "挿入"

    ''' <summary>
    ''' 挿入
    ''' </summary>
    ''' <param name="userContext">ユーザー情報</param>
    ''' <param name="resultData">挿入データ</param>
    ''' <param name="con">Connection Object</param>
    ''' <param name="trans">Transaction</param>
    Public Function InsertData(userContext As UserContextData _
                             , resultData As NkyCreateKomonsakiData _
                             , con As SqlConnection _
                             , trans As SqlTransaction _
                             ) As NkyCreateKomonsakiData

        ' Insert-only counterpart of DeleteInsertData. No DeleteInfo is issued, so whatever the
        ' DACs already hold for this client is left in place, and only the container's datasets
        ' are passed to InsertInfo. DACs are visited in the same order as in the other three
        ' lists, and an exception from any DAC stops the remaining inserts and propagates
        ' unwrapped.
        InsertDataEach(resultData, New NkyBasicInfoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyHokenDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyRyoritsuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKoyouKbnDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShikyuKbnDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyJigyoshoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyBukaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyYakushokuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShichosonDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyFurikomiBankDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyBankShitenDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShiyouBankDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyCalenderDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKoyouKbnCalenderDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoShikyubiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoShikyubiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyFreeMidashiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyFreeKoumokuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoKintaiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoTankaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoShikyuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoKojoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoSonotaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoYuukyuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoKoumokuZokuseiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoKeisanShikiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoKeisanUchiwakeDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoKeisanTableDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoLayoutDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoAmanoLayoutDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoListLayoutDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoShikyuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoKojoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoSonotaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoKoumokuZokuseiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoLayoutDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyOutputStyleDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKinshuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyDataKoumokuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyDataListDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyDataListMeisaiDac, userContext, con, trans)

    End Function

    ''' <summary>
    ''' Passes one DAC's dataset from the container to that DAC's InsertInfo, and skips the DAC
    ''' entirely when FindDataset returns Nothing for its id.
    ''' </summary>
    Private Sub InsertDataEach(resultData As NkyCreateKomonsakiData _
                             , dac As INkyDac _
                             , userContext As UserContextData _
                             , con As SqlConnection, trans As SqlTransaction _
                             )

        ' Uses the same lookup key as DeleteInsertDataEach, so a container prepared for
        ' DeleteInsertData selects the same datasets here.
        Dim type As String = dac.TypeDataSetId
        '挿入
        Dim typeDs As DataSet = resultData.FindDataset(type)
        ' Only a Nothing result skips the DAC. A dataset with no rows is still passed to
        ' InsertInfo. Because nothing is deleted first, running InsertData twice with the same
        ' container passes the same dataset to InsertInfo twice.
        If (Not typeDs Is Nothing) Then
            dac.InsertInfo(typeDs _
                                , con, trans, userContext.SubSystemVersion _
                                , userContext.User.UserID _
                                )
        End If

    End Sub

#End Region

End Class
