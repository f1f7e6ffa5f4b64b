' Reads, writes back and deletes a fixed bundle of up to 30 tables as one unit for the office and
' client in a UserContextData. Each public method lists the DAC objects it needs and passes them
' one at a time to a private helper. The helper works with each DAC only through INkyDac:
' SelectInfo, DeleteInfo and InsertInfo, with reads and deletes keyed by JimushoID and
' Komonsaki.NaibuID. Reads fill the typed dataset properties of an NkyCreateShainData by matching
' each DAC's TypeDataSetId against type names, and writes fetch those datasets again through
' FindDataset under the same id. Every call uses the caller's connection and transaction, so a
' multi-table write is all-or-nothing only if the caller commits or rolls back around it.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' Declares no fields of its own, and each call creates fresh DAC instances; the read and write
''' methods walk the same 30 DACs in the same order, except SelectTransferData, which stops after
''' the first 19.
''' </summary>
<ClassVersion("1.0.18")>
Public Class NkyCreateShainDac
    Inherits DacBase

#Region "同一DBデータ操作クラス"
    ''' <summary>
    ''' キーに該当する情報の複製元となる、一束分の情報を読み込みます。
    ''' </summary>
    ''' <param name="userContext">ログインユーザ情報</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SqlTransactionオブジェクト</param>
    ''' <returns>
    ''' 該当するレコードデータ
    ''' </returns>
    Public Function SelectData(userContext As UserContextData,
                        Optional con As SqlClient.SqlConnection = Nothing,
                        Optional trans As SqlClient.SqlTransaction = Nothing) _
        As NkyCreateShainData

        ' Everything from creating the result to the last read is inside one Try, so the first DAC
        ' that fails ends the whole read; no partly filled bundle is returned, and the caller only
        ' sees the Pap05DBException raised below.
        Try
            ' 結果を格納するための変数を宣言
            Dim resultData As New NkyCreateShainData

            ' The 30 calls run one after another, each filling one property of resultData; this
            ' list and the Case list in SelectDataEach must stay in step, because a DAC whose
            ' TypeDataSetId has no matching Case is still queried, but its result is dropped.
            SelectDataEach(resultData, New NkyShainInfoDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainFreeKoumokuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKyuyoShikyubiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainShoyoShikyubiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainHaigushaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainFuyoshaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainFuyoNinzuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKyuyoTankaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKyuyoShikyuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKyuyoKojoDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainShoyoShikyuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainShoyoKojoDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainHokenDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainToukyuRirekiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKanyuRirekiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainRyoritsuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainJyuminzeiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainTsukinTeikiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainFurikomiKozaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyKyuyoMeisaiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyKyuyoMeisaiKintaiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyKyuyoMeisaiTankaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyKyuyoMeisaiShikyuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyKyuyoMeisaiKojoDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyKyuyoMeisaiSonotaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShoyoMeisaiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShoyoMeisaiShikyuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShoyoMeisaiKojoDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShoyoMeisaiSonotaDac, userContext, con, trans)
            ' Last of the 30 reads; the same 30 DACs appear in DeleteInsertData, DeleteData and
            ' InsertData, so a table added here is only written back or removed if it is added
            ' there as well.
            SelectDataEach(resultData, New NkyShahoSanteiDac, userContext, con, trans)

            ' Properties whose DAC is not listed above keep whatever value a new
            ' NkyCreateShainData gives them.
            Return resultData
        Catch ex As Exception        ' データベースアクセス時にエラーが発生した場合
            ' Any exception, including an InvalidCastException from a DirectCast in
            ' SelectDataEach, is wrapped here with the original kept as the inner exception, so
            ' the real cause must be read from InnerException.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function
#End Region

#Region "転勤データの複製元を取得"
    ''' <summary>
    ''' キーに該当する情報を転勤時の複製元となる、一束分の情報を読み込みます。
    ''' </summary>
    ''' <param name="userContext">ログインユーザ情報</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SqlTransactionオブジェクト</param>
    ''' <returns>
    ''' 該当するレコードデータ
    ''' </returns>
    Public Function SelectTransferData(userContext As UserContextData,
                Optional con As SqlClient.SqlConnection = Nothing,
                Optional trans As SqlClient.SqlTransaction = Nothing) _
        As NkyCreateShainData

        ' Same structure and error handling as SelectData, but over a shorter list of DACs.
        Try
            ' 結果を格納するための変数を宣言
            Dim resultData As New NkyCreateShainData

            ' Only the first 19 DACs of SelectData are read here, from NkyShainInfoDac through
            ' NkyShainFurikomiKozaDac; the 11 KyuyoMeisai, ShoyoMeisai and ShahoSantei DACs are
            ' left out.
            SelectDataEach(resultData, New NkyShainInfoDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainFreeKoumokuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKyuyoShikyubiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainShoyoShikyubiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainHaigushaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainFuyoshaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainFuyoNinzuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKyuyoTankaDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKyuyoShikyuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKyuyoKojoDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainShoyoShikyuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainShoyoKojoDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainHokenDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainToukyuRirekiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainKanyuRirekiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainRyoritsuDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainJyuminzeiDac, userContext, con, trans)
            SelectDataEach(resultData, New NkyShainTsukinTeikiDac, userContext, con, trans)
            ' Worked case: a bundle from this method passed to DeleteInsertData still reaches
            ' DeleteInsertDataEach for all 30 DACs; for the 11 not read here, whenever FindDataset
            ' returns Nothing, those tables are neither deleted nor inserted, so the target's
            ' existing rows in them stay as they were.
            SelectDataEach(resultData, New NkyShainFurikomiKozaDac, userContext, con, trans)

            ' The returned object has only the 19 properties above set by this method.
            Return resultData
        Catch ex As Exception        ' データベースアクセス時にエラーが発生した場合
            ' Same wrapping as in SelectData; a failure in any of the 19 reads discards the partly
            ' filled result.
            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)
        End Try
    End Function
#End Region

#Region "サブルーチン"
    ''' <summary>
    ''' 存在するDac全てに対して情報を検索し、結果をresaultDataへ格納する(共通処理）
    ''' </summary>
    ''' <param name="resultData"></param>
    ''' <param name="dac"></param>
    ''' <param name="userContext"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    Private Sub SelectDataEach(resultData As NkyCreateShainData, dac As INkyDac, userContext As UserContextData,
                    Optional con As SqlClient.SqlConnection = Nothing,
                    Optional trans As SqlClient.SqlTransaction = Nothing)

        '--- MODIFY ST 2014/09/05 ---------------------------------------------------------------
        Dim ds As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
        ' SelectInfo has already run against the database before this match, so a TypeDataSetId
        ' with no Case costs a query and leaves resultData unchanged, with no error. The match is
        ' a string comparison: a DAC whose TypeDataSetId is "NkyShainHokenData" equals
        ' GetType(NkyShainHokenData).Name, because Type.Name is the bare class name without its
        ' namespace, and its dataset is then stored in resultData.NkyShainHokenData.
        Select Case dac.TypeDataSetId
            ' Each branch casts the returned DataSet to the typed dataset named in its Case.
            ' DirectCast throws InvalidCastException if the object is of another type, and a
            ' Nothing result is stored as Nothing. If two DACs reported the same id, both calls
            ' would assign the same property and the later call would overwrite the earlier one.
            Case GetType(NkyShainInfoData).Name
                resultData.NkyShainInfoData = DirectCast(ds, NkyShainInfoData)
            Case GetType(NkyShainFreeKoumokuData).Name
                resultData.NkyShainFreeKoumokuData = DirectCast(ds, NkyShainFreeKoumokuData)
            Case GetType(NkyShainKyuyoShikyubiData).Name
                resultData.NkyShainKyuyoShikyubiData = DirectCast(ds, NkyShainKyuyoShikyubiData)
            Case GetType(NkyShainShoyoShikyubiData).Name
                resultData.NkyShainShoyoShikyubiData = DirectCast(ds, NkyShainShoyoShikyubiData)
            Case GetType(NkyShainHaigushaData).Name
                resultData.NkyShainHaigushaData = DirectCast(ds, NkyShainHaigushaData)
            Case GetType(NkyShainFuyoshaData).Name
                resultData.NkyShainFuyoshaData = DirectCast(ds, NkyShainFuyoshaData)
            Case GetType(NkyShainFuyoNinzuData).Name
                resultData.NkyShainFuyoNinzuData = DirectCast(ds, NkyShainFuyoNinzuData)
            Case GetType(NkyShainKyuyoTankaData).Name
                resultData.NkyShainKyuyoTankaData = DirectCast(ds, NkyShainKyuyoTankaData)
            Case GetType(NkyShainKyuyoShikyuData).Name
                resultData.NkyShainKyuyoShikyuData = DirectCast(ds, NkyShainKyuyoShikyuData)
            Case GetType(NkyShainKyuyoKojoData).Name
                resultData.NkyShainKyuyoKojoData = DirectCast(ds, NkyShainKyuyoKojoData)
            Case GetType(NkyShainShoyoShikyuData).Name
                resultData.NkyShainShoyoShikyuData = DirectCast(ds, NkyShainShoyoShikyuData)
            Case GetType(NkyShainShoyoKojoData).Name
                resultData.NkyShainShoyoKojoData = DirectCast(ds, NkyShainShoyoKojoData)
            Case GetType(NkyShainHokenData).Name
                resultData.NkyShainHokenData = DirectCast(ds, NkyShainHokenData)
            Case GetType(NkyShainToukyuRirekiData).Name
                resultData.NkyShainToukyuRirekiData = DirectCast(ds, NkyShainToukyuRirekiData)
            Case GetType(NkyShainKanyuRirekiData).Name
                resultData.NkyShainKanyuRirekiData = DirectCast(ds, NkyShainKanyuRirekiData)
            Case GetType(NkyShainRyoritsuData).Name
                resultData.NkyShainRyoritsuData = DirectCast(ds, NkyShainRyoritsuData)
            Case GetType(NkyShainJyuminzeiData).Name
                resultData.NkyShainJyuminzeiData = DirectCast(ds, NkyShainJyuminzeiData)
            Case GetType(NkyShainTsukinTeikiData).Name
                resultData.NkyShainTsukinTeikiData = DirectCast(ds, NkyShainTsukinTeikiData)
            Case GetType(NkyShainFurikomiKozaData).Name
                resultData.NkyShainFurikomiKozaData = DirectCast(ds, NkyShainFurikomiKozaData)
            Case GetType(NkyKyuyoMeisaiData).Name
                resultData.NkyKyuyoMeisaiData = DirectCast(ds, NkyKyuyoMeisaiData)
            Case GetType(NkyKyuyoMeisaiKintaiData).Name
                resultData.NkyKyuyoMeisaiKintaiData = DirectCast(ds, NkyKyuyoMeisaiKintaiData)
            Case GetType(NkyKyuyoMeisaiTankaData).Name
                resultData.NkyKyuyoMeisaiTankaData = DirectCast(ds, NkyKyuyoMeisaiTankaData)
            Case GetType(NkyKyuyoMeisaiShikyuData).Name
                resultData.NkyKyuyoMeisaiShikyuData = DirectCast(ds, NkyKyuyoMeisaiShikyuData)
            Case GetType(NkyKyuyoMeisaiKojoData).Name
                resultData.NkyKyuyoMeisaiKojoData = DirectCast(ds, NkyKyuyoMeisaiKojoData)
            Case GetType(NkyKyuyoMeisaiSonotaData).Name
                resultData.NkyKyuyoMeisaiSonotaData = DirectCast(ds, NkyKyuyoMeisaiSonotaData)
            Case GetType(NkyShoyoMeisaiData).Name
                resultData.NkyShoyoMeisaiData = DirectCast(ds, NkyShoyoMeisaiData)
            Case GetType(NkyShoyoMeisaiShikyuData).Name
                resultData.NkyShoyoMeisaiShikyuData = DirectCast(ds, NkyShoyoMeisaiShikyuData)
            Case GetType(NkyShoyoMeisaiKojoData).Name
                resultData.NkyShoyoMeisaiKojoData = DirectCast(ds, NkyShoyoMeisaiKojoData)
            Case GetType(NkyShoyoMeisaiSonotaData).Name
                resultData.NkyShoyoMeisaiSonotaData = DirectCast(ds, NkyShoyoMeisaiSonotaData)
            Case GetType(NkyShahoSanteiData).Name
                ' Last branch; a new table needs both a property on NkyCreateShainData and a Case
                ' here, or the data read for it is discarded.
                resultData.NkyShahoSanteiData = DirectCast(ds, NkyShahoSanteiData)
        End Select
        '--- MODIFY ED 2014/09/05 ---------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' 引数 userContext が指す全てのレコードを削除、及び挿入します。
    ''' </summary>
    ''' <param name="userContext">ログインユーザ情報</param>
    ''' <param name="resultData">レコード格納データテーブル</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SqlTransactionオブジェクト</param>
    ''' <remarks>
    ''' このメソッドを使用してデータ操作を行う場合、必ずトランザクション処理を行ってください。
    ''' </remarks>
    Public Function DeleteInsertData(userContext As UserContextData, resultData As NkyCreateShainData,
                    ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) _
        As NkyCreateShainData

        ' There is no Try here, so exceptions from DeleteInfo or InsertInfo reach the caller
        ' unwrapped. Each table is fully deleted and re-inserted before the next one starts, all
        ' in the shared transaction, so a failure partway leaves the earlier tables already
        ' replaced until the caller rolls back.
        DeleteInsertDataEach(resultData, New NkyShainInfoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainFreeKoumokuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainKyuyoShikyubiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainShoyoShikyubiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainHaigushaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainFuyoshaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainFuyoNinzuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainKyuyoTankaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainKyuyoShikyuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainKyuyoKojoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainShoyoShikyuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainShoyoKojoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainHokenDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainToukyuRirekiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainKanyuRirekiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainRyoritsuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainJyuminzeiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainTsukinTeikiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShainFurikomiKozaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoMeisaiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoMeisaiKintaiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoMeisaiTankaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoMeisaiShikyuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoMeisaiKojoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyKyuyoMeisaiSonotaDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoMeisaiDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoMeisaiShikyuDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoMeisaiKojoDac, userContext, con, trans)
        DeleteInsertDataEach(resultData, New NkyShoyoMeisaiSonotaDac, userContext, con, trans)
        ' Last table; for each of the 30, the table is touched only when resultData holds a
        ' dataset under that DAC's TypeDataSetId.
        DeleteInsertDataEach(resultData, New NkyShahoSanteiDac, userContext, con, trans)

    End Function
    ''' <summary>
    ''' 引数 userContext が指す全てのレコードを削除します。
    ''' </summary>
    ''' <param name="userContext">ログインユーザ情報</param>
    ''' <param name="resultData">レコード格納データテーブル</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SqlTransactionオブジェクト</param>
    ''' <remarks>
    ''' このメソッドを使用してデータ操作を行う場合、必ずトランザクション処理を行ってください。
    ''' </remarks>
    Public Function DeleteData(userContext As UserContextData, resultData As NkyCreateShainData,
                    ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) _
        As NkyCreateShainData

        ' Unlike DeleteInsertData, this deletes from every one of the 30 tables for the user's
        ' JimushoID and NaibuID whether or not resultData holds anything for it. resultData is
        ' passed on, but DeleteDataEach never reads it, so properties that are Nothing do not
        ' spare a table.
        DeleteDataEach(resultData, New NkyShainInfoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainFreeKoumokuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainKyuyoShikyubiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainShoyoShikyubiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainHaigushaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainFuyoshaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainFuyoNinzuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainKyuyoTankaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainKyuyoShikyuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainKyuyoKojoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainShoyoShikyuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainShoyoKojoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainHokenDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainToukyuRirekiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainKanyuRirekiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainRyoritsuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainJyuminzeiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainTsukinTeikiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShainFurikomiKozaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoMeisaiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoMeisaiKintaiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoMeisaiTankaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoMeisaiShikyuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoMeisaiKojoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyKyuyoMeisaiSonotaDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoMeisaiDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoMeisaiShikyuDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoMeisaiKojoDac, userContext, con, trans)
        DeleteDataEach(resultData, New NkyShoyoMeisaiSonotaDac, userContext, con, trans)
        ' The deletion order matches the read order, with NkyShainInfoDac first; as with the other
        ' write methods, nothing here catches errors.
        DeleteDataEach(resultData, New NkyShahoSanteiDac, userContext, con, trans)
    End Function

    ''' <summary>
    ''' レコードを挿入します。 
    ''' </summary>
    ''' <param name="userContext">ログインユーザ情報</param>
    ''' <param name="resultData">レコード格納データテーブル</param>
    ''' <param name="con">SqlConnectionオブジェクト</param>
    ''' <param name="trans">SqlTransactionオブジェクト</param>
    ''' <remarks>
    ''' このメソッドを使用してデータ操作を行う場合、必ずトランザクション処理を行ってください。
    ''' </remarks>
    Public Function InsertData(userContext As UserContextData,
                    resultData As NkyCreateShainData,
                    ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction) _
        As NkyCreateShainData

        ' Nothing here removes existing rows first. Pairing DeleteData with this call in one
        ' transaction therefore differs from DeleteInsertData: DeleteData clears all 30 tables,
        ' while this refills only the tables whose datasets resultData holds, so any other table
        ' ends up empty for this key.
        InsertDataEach(resultData, New NkyShainInfoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainFreeKoumokuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainKyuyoShikyubiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainShoyoShikyubiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainHaigushaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainFuyoshaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainFuyoNinzuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainKyuyoTankaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainKyuyoShikyuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainKyuyoKojoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainShoyoShikyuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainShoyoKojoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainHokenDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainToukyuRirekiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainKanyuRirekiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainRyoritsuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainJyuminzeiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainTsukinTeikiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShainFurikomiKozaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoMeisaiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoMeisaiKintaiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoMeisaiTankaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoMeisaiShikyuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoMeisaiKojoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyKyuyoMeisaiSonotaDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoMeisaiDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoMeisaiShikyuDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoMeisaiKojoDac, userContext, con, trans)
        InsertDataEach(resultData, New NkyShoyoMeisaiSonotaDac, userContext, con, trans)
        ' Last insert; InsertDataEach silently skips tables that have no dataset in resultData.
        InsertDataEach(resultData, New NkyShahoSanteiDac, userContext, con, trans)

    End Function
    ''' <summary>
    ''' 存在するDac全てに対して情報を削除、それから挿入する (共通処理)
    ''' </summary>
    Private Sub DeleteInsertDataEach(resultData As NkyCreateShainData, dac As INkyDac, userContext As UserContextData,
                    ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' FindDataset looks up the dataset held under this DAC's TypeDataSetId, the same id
        ' SelectDataEach used to choose which property to fill when reading.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' A missing dataset skips both the delete and the insert, so the existing rows of that
        ' table survive. A dataset that is present but has no rows still triggers the delete.
        If Not ds Is Nothing Then
            ' レコードの削除を行う。
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
            ' The delete and the insert share con and trans, so the replacement can be undone as a
            ' whole only through the caller's transaction. InsertInfo receives no JimushoID or
            ' NaibuID, only the dataset, the sub-system version and the user ID, while the delete
            ' above is scoped by those two IDs.
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub
    ''' <summary>
    ''' 存在するDac全てに対して情報を削除する (共通処理)
    ''' </summary>
    Private Sub DeleteDataEach(resultData As NkyCreateShainData, dac As INkyDac, userContext As UserContextData,
                    ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' レコードの削除を行う。
        dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, con, trans, userContext.SubSystemVersion)
    End Sub
    ''' <summary>
    ''' 存在するDac全てに対して情報を挿入する (共通処理)
    ''' </summary>
    Private Sub InsertDataEach(resultData As NkyCreateShainData, dac As INkyDac, userContext As UserContextData,
                    ByVal con As SqlClient.SqlConnection, ByVal trans As SqlClient.SqlTransaction)

        ' Same lookup as in DeleteInsertDataEach, but the user's JimushoID and NaibuID are not
        ' used here at all; only SubSystemVersion and User.UserID are passed to InsertInfo.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)

        ' When the dataset is Nothing, the table is skipped, and no delete runs before the insert
        ' in either case.
        If Not ds Is Nothing Then
            ' レコードの挿入を行う。
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub
#End Region

End Class
