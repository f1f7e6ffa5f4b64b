' Carries Nky data from the Komonsaki in the caller's context into a new year record identified by
' newNaibuID. ExecTransfer is the entry point. It reads the new record's FromJigyoNendo through
' CmmKomonsakiInfoDac and formats it as yyyyMMdd text. It then calls NkyTransferKyuyoDac once per
' data area in a fixed order, all on the caller's connection and transaction, and calls UpdateData
' last. The private Create functions apply one in-memory rule to a typed DataSet: rows still in
' force on the new start date are re-keyed to newNaibuID, their StartYmd is opened to "00000000"
' when they began on or before that date, and the other rows are deleted before AcceptChanges.
' Some of them also move Shikyubi forward a year or take Tsuki 12 values.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

' 処理概要　：　決算年度更新処理のロジッククラス
<ClassVersion("12.1.0")> _
Public Class NkyTransferKyuyoLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 決算年度更新処理実行
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキストデータ</param>
    ''' <param name="con">DBコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="komonsakiDs">顧問先選択データ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="Setting">対応関係データ</param>
    ''' <returns>TransferResultData</returns>
    ''' <remarks>NkyTransferKyuyoLogic</remarks>
    Public Function ExecTransfer(ByVal usercontext As UserContextData, _
                                ByVal con As SqlConnection, _
                                ByVal trans As SqlTransaction, _
                                ByVal komonsakiDs As KomonsakiSelectData, _
                                ByVal newNaibuID As Integer, _
                                ByVal Setting As DataSet _
                                ) As TransferResultData

        ' Result object returned to the caller; Code is set only at the end of the Try block,
        ' where 0 marks a completed run.
        Dim ResultDs As New TransferResultData
        Dim tran As Integer = 0

        ' Every step below sits in one Try block, so the first call that throws stops the
        ' sequence. Later calls, including UpdateData, never run, and whatever earlier calls wrote
        ' stays in the caller's transaction for the caller to keep or undo.
        Try

            '給与計算の処理年度更新の以下に処理

            'データアクセスオブジェクト生成(DTO)
            Dim da As New NkyCreateKomonsakiDac
            Dim marker As New NkyCreateKomonsakiData
            Dim dacShain As New NkyCreateShainDac
            Dim shainData As New NkyCreateShainData
            ' Used once, to read the new record's year range before any transfer call starts.
            Dim daInfo As New CmmKomonsakiInfoDac
            Dim dsInfo As DataSet
            ' Start of the new record's year as read from the database; every dated transfer call
            ' below receives it as eight-digit yyyyMMdd text.
            Dim jigyoNendo As Date
            ' Year end taken from the caller's current Komonsaki context; only CreateShainInfo
            ' receives it, and it gets a Date value, not text.
            Dim nextJigyoNendo As Date
            Dim daTran As New NkyTransferKyuyoDac

            ' Looks the new record up by office ID and newNaibuID, passing the caller's connection
            ' and transaction so the read belongs to the same unit of work as the writes that
            ' follow.
            dsInfo = daInfo.SelectInfo(usercontext.JimushoID, newNaibuID, con, trans, usercontext.SubSystemVersion)
            ' Needs at least one row in the first table. With none, Rows(0) throws, the catch
            ' below wraps the error, and no transfer call runs. A DBNull FromJigyoNendo also fails
            ' here, because CType cannot convert DBNull to Date.
            jigyoNendo = CType(dsInfo.Tables(0).Rows(0).Item("FromJigyoNendo"), Date)
            ' The source side is the context's current Komonsaki: its NaibuID is passed as the
            ' source ID to every transfer call, and newNaibuID is the target.
            nextJigyoNendo = usercontext.Komonsaki.ToJigyoNendo

            '**基本情報マスタ
            daTran.CreateBasicInfo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･雇用保険(事業所)
            daTran.CreateHoken(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･率
            daTran.CreateRyoritsu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･雇用区分マスタ
            daTran.CreateKoyouKbn(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '支給区分マスタ
            daTran.CreateShikyuKbn(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･事業所マスタ
            daTran.CreateJigyosho(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･部課マスタ
            daTran.CreateBuka(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･役職マスタ
            daTran.CreateYakushoku(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･市町村マスタ
            daTran.CreateShichoson(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･振込銀行マスタ
            daTran.CreateFurikomiBank(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･振込銀行支店マスタ
            daTran.CreateBankShiten(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･使用銀行マスタ
            daTran.CreateShiyouBank(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･カレンダーマスタ
            daTran.CreateCalender(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '雇用区分カレンダー
            daTran.CreateKoyouKbnCalender(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与支給日マスタ
            daTran.CreateKyuyoShikyubi(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･賞与支給日マスタ
            daTran.CreateShoyoShikyubi(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･フリー見出しマスタ
            daTran.CreateFreeMidashi(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･フリー項目マスタ
            daTran.CreateFreeKoumoku(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***給与計算設定
            '･給与　勤怠項目マスタ
            daTran.CreateKyuyoKintai(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　単価項目マスタ
            daTran.CreateKyuyoTanka(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　支給項目マスタ
            daTran.CreateKyuyoShikyu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　控除項目マスタ
            daTran.CreateKyuyoKojo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　その他項目マスタ
            daTran.CreateKyuyoSonota(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '**給与　有給集計項目
            daTran.CreateKyuyoYuukyu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　項目属性設定
            daTran.CreateKyuyoKoumokuZokusei(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　計算式設定
            daTran.CreateKyuyoKeisanShiki(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　計算内訳設定
            daTran.CreateKyuyoKeisanUchiwake(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　計算表設定
            daTran.CreateKyuyoKeisanTable(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***給与台帳設定
            '･給与　レイアウト設定
            daTran.CreateKyuyoLayout(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　アマノレイアウト設定
            daTran.CreateKyuyoAmanoLayout(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･給与　一覧表レイアウト設定
            daTran.CreateKyuyoListLayout(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***賞与台帳設定
            '･賞与　支給項目マスタ
            daTran.CreateShoyoShikyu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･賞与　控除項目マスタ
            daTran.CreateShoyoKojo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)

            '･賞与　その他項目マスタ
            daTran.CreateShoyoSonota(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･賞与　項目属性設定
            daTran.CreateShoyoKoumokuZokusei(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･賞与　台帳レイアウト設定
            daTran.CreateShoyoLayout(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***帳票設定の更新
            daTran.CreateOutputStyle(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***金種
            daTran.CreateKinshu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***出力設定
            daTran.CreateDataKoumoku(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***一覧表作成
            daTran.CreateDataList(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            ' Runs right after CreateDataList. Like most calls here, it takes the source NaibuID,
            ' newNaibuID, the start-date text and the user ID. Three calls take no date string:
            ' the layout call just after CreateKyuyoLayout, CreateNofusho and CreateGensen.
            ' CreateShainInfo is the only call that also gets the year end.
            daTran.CreateDataListMeisai(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***通知書設定
            daTran.CreateNofusho(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***給与計算
            '･社員基本情報
            daTran.CreateShainInfo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), nextJigyoNendo, usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員給与フリー項目
            daTran.CreateShainFreeKoumoku(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員給与支給日
            daTran.CreateShainKyuyoShikyubi(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員賞与支給日
            daTran.CreateShainShoyoShikyubi(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員配偶者情報
            daTran.CreateShainHaigusha(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員扶養者情報
            daTran.CreateShainFuyosha(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員扶養人数情報
            daTran.CreateShainFuyoNinzu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '**社員給与
            '･社員給与単価
            daTran.CreateShainKyuyoTanka(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員給与支給
            daTran.CreateShainKyuyoShikyu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員給与控除
            daTran.CreateShainKyuyoKojo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '**社員賞与
            '･社員賞与支給
            daTran.CreateShainShoyoShikyu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '･社員賞与控除
            daTran.CreateShainShoyoKojo(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '*社員保険
            daTran.CreateShainHoken(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '*社員等級履歴
            daTran.CreateShainToukyuRireki(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***社員加入履歴
            daTran.CreateShainKanyuRireki(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***社員率
            daTran.CreateShainRyoritsu(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***社員住民税
            daTran.CreateShainJyuminzei(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***社員通勤定期
            daTran.CreateShainTsukinTeiki(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***社員振込口座情報
            daTran.CreateShainFurikomiKoza(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***社保算定
            daTran.CreateShahoSantei(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, jigyoNendo.ToString("yyyyMMdd"), usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)
            '***源泉
            daTran.CreateGensen(usercontext.JimushoID, usercontext.Komonsaki.NaibuID, newNaibuID, usercontext.User.UserID, con, trans, usercontext.SubSystemVersion)

            ' Reached only after every transfer call above returned without an exception. The
            ' argument order differs from the Create calls: the subsystem version comes before the
            ' start-date text, and the user ID comes last, after the literal arguments.
            daTran.UpdateData(usercontext.JimushoID, newNaibuID, con, trans, usercontext.SubSystemVersion, jigyoNendo.ToString("yyyyMMdd"), "2", "", 0, usercontext.User.UserID)

            ' Code 0 means the whole sequence, UpdateData included, finished; nothing in this
            ' method commits, so the transaction is still open here.
            ResultDs.Code = 0
        Catch ex As Exception
            ' On this path the method leaves through the Throw below, so the caller learns of the
            ' failure from the exception and does not receive ResultDs.
            ResultDs.Code = 1

            ' Joins the fixed failure text and the original exception's message with a CR LF pair.
            ResultDs.Message = "給与計算 処理年度更新処理に失敗しました" & ControlChars.CrLf & ex.Message
            ' The original exception is kept as InnerException, so its type and stack trace stay
            ' available to whoever catches the wrapped error.
            Throw New Pap05DBException("給与計算 処理年度更新処理に失敗しました", ex)
        End Try


        ' 処理結果の判定によりロールバックするか判断
        ' 判定はトランザクションを発行した処理で行う
        Return ResultDs
    End Function

    ''' <summary>
    ''' 基本情報マスタデータセット作成
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>基本情報マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateBasicInfo(ByVal usercontext As UserContextData, _
                                     ByVal ds As NkyBasicInfoData, _
                                     ByVal komonsakiDs As KomonsakiSelectData, _
                                     ByVal newNaibuID As Integer, _
                                     ByVal newFromJigyoNendo As Date _
                                     ) As NkyBasicInfoData
        ' Keeps rows whose EndYmd is on or after the new start. For eight-digit yyyyMMdd values,
        ' numeric order and text order both match date order, so a row ending exactly on the new
        ' start day still counts as in force.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        ' Rows picked by the EndYmd filter; these are the only ones that are re-keyed and kept.
        Dim rowsM_NkyBasicInfo() As NkyBasicInfoData.M_NkyBasicInfoRow
        Dim rowM_NkyBasicInfo As NkyBasicInfoData.M_NkyBasicInfoRow

        ' Select returns a snapshot array, so changing NaibuID inside the loop does not disturb
        ' the iteration; an empty table or no match simply skips the loop.
        rowsM_NkyBasicInfo = ds.M_NkyBasicInfo.Select(CurrentInfo)
        For Each rowM_NkyBasicInfo In rowsM_NkyBasicInfo
            ' Re-keying has to happen here because the delete pass below treats any row not
            ' holding newNaibuID as left behind.
            rowM_NkyBasicInfo.NaibuID = newNaibuID
            ' Compares two yyyyMMdd strings. CompareTo returns 0 or more when the row started on
            ' or before the new start, the same day included, and such a row is opened to
            ' '00000000'. A row starting one day after the new start gives a negative result and
            ' keeps its StartYmd.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyBasicInfo.StartYmd) >= 0 Then
                ' '00000000' sorts below every real eight-digit date text, so a second run over an
                ' already reset row leaves it reset.
                rowM_NkyBasicInfo.StartYmd = "00000000"
            End If
            ' Audit fields are stamped only on carried rows; rows about to be deleted are not
            ' touched.
            rowM_NkyBasicInfo.LastUpdateUserID = usercontext.User.UserID
            ' DateTime.Now is read once per row, so rows in one call can carry slightly different
            ' local timestamps.
            rowM_NkyBasicInfo.LastUpdateTime = DateTime.Now
        Next

        ' Reuses CurrentInfo for a second filter. This filter must run after the loop: before it,
        ' no selected row holds newNaibuID, and every row would be deleted.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyBasicInfoData.M_NkyBasicInfoRow
        Dim deleteRow As NkyBasicInfoData.M_NkyBasicInfoRow

        ' Rows that failed the EndYmd filter still hold their old NaibuID and are picked here;
        ' rows that already held newNaibuID before the call stay, whatever their EndYmd.
        deleteRows = ds.M_NkyBasicInfo.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            ' Delete marks the row Deleted, or removes it at once if its state was Added; removal
            ' of the others becomes final at AcceptChanges.
            deleteRow.Delete()
        Next

        ' AcceptChanges on the whole DataSet drops deleted rows and sets every remaining row, in
        ' every table of ds, to Unchanged. A DataAdapter therefore sees no pending inserts or
        ' updates in the result.
        ds.AcceptChanges()

        ' Returns the same DataSet instance that was passed in, changed in place.
        Return ds
    End Function

    ''' <summary>
    ''' 雇用保険（事業所）マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>雇用保険（事業所）マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateHoken(ByVal usercontext As UserContextData, _
                                ByVal ds As NkyHokenData, _
                                ByVal komonsakiDs As KomonsakiSelectData, _
                                ByVal newNaibuID As Integer, _
                                ByVal newFromJigyoNendo As Date _
                                ) As NkyHokenData
        ' Applies the CreateBasicInfo cutoff to M_NkyHoken: a row is in force when its EndYmd is
        ' on or after the new start.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyHoken() As NkyHokenData.M_NkyHokenRow
        Dim rowM_NkyHoken As NkyHokenData.M_NkyHokenRow
        ' The filter does not look at StartYmd, so a row that starts after the new start but has
        ' not ended is carried as well.
        rowsM_NkyHoken = ds.M_NkyHoken.Select(CurrentInfo)
        For Each rowM_NkyHoken In rowsM_NkyHoken
            ' Each matching row moves to the new record; its EndYmd is left as it was.
            rowM_NkyHoken.NaibuID = newNaibuID
            ' If the row began on or before the new start, its start is opened; a row that begins
            ' later keeps its own date.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyHoken.StartYmd) >= 0 Then
                rowM_NkyHoken.StartYmd = "00000000"
            End If
            rowM_NkyHoken.LastUpdateUserID = usercontext.User.UserID
            rowM_NkyHoken.LastUpdateTime = DateTime.Now
        Next

        ' Everything not holding newNaibuID after the loop is removed. These are mainly rows whose
        ' EndYmd fell before the new start.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyHokenData.M_NkyHokenRow
        Dim deleteRow As NkyHokenData.M_NkyHokenRow
        deleteRows = ds.M_NkyHoken.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Only the in-memory DataSet changes; this function writes nothing to the database.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 率マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>率マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateRyoritsu(ByVal usercontext As UserContextData, _
                                    ByVal ds As NkyRyoritsuData, _
                                    ByVal komonsakiDs As KomonsakiSelectData, _
                                    ByVal newNaibuID As Integer, _
                                    ByVal newFromJigyoNendo As Date _
                                    ) As NkyRyoritsuData
        ' The date is formatted the same way here and in the StartYmd check below, so both tests
        ' use identical eight-digit text.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyRyoritsu() As NkyRyoritsuData.M_NkyRyoritsuRow
        Dim rowM_NkyRyoritsu As NkyRyoritsuData.M_NkyRyoritsuRow
        ' If M_NkyRyoritsu has no rows, both passes do nothing and AcceptChanges still runs.
        rowsM_NkyRyoritsu = ds.M_NkyRyoritsu.Select(CurrentInfo)
        For Each rowM_NkyRyoritsu In rowsM_NkyRyoritsu
            rowM_NkyRyoritsu.NaibuID = newNaibuID
            ' Example: a row whose StartYmd equals the formatted new start compares as 0 and
            ' becomes '00000000'; a row whose StartYmd is greater compares negative and is left as
            ' is.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyRyoritsu.StartYmd) >= 0 Then
                rowM_NkyRyoritsu.StartYmd = "00000000"
            End If
            rowM_NkyRyoritsu.LastUpdateUserID = usercontext.User.UserID
            ' Stamped after the NaibuID and StartYmd changes, so every kept row records the
            ' caller's user ID.
            rowM_NkyRyoritsu.LastUpdateTime = DateTime.Now
        Next

        ' The second pass scans the whole M_NkyRyoritsu table, not just the rows selected above.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyRyoritsuData.M_NkyRyoritsuRow
        Dim deleteRow As NkyRyoritsuData.M_NkyRyoritsuRow
        deleteRows = ds.M_NkyRyoritsu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Pending changes in other tables of ds are accepted too, because AcceptChanges runs at
        ' DataSet level.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 雇用区分マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>雇用区分マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateKoyouKbn(ByVal usercontext As UserContextData, _
                                    ByVal ds As NkyKoyouKbnData, _
                                    ByVal komonsakiDs As KomonsakiSelectData, _
                                    ByVal newNaibuID As Integer, _
                                    ByVal newFromJigyoNendo As Date _
                                    ) As NkyKoyouKbnData

        ' newNaibuID does not enter this first filter; selection depends only on EndYmd compared
        ' with the new start.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKoyouKbn() As NkyKoyouKbnData.M_NkyKoyouKbnRow
        Dim rowM_NkyKoyouKbn As NkyKoyouKbnData.M_NkyKoyouKbnRow
        ' Several rows for the same item can all pass the filter; each is re-keyed on its own,
        ' with no merging.
        rowsM_NkyKoyouKbn = ds.M_NkyKoyouKbn.Select(CurrentInfo)
        For Each rowM_NkyKoyouKbn In rowsM_NkyKoyouKbn
            rowM_NkyKoyouKbn.NaibuID = newNaibuID
            ' Rows that began on or before the new start become open-ended at the front.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKoyouKbn.StartYmd) >= 0 Then
                rowM_NkyKoyouKbn.StartYmd = "00000000"
            End If
            rowM_NkyKoyouKbn.LastUpdateUserID = usercontext.User.UserID
            ' Local time from DateTime.Now, not UTC.
            rowM_NkyKoyouKbn.LastUpdateTime = DateTime.Now
        Next

        ' newNaibuID is written into the expression without quotes, so the comparison is numeric;
        ' a value such as 15 gives the filter "NaibuID <> 15".
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKoyouKbnData.M_NkyKoyouKbnRow
        Dim deleteRow As NkyKoyouKbnData.M_NkyKoyouKbnRow
        deleteRows = ds.M_NkyKoyouKbn.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            ' The array came from Select before any Delete call, so deleting while iterating does
            ' not change what is visited.
            deleteRow.Delete()
        Next
        ' After this call the table holds only rows with newNaibuID, all in the Unchanged state.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 支給区分マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>支給区分マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShikyuKbn(ByVal usercontext As UserContextData, _
                                     ByVal ds As NkyShikyuKbnData, _
                                     ByVal komonsakiDs As KomonsakiSelectData, _
                                     ByVal newNaibuID As Integer, _
                                     ByVal newFromJigyoNendo As Date _
                                     ) As NkyShikyuKbnData

        ' Cutoff for M_NkyShikyuKbn: rows ending before the new start are not selected and so are
        ' dropped later.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShikyuKbn() As NkyShikyuKbnData.M_NkyShikyuKbnRow
        Dim rowM_NkyShikyuKbn As NkyShikyuKbnData.M_NkyShikyuKbnRow
        ' Select throws an EvaluateException if the table has no EndYmd column, so the DataSet
        ' passed in must carry that column.
        rowsM_NkyShikyuKbn = ds.M_NkyShikyuKbn.Select(CurrentInfo)
        For Each rowM_NkyShikyuKbn In rowsM_NkyShikyuKbn
            ' Re-keyed in place; no copy of the row is made, so the source NaibuID value is gone
            ' from the in-memory row.
            rowM_NkyShikyuKbn.NaibuID = newNaibuID
            ' The same inclusive comparison as the other master tables: equal dates count as
            ' already started.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShikyuKbn.StartYmd) >= 0 Then
                rowM_NkyShikyuKbn.StartYmd = "00000000"
            End If
            rowM_NkyShikyuKbn.LastUpdateUserID = usercontext.User.UserID
            rowM_NkyShikyuKbn.LastUpdateTime = DateTime.Now
        Next

        ' Rows already holding newNaibuID before the call pass this filter untouched, even if
        ' their EndYmd is earlier than the new start.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShikyuKbnData.M_NkyShikyuKbnRow
        Dim deleteRow As NkyShikyuKbnData.M_NkyShikyuKbnRow
        deleteRows = ds.M_NkyShikyuKbn.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' The deletions become physical here; until this point the deleted rows stay in the table
        ' with state Deleted.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 事業所マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>事業所マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateJigyosho(ByVal usercontext As UserContextData, _
                                    ByVal ds As NkyJigyoshoData, _
                                    ByVal komonsakiDs As KomonsakiSelectData, _
                                    ByVal newNaibuID As Integer, _
                                    ByVal newFromJigyoNendo As Date _
                                    ) As NkyJigyoshoData

        ' Same rule for M_NkyJigyosho: rows whose EndYmd is before the new start are not carried
        ' into the new record.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyJigyosho() As NkyJigyoshoData.M_NkyJigyoshoRow
        Dim rowM_NkyJigyosho As NkyJigyoshoData.M_NkyJigyoshoRow
        ' An empty result skips the loop; the delete pass then removes every row that does not
        ' already hold newNaibuID.
        rowsM_NkyJigyosho = ds.M_NkyJigyosho.Select(CurrentInfo)
        For Each rowM_NkyJigyosho In rowsM_NkyJigyosho
            rowM_NkyJigyosho.NaibuID = newNaibuID
            ' Only StartYmd values on or before the new start are rewritten; EndYmd is never
            ' changed by this function.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyJigyosho.StartYmd) >= 0 Then
                rowM_NkyJigyosho.StartYmd = "00000000"
            End If
            rowM_NkyJigyosho.LastUpdateUserID = usercontext.User.UserID
            ' LastUpdateTime is overwritten on every carried row, even if no other field changed.
            rowM_NkyJigyosho.LastUpdateTime = DateTime.Now
        Next

        ' Filter reused for the delete pass; it depends on the re-keying above having already run.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyJigyoshoData.M_NkyJigyoshoRow
        Dim deleteRow As NkyJigyoshoData.M_NkyJigyoshoRow
        deleteRows = ds.M_NkyJigyosho.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Accepting here means the returned rows do not reflect any change relative to the data
        ' that was loaded.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 部課マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>部課マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateBuka(ByVal usercontext As UserContextData, _
                                ByVal ds As NkyBukaData, _
                                ByVal komonsakiDs As KomonsakiSelectData, _
                                ByVal newNaibuID As Integer, _
                                ByVal newFromJigyoNendo As Date _
                                ) As NkyBukaData

        ' Rows for M_NkyBuka count as current when EndYmd is at or after the eight-digit start
        ' text.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyBuka() As NkyBukaData.M_NkyBukaRow
        Dim rowM_NkyBuka As NkyBukaData.M_NkyBukaRow
        ' The selected array is fixed at this point; assigning NaibuID below does not add or
        ' remove entries from it.
        rowsM_NkyBuka = ds.M_NkyBuka.Select(CurrentInfo)
        For Each rowM_NkyBuka In rowsM_NkyBuka
            rowM_NkyBuka.NaibuID = newNaibuID
            ' For example, if StartYmd is lower than the start text, CompareTo is positive and the
            ' row is opened; if StartYmd is higher, the row keeps it.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyBuka.StartYmd) >= 0 Then
                rowM_NkyBuka.StartYmd = "00000000"
            End If
            rowM_NkyBuka.LastUpdateUserID = usercontext.User.UserID
            ' Each row gets its own DateTime.Now reading.
            rowM_NkyBuka.LastUpdateTime = DateTime.Now
        Next

        ' The second filter finds old rows by NaibuID alone; no date test is involved.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyBukaData.M_NkyBukaRow
        Dim deleteRow As NkyBukaData.M_NkyBukaRow
        deleteRows = ds.M_NkyBuka.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Leaves only newNaibuID rows, all marked Unchanged.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 役職マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>役職マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateYakushoku(ByVal usercontext As UserContextData, _
                                     ByVal ds As NkyYakushokuData, _
                                     ByVal komonsakiDs As KomonsakiSelectData, _
                                     ByVal newNaibuID As Integer, _
                                     ByVal newFromJigyoNendo As Date _
                                     ) As NkyYakushokuData

        ' Cutoff for M_NkyYakushoku, built from the new start date in yyyyMMdd form.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyYakushoku() As NkyYakushokuData.M_NkyYakushokuRow
        Dim rowM_NkyYakushoku As NkyYakushokuData.M_NkyYakushokuRow
        ' Rows are taken in the order Select returns them; the processing does not depend on that
        ' order.
        rowsM_NkyYakushoku = ds.M_NkyYakushoku.Select(CurrentInfo)
        For Each rowM_NkyYakushoku In rowsM_NkyYakushoku
            ' After this assignment the row is no longer matched by the delete filter.
            rowM_NkyYakushoku.NaibuID = newNaibuID
            ' Rows already starting at '00000000' compare positive and are simply set to the same
            ' value again.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyYakushoku.StartYmd) >= 0 Then
                rowM_NkyYakushoku.StartYmd = "00000000"
            End If
            rowM_NkyYakushoku.LastUpdateUserID = usercontext.User.UserID
            rowM_NkyYakushoku.LastUpdateTime = DateTime.Now
        Next

        ' Catches every row not moved by the loop, including those whose EndYmd fell before the
        ' new start.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyYakushokuData.M_NkyYakushokuRow
        Dim deleteRow As NkyYakushokuData.M_NkyYakushokuRow
        deleteRows = ds.M_NkyYakushoku.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the deletions and clears row states for the whole DataSet.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 市町村マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択データ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>市町村マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateShichoson(ByVal usercontext As UserContextData, _
                                     ByVal ds As NkyShichosonData, _
                                     ByVal komonsakiDs As KomonsakiSelectData, _
                                     ByVal newNaibuID As Integer, _
                                     ByVal newFromJigyoNendo As Date _
                                     ) As NkyShichosonData

        ' Same cutoff for M_NkyShichoson; the boundary day is inclusive.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShichoson() As NkyShichosonData.M_NkyShichosonRow
        Dim rowM_NkyShichoson As NkyShichosonData.M_NkyShichosonRow
        ' Only rows matching the EndYmd test get the new ID and the audit stamp.
        rowsM_NkyShichoson = ds.M_NkyShichoson.Select(CurrentInfo)
        For Each rowM_NkyShichoson In rowsM_NkyShichoson
            rowM_NkyShichoson.NaibuID = newNaibuID
            ' A row that begins within the new year, after its start, keeps its StartYmd, so its
            ' order relative to earlier rows for the same item is unchanged.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShichoson.StartYmd) >= 0 Then
                rowM_NkyShichoson.StartYmd = "00000000"
            End If
            rowM_NkyShichoson.LastUpdateUserID = usercontext.User.UserID
            ' Audit time is local DateTime.Now, assigned per row.
            rowM_NkyShichoson.LastUpdateTime = DateTime.Now
        Next

        ' Rows not re-keyed are the ones removed; the order of the two passes is what makes this
        ' work.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShichosonData.M_NkyShichosonRow
        Dim deleteRow As NkyShichosonData.M_NkyShichosonRow
        deleteRows = ds.M_NkyShichoson.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' The table now holds only the carried M_NkyShichoson rows, with no pending changes.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 振込銀行マスタ
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">コピー元データセット</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>振込銀行マスタデータセット</returns>
    ''' <remarks></remarks>
    Private Function CreateFurikomiBank(ByVal usercontext As UserContextData, _
                                        ByVal ds As NkyFurikomiBankData, _
                                        ByVal komonsakiDs As KomonsakiSelectData, _
                                        ByVal newNaibuID As Integer, _
                                        ByVal newFromJigyoNendo As Date _
                                        ) As NkyFurikomiBankData
        ' Rows of M_NkyFurikomiBank still in force on the new start are selected here.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyFurikomiBank() As NkyFurikomiBankData.M_NkyFurikomiBankRow
        Dim rowM_NkyFurikomiBank As NkyFurikomiBankData.M_NkyFurikomiBankRow
        ' Without a match, nothing is re-keyed and the delete pass below clears every row with
        ' another NaibuID.
        rowsM_NkyFurikomiBank = ds.M_NkyFurikomiBank.Select(CurrentInfo)
        For Each rowM_NkyFurikomiBank In rowsM_NkyFurikomiBank
            rowM_NkyFurikomiBank.NaibuID = newNaibuID
            ' The inclusive comparison opens a row whose StartYmd equals the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyFurikomiBank.StartYmd) >= 0 Then
                rowM_NkyFurikomiBank.StartYmd = "00000000"
            End If
            rowM_NkyFurikomiBank.LastUpdateUserID = usercontext.User.UserID
            ' Stamped only on carried rows.
            rowM_NkyFurikomiBank.LastUpdateTime = DateTime.Now
        Next

        ' The delete filter compares NaibuID numerically against newNaibuID.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyFurikomiBankData.M_NkyFurikomiBankRow
        Dim deleteRow As NkyFurikomiBankData.M_NkyFurikomiBankRow
        deleteRows = ds.M_NkyFurikomiBank.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Nothing is sent to the database; the caller receives the trimmed DataSet.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 振込銀行支店マスタデータコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">振込銀行支店マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>振込銀行支店マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateBankShiten(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyBankShitenData, _
                                      ByVal komonsakiDs As KomonsakiSelectData, _
                                      ByVal newNaibuID As Integer, _
                                      ByVal newFromJigyoNendo As Date _
                                      ) As NkyBankShitenData
        ' Cutoff for M_NkyBankShiten, identical in form to the other master copies.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyBankShiten() As NkyBankShitenData.M_NkyBankShitenRow
        Dim rowM_NkyBankShiten As NkyBankShitenData.M_NkyBankShitenRow
        ' Select builds its snapshot before any row is touched.
        rowsM_NkyBankShiten = ds.M_NkyBankShiten.Select(CurrentInfo)
        For Each rowM_NkyBankShiten In rowsM_NkyBankShiten
            rowM_NkyBankShiten.NaibuID = newNaibuID
            ' Rows that started on or before the new start are opened to '00000000'; the others
            ' keep their later date.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyBankShiten.StartYmd) >= 0 Then
                rowM_NkyBankShiten.StartYmd = "00000000"
            End If
            rowM_NkyBankShiten.LastUpdateUserID = usercontext.User.UserID
            ' Each carried row gets the current local time.
            rowM_NkyBankShiten.LastUpdateTime = DateTime.Now
        Next

        ' Matches the rows left with an old NaibuID, mostly those that ended before the new start.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyBankShitenData.M_NkyBankShitenRow
        Dim deleteRow As NkyBankShitenData.M_NkyBankShitenRow
        deleteRows = ds.M_NkyBankShiten.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Drops rows marked Deleted and sets every other row to Unchanged.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 使用銀行マスタデータコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">使用銀行マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>使用銀行マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateShiyouBank(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyShiyouBankData, _
                                      ByVal komonsakiDs As KomonsakiSelectData, _
                                      ByVal newNaibuID As Integer, _
                                      ByVal newFromJigyoNendo As Date _
                                      ) As NkyShiyouBankData

        ' M_NkyShiyouBank rows count as current when EndYmd is on or after the new start text.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShiyouBank() As NkyShiyouBankData.M_NkyShiyouBankRow
        Dim rowM_NkyShiyouBank As NkyShiyouBankData.M_NkyShiyouBankRow
        ' Multiple rows per bank entry can be selected; each is handled separately.
        rowsM_NkyShiyouBank = ds.M_NkyShiyouBank.Select(CurrentInfo)
        For Each rowM_NkyShiyouBank In rowsM_NkyShiyouBank
            rowM_NkyShiyouBank.NaibuID = newNaibuID
            ' The comparison is plain text order of eight digits, which here matches date order.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShiyouBank.StartYmd) >= 0 Then
                rowM_NkyShiyouBank.StartYmd = "00000000"
            End If
            rowM_NkyShiyouBank.LastUpdateUserID = usercontext.User.UserID
            ' Timestamp assigned per row from DateTime.Now.
            rowM_NkyShiyouBank.LastUpdateTime = DateTime.Now
        Next

        ' Must come after the loop; otherwise every row would still hold its old NaibuID and be
        ' removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShiyouBankData.M_NkyShiyouBankRow
        Dim deleteRow As NkyShiyouBankData.M_NkyShiyouBankRow
        deleteRows = ds.M_NkyShiyouBank.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Accepts changes for every table in ds, not just M_NkyShiyouBank.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' カレンダーマスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">カレンダーマスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択データ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>カレンダーマスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateCalender(ByVal usercontext As UserContextData, _
                                    ByVal ds As NkyCalenderData, _
                                    ByVal komonsakiDs As KomonsakiSelectData, _
                                    ByVal newNaibuID As Integer, _
                                    ByVal newFromJigyoNendo As Date _
                                    ) As NkyCalenderData

        ' Cutoff for M_NkyCalender rows, built the same way as for the other masters.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyCalender() As NkyCalenderData.M_NkyCalenderRow
        Dim rowM_NkyCalender As NkyCalenderData.M_NkyCalenderRow
        ' An empty selection leaves the table with only rows that already held newNaibuID.
        rowsM_NkyCalender = ds.M_NkyCalender.Select(CurrentInfo)
        For Each rowM_NkyCalender In rowsM_NkyCalender
            rowM_NkyCalender.NaibuID = newNaibuID
            ' A row that starts on the new start day compares equal and is opened.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyCalender.StartYmd) >= 0 Then
                rowM_NkyCalender.StartYmd = "00000000"
            End If
            rowM_NkyCalender.LastUpdateUserID = usercontext.User.UserID
            ' Local time, stamped once for each carried row.
            rowM_NkyCalender.LastUpdateTime = DateTime.Now
        Next

        ' Removes rows that did not pass the EndYmd test.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyCalenderData.M_NkyCalenderRow
        Dim deleteRow As NkyCalenderData.M_NkyCalenderRow
        deleteRows = ds.M_NkyCalender.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Commits the in-memory changes; the DataSet is handed back unsaved.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与支給日マスタ情報の作成
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与支給日マスタ情報</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与支給日マスタ情報</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoShikyubi(ByVal usercontext As UserContextData, _
                                         ByVal ds As NkyKyuyoShikyubiData, _
                                         ByVal komonsakiDs As KomonsakiSelectData, _
                                         ByVal newNaibuID As Integer, _
                                         ByVal newFromJigyoNendo As Date _
                                         ) As NkyKyuyoShikyubiData

        ' Same cutoff as the other copies, applied to M_NkyKyuyoShikyubi.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoShikyubi() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
        Dim rowM_NkyKyuyoShikyubi As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
        ' Each selected row gets the shared re-key and StartYmd rule, followed by the Shikyubi and
        ' InputFlg adjustments below.
        rowsM_NkyKyuyoShikyubi = ds.M_NkyKyuyoShikyubi.Select(CurrentInfo)
        For Each rowM_NkyKyuyoShikyubi In rowsM_NkyKyuyoShikyubi
            rowM_NkyKyuyoShikyubi.NaibuID = newNaibuID
            ' Rows started on or before the new start are opened to '00000000'.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoShikyubi.StartYmd) >= 0 Then
                rowM_NkyKyuyoShikyubi.StartYmd = "00000000"
            End If
            ' Guarded so rows without a Shikyubi keep DBNull; reading the typed Shikyubi property
            ' on such a row is skipped.
            If Not (rowM_NkyKyuyoShikyubi.IsShikyubiNull) Then
                ' AddYears(1) keeps month and day; a 29 February value becomes 28 February,
                ' because the next year has no such day.
                rowM_NkyKyuyoShikyubi.Shikyubi = rowM_NkyKyuyoShikyubi.Shikyubi.AddYears(1)
            End If
            ' Only the row with Tsuki 1 gets InputFlg True; for example Tsuki 1 gives True and
            ' Tsuki 2 through 12 give False.
            If rowM_NkyKyuyoShikyubi.Tsuki = 1 Then
                rowM_NkyKyuyoShikyubi.InputFlg = True
            Else
                ' Any earlier InputFlg value is overwritten, so no flag survives from the source
                ' rows.
                rowM_NkyKyuyoShikyubi.InputFlg = False
            End If
            ' Stamped after the date and flag changes on each carried row.
            rowM_NkyKyuyoShikyubi.LastUpdateUserID = usercontext.User.UserID
            rowM_NkyKyuyoShikyubi.LastUpdateTime = DateTime.Now
        Next

        ' Rows whose EndYmd is before the new start keep their old NaibuID and are removed here,
        ' so their Shikyubi is never shifted.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
        Dim deleteRow As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
        deleteRows = ds.M_NkyKyuyoShikyubi.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' The shifted dates and flags are accepted, leaving no pending change marks.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 賞与支給日マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">賞与支給日マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>賞与支給日マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateShoyoShikyubi(ByVal usercontext As UserContextData, _
                                         ByVal ds As NkyShoyoShikyubiData, _
                                         ByVal komonsakiDs As KomonsakiSelectData, _
                                         ByVal newNaibuID As Integer, _
                                         ByVal newFromJigyoNendo As Date _
                                         ) As NkyShoyoShikyubiData

        ' Cutoff for M_NkyShoyoShikyubi, same form as its Kyuyo counterpart.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShoyoShikyubi() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
        Dim rowM_NkyShoyoShikyubi As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
        ' The selected rows get the shared rule plus a Shikyubi shift and a flag reset.
        rowsM_NkyShoyoShikyubi = ds.M_NkyShoyoShikyubi.Select(CurrentInfo)
        For Each rowM_NkyShoyoShikyubi In rowsM_NkyShoyoShikyubi
            rowM_NkyShoyoShikyubi.NaibuID = newNaibuID
            ' Inclusive: a row starting exactly on the new start day is opened.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShoyoShikyubi.StartYmd) >= 0 Then
                rowM_NkyShoyoShikyubi.StartYmd = "00000000"
            End If
            ' A DBNull Shikyubi is left as is; only filled dates move.
            If Not (rowM_NkyShoyoShikyubi.IsShikyubiNull) Then
                ' Moves the date forward by one calendar year; a leap-day value lands on 28
                ' February.
                rowM_NkyShoyoShikyubi.Shikyubi = rowM_NkyShoyoShikyubi.Shikyubi.AddYears(1)
            End If
            ' The flag here depends on Kai rather than Tsuki: only Kai 1 is True, and Kai 2 or
            ' higher is False.
            If rowM_NkyShoyoShikyubi.Kai = 1 Then
                rowM_NkyShoyoShikyubi.InputFlg = True
            Else
                rowM_NkyShoyoShikyubi.InputFlg = False
            End If
            ' Stamp applied to every carried row, flagged or not.
            rowM_NkyShoyoShikyubi.LastUpdateUserID = usercontext.User.UserID
            rowM_NkyShoyoShikyubi.LastUpdateTime = DateTime.Now
        Next

        ' Rows not re-keyed above are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
        Dim deleteRow As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
        deleteRows = ds.M_NkyShoyoShikyubi.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the trimmed and adjusted table.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' フリー見出しマスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">フリー見出しマスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>フリー見出しマスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateFreeMidashi(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyFreeMidashiData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyFreeMidashiData

        ' M_NkyFreeMidashi rows are kept when EndYmd is on or after the new start.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyFreeMidashi() As NkyFreeMidashiData.M_NkyFreeMidashiRow
        Dim rowM_NkyFreeMidashi As NkyFreeMidashiData.M_NkyFreeMidashiRow
        ' Snapshot array; iterating it is unaffected by the NaibuID changes.
        rowsM_NkyFreeMidashi = ds.M_NkyFreeMidashi.Select(CurrentInfo)
        For Each rowM_NkyFreeMidashi In rowsM_NkyFreeMidashi
            rowM_NkyFreeMidashi.NaibuID = newNaibuID
            ' Rows that began on or before the new start lose their original StartYmd in favour of
            ' '00000000'.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyFreeMidashi.StartYmd) >= 0 Then
                rowM_NkyFreeMidashi.StartYmd = "00000000"
            End If
            rowM_NkyFreeMidashi.LastUpdateUserID = usercontext.User.UserID
            ' Timestamp per row.
            rowM_NkyFreeMidashi.LastUpdateTime = DateTime.Now
        Next

        ' The delete pass catches rows left with any other NaibuID.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyFreeMidashiData.M_NkyFreeMidashiRow
        Dim deleteRow As NkyFreeMidashiData.M_NkyFreeMidashiRow
        deleteRows = ds.M_NkyFreeMidashi.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Deleted rows are physically removed at this point.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' フリー項目マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">フリー項目マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>フリー項目マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateFreeKoumoku(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyFreeKoumokuData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyFreeKoumokuData

        ' Cutoff for M_NkyFreeKoumoku built from the new start date.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyFreeKoumoku() As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
        Dim rowM_NkyFreeKoumoku As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
        ' Only these rows move to the new record; the rest are deleted below.
        rowsM_NkyFreeKoumoku = ds.M_NkyFreeKoumoku.Select(CurrentInfo)
        For Each rowM_NkyFreeKoumoku In rowsM_NkyFreeKoumoku
            rowM_NkyFreeKoumoku.NaibuID = newNaibuID
            ' Equal start dates compare as 0 and count as already started.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyFreeKoumoku.StartYmd) >= 0 Then
                rowM_NkyFreeKoumoku.StartYmd = "00000000"
            End If
            rowM_NkyFreeKoumoku.LastUpdateUserID = usercontext.User.UserID
            ' Local time, read separately for each row.
            rowM_NkyFreeKoumoku.LastUpdateTime = DateTime.Now
        Next

        ' Relies on the loop having assigned newNaibuID to every row that should stay.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
        Dim deleteRow As NkyFreeKoumokuData.M_NkyFreeKoumokuRow
        deleteRows = ds.M_NkyFreeKoumoku.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Leaves the remaining rows Unchanged.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　勤怠項目マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　勤怠項目マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　勤怠項目マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoKintai(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyKyuyoKintaiData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyKyuyoKintaiData

        ' Same cutoff for M_NkyKyuyoKintai; a row ending on the new start day is kept.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoKintai() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
        Dim rowM_NkyKyuyoKintai As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
        ' Empty result: no row is re-keyed, and the delete pass removes every row with another
        ' NaibuID.
        rowsM_NkyKyuyoKintai = ds.M_NkyKyuyoKintai.Select(CurrentInfo)
        For Each rowM_NkyKyuyoKintai In rowsM_NkyKyuyoKintai
            rowM_NkyKyuyoKintai.NaibuID = newNaibuID
            ' Only rows whose StartYmd is not after the new start are opened.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoKintai.StartYmd) >= 0 Then
                rowM_NkyKyuyoKintai.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoKintai.LastUpdateUserID = usercontext.User.UserID
            ' Stamped only on rows carried forward.
            rowM_NkyKyuyoKintai.LastUpdateTime = DateTime.Now
        Next

        ' Runs over the whole table after the loop has finished.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
        Dim deleteRow As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow
        deleteRows = ds.M_NkyKyuyoKintai.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' AcceptChanges covers every table of ds.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　単価項目マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　単価項目マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns> 給与　単価項目マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoTanka(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyKyuyoTankaData, _
                                      ByVal komonsakiDs As KomonsakiSelectData, _
                                      ByVal newNaibuID As Integer, _
                                      ByVal newFromJigyoNendo As Date _
                                      ) As NkyKyuyoTankaData

        ' Cutoff for M_NkyKyuyoTanka; only EndYmd is tested.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoTanka() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
        Dim rowM_NkyKyuyoTanka As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
        ' Rows starting after the new start are still selected as long as they have not ended.
        rowsM_NkyKyuyoTanka = ds.M_NkyKyuyoTanka.Select(CurrentInfo)
        For Each rowM_NkyKyuyoTanka In rowsM_NkyKyuyoTanka
            rowM_NkyKyuyoTanka.NaibuID = newNaibuID
            ' Those later-starting rows keep their date; rows that started earlier are opened.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoTanka.StartYmd) >= 0 Then
                rowM_NkyKyuyoTanka.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoTanka.LastUpdateUserID = usercontext.User.UserID
            ' Each carried row gets DateTime.Now.
            rowM_NkyKyuyoTanka.LastUpdateTime = DateTime.Now
        Next

        ' Removes what the loop did not move.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
        Dim deleteRow As NkyKyuyoTankaData.M_NkyKyuyoTankaRow
        deleteRows = ds.M_NkyKyuyoTanka.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Commits the in-memory trim.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　支給項目マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　支給項目マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　支給項目マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoShikyu(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyKyuyoShikyuData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyKyuyoShikyuData

        ' Cutoff for M_NkyKyuyoShikyu, inclusive of the new start day.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoShikyu() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        Dim rowM_NkyKyuyoShikyu As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        ' Select snapshot; rows changed in the loop stay in the array.
        rowsM_NkyKyuyoShikyu = ds.M_NkyKyuyoShikyu.Select(CurrentInfo)
        For Each rowM_NkyKyuyoShikyu In rowsM_NkyKyuyoShikyu
            rowM_NkyKyuyoShikyu.NaibuID = newNaibuID
            ' Text comparison of eight digits decides whether the start is opened.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoShikyu.StartYmd) >= 0 Then
                rowM_NkyKyuyoShikyu.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoShikyu.LastUpdateUserID = usercontext.User.UserID
            ' Audit time on each carried row.
            rowM_NkyKyuyoShikyu.LastUpdateTime = DateTime.Now
        Next

        ' Rows left with an old NaibuID are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        Dim deleteRow As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow
        deleteRows = ds.M_NkyKyuyoShikyu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Deletions become final and every row state is reset.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 給与　控除項目マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　控除項目マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　控除項目マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoKojo(ByVal usercontext As UserContextData, _
                                     ByVal ds As NkyKyuyoKojoData, _
                                     ByVal komonsakiDs As KomonsakiSelectData, _
                                     ByVal newNaibuID As Integer, _
                                     ByVal newFromJigyoNendo As Date _
                                     ) As NkyKyuyoKojoData

        ' Same EndYmd cutoff, now on M_NkyKyuyoKojo.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoKojo() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim rowM_NkyKyuyoKojo As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        ' Each matching row is handled independently.
        rowsM_NkyKyuyoKojo = ds.M_NkyKyuyoKojo.Select(CurrentInfo)
        For Each rowM_NkyKyuyoKojo In rowsM_NkyKyuyoKojo
            rowM_NkyKyuyoKojo.NaibuID = newNaibuID
            ' Opens the start of rows already in force on the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoKojo.StartYmd) >= 0 Then
                rowM_NkyKyuyoKojo.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoKojo.LastUpdateUserID = usercontext.User.UserID
            ' Stamped per row.
            rowM_NkyKyuyoKojo.LastUpdateTime = DateTime.Now
        Next

        ' The filter depends on the re-keying above.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        Dim deleteRow As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
        deleteRows = ds.M_NkyKyuyoKojo.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Leaves only carried rows, all Unchanged.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　その他項目マスタのコピー
    ''' </summary>
    ''' <param name="ds">給与　その他項目マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　その他項目マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoSonota(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyKyuyoSonotaData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyKyuyoSonotaData

        ' M_NkyKyuyoSonota rows pass when EndYmd is at or after the new start.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoSonota() As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
        Dim rowM_NkyKyuyoSonota As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
        ' With no match, the loop is skipped and the delete pass clears the table of other
        ' NaibuIDs.
        rowsM_NkyKyuyoSonota = ds.M_NkyKyuyoSonota.Select(CurrentInfo)
        For Each rowM_NkyKyuyoSonota In rowsM_NkyKyuyoSonota
            rowM_NkyKyuyoSonota.NaibuID = newNaibuID
            ' Inclusive test: equal dates open the row.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoSonota.StartYmd) >= 0 Then
                rowM_NkyKyuyoSonota.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoSonota.LastUpdateUserID = usercontext.User.UserID
            ' Local timestamp per row.
            rowM_NkyKyuyoSonota.LastUpdateTime = DateTime.Now
        Next

        ' Second pass over the full table.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
        Dim deleteRow As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
        deleteRows = ds.M_NkyKyuyoSonota.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises deletions in memory only.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　有給集計項目マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　有給集計項目マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択データ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　有給集計項目マスタデータ</returns>
    ''' <remarks></remarks>
    Friend Function CreateKyuyoYuukyu(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyKyuyoYuukyuData, _
                                      ByVal komonsakiDs As KomonsakiSelectData, _
                                      ByVal newNaibuID As Integer, _
                                      ByVal newFromJigyoNendo As Date _
                                      ) As NkyKyuyoYuukyuData

        ' This copy is Friend rather than Private, so other code in the same assembly can call it;
        ' the body follows the shared rule.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoYuukyu() As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow
        Dim rowM_NkyKyuyoYuukyu As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow
        ' Snapshot of M_NkyKyuyoYuukyu rows still in force.
        rowsM_NkyKyuyoYuukyu = ds.M_NkyKyuyoYuukyu.Select(CurrentInfo)
        For Each rowM_NkyKyuyoYuukyu In rowsM_NkyKyuyoYuukyu
            rowM_NkyKyuyoYuukyu.NaibuID = newNaibuID
            ' Rows that began on or before the new start are opened; later ones keep their date.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoYuukyu.StartYmd) >= 0 Then
                rowM_NkyKyuyoYuukyu.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoYuukyu.LastUpdateUserID = usercontext.User.UserID
            ' Stamped on each carried row.
            rowM_NkyKyuyoYuukyu.LastUpdateTime = DateTime.Now
        Next

        ' Rows not moved above are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow
        Dim deleteRow As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow
        deleteRows = ds.M_NkyKyuyoYuukyu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Accepts every change in ds.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　項目属性設定マスタデータのコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　項目属性設定マスタデータ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　項目属性設定マスタデータ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoKoumokuZokusei(ByVal usercontext As UserContextData, _
                                               ByVal ds As NkyKyuyoKoumokuZokuseiData, _
                                               ByVal komonsakiDs As KomonsakiSelectData, _
                                               ByVal newNaibuID As Integer, _
                                               ByVal newFromJigyoNendo As Date _
                                               ) As NkyKyuyoKoumokuZokuseiData

        ' Cutoff for M_NkyKyuyoKoumokuZokusei.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoKoumokuZokusei() As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow
        Dim rowM_NkyKyuyoKoumokuZokusei As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow
        ' The selection ignores StartYmd, so future-dated rows are carried as well.
        rowsM_NkyKyuyoKoumokuZokusei = ds.M_NkyKyuyoKoumokuZokusei.Select(CurrentInfo)
        For Each rowM_NkyKyuyoKoumokuZokusei In rowsM_NkyKyuyoKoumokuZokusei
            rowM_NkyKyuyoKoumokuZokusei.NaibuID = newNaibuID
            ' Equal or earlier start: opened to '00000000'.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoKoumokuZokusei.StartYmd) >= 0 Then
                rowM_NkyKyuyoKoumokuZokusei.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoKoumokuZokusei.LastUpdateUserID = usercontext.User.UserID
            ' Per-row DateTime.Now.
            rowM_NkyKyuyoKoumokuZokusei.LastUpdateTime = DateTime.Now
        Next

        ' Removes the rows the loop did not re-key.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow
        Dim deleteRow As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow
        deleteRows = ds.M_NkyKyuyoKoumokuZokusei.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Physical removal and state reset happen here.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　計算式設定のコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　計算式設定データ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　計算式設定データ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoKeisanShiki(ByVal usercontext As UserContextData, _
                                            ByVal ds As NkyKyuyoKeisanShikiData, _
                                            ByVal komonsakiDs As KomonsakiSelectData, _
                                            ByVal newNaibuID As Integer, _
                                            ByVal newFromJigyoNendo As Date _
                                            ) As NkyKyuyoKeisanShikiData

        ' Same cutoff for M_NkyKyuyoKeisanShiki.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoKeisanShiki() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
        Dim rowM_NkyKyuyoKeisanShiki As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
        ' Empty selection leaves only rows that already held newNaibuID.
        rowsM_NkyKyuyoKeisanShiki = ds.M_NkyKyuyoKeisanShiki.Select(CurrentInfo)
        For Each rowM_NkyKyuyoKeisanShiki In rowsM_NkyKyuyoKeisanShiki
            rowM_NkyKyuyoKeisanShiki.NaibuID = newNaibuID
            ' The StartYmd rule is the same as for the other tables.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoKeisanShiki.StartYmd) >= 0 Then
                rowM_NkyKyuyoKeisanShiki.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoKeisanShiki.LastUpdateUserID = usercontext.User.UserID
            ' Audit stamp on carried rows.
            rowM_NkyKyuyoKeisanShiki.LastUpdateTime = DateTime.Now
        Next

        ' The delete filter uses NaibuID only.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
        Dim deleteRow As NkyKyuyoKeisanShikiData.M_NkyKyuyoKeisanShikiRow
        deleteRows = ds.M_NkyKyuyoKeisanShiki.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Commits in memory; nothing is saved.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　計算内訳設定のコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　計算内訳設定データ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　計算内訳設定データ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoKeisanUchiwake(ByVal usercontext As UserContextData, _
                                               ByVal ds As NkyKyuyoKeisanUchiwakeData, _
                                               ByVal komonsakiDs As KomonsakiSelectData, _
                                               ByVal newNaibuID As Integer, _
                                               ByVal newFromJigyoNendo As Date _
                                               ) As NkyKyuyoKeisanUchiwakeData

        ' Cutoff for M_NkyKyuyoKeisanUchiwake rows.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoKeisanUchiwake() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        Dim rowM_NkyKyuyoKeisanUchiwake As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        ' Rows are processed in Select order; the result does not depend on it.
        rowsM_NkyKyuyoKeisanUchiwake = ds.M_NkyKyuyoKeisanUchiwake.Select(CurrentInfo)
        For Each rowM_NkyKyuyoKeisanUchiwake In rowsM_NkyKyuyoKeisanUchiwake
            rowM_NkyKyuyoKeisanUchiwake.NaibuID = newNaibuID
            ' Opened when the row started on or before the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoKeisanUchiwake.StartYmd) >= 0 Then
                rowM_NkyKyuyoKeisanUchiwake.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoKeisanUchiwake.LastUpdateUserID = usercontext.User.UserID
            ' Per-row local timestamp.
            rowM_NkyKyuyoKeisanUchiwake.LastUpdateTime = DateTime.Now
        Next

        ' Rows still holding another NaibuID are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        Dim deleteRow As NkyKyuyoKeisanUchiwakeData.M_NkyKyuyoKeisanUchiwakeRow
        deleteRows = ds.M_NkyKyuyoKeisanUchiwake.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Leaves only carried rows in the Unchanged state.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　計算表設定のコピー
    ''' </summary>
    ''' <param name="usercontext">ユーザコンテキスト情報</param>
    ''' <param name="ds">給与　計算表設定データ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newNaibuID">新しい内部ID</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　計算表設定データ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoKeisanTable(ByVal usercontext As UserContextData, _
                                            ByVal ds As NkyKyuyoKeisanTableData, _
                                            ByVal komonsakiDs As KomonsakiSelectData, _
                                            ByVal newNaibuID As Integer, _
                                            ByVal newFromJigyoNendo As Date _
                                            ) As NkyKyuyoKeisanTableData

        ' Cutoff for M_NkyKyuyoKeisanTable, inclusive of the boundary day.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoKeisanTable() As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        Dim rowM_NkyKyuyoKeisanTable As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        ' Snapshot taken before any change.
        rowsM_NkyKyuyoKeisanTable = ds.M_NkyKyuyoKeisanTable.Select(CurrentInfo)
        For Each rowM_NkyKyuyoKeisanTable In rowsM_NkyKyuyoKeisanTable
            rowM_NkyKyuyoKeisanTable.NaibuID = newNaibuID
            ' Rows starting later than the new start keep their StartYmd.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoKeisanTable.StartYmd) >= 0 Then
                rowM_NkyKyuyoKeisanTable.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoKeisanTable.LastUpdateUserID = usercontext.User.UserID
            ' Stamped per carried row.
            rowM_NkyKyuyoKeisanTable.LastUpdateTime = DateTime.Now
        Next

        ' Must follow the loop, or every row would be removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        Dim deleteRow As NkyKyuyoKeisanTableData.M_NkyKyuyoKeisanTableRow
        deleteRows = ds.M_NkyKyuyoKeisanTable.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the trimmed table.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 給与　レイアウト設定のコピー
    ''' </summary>
    ''' <param name="ds">給与　レイアウト設定データ</param>
    ''' <param name="komonsakiDs">顧問先選択テータ</param>
    ''' <param name="newFromJigyoNendo">新しい事業年度 開始</param>
    ''' <returns>給与　レイアウト設定データ</returns>
    ''' <remarks></remarks>
    Private Function CreateKyuyoLayout(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyKyuyoLayoutData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyKyuyoLayoutData

        ' Cutoff for M_NkyKyuyoLayout.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKyuyoLayout() As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
        Dim rowM_NkyKyuyoLayout As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
        ' Matching layout rows are moved to the new record; the rest are removed below.
        rowsM_NkyKyuyoLayout = ds.M_NkyKyuyoLayout.Select(CurrentInfo)
        For Each rowM_NkyKyuyoLayout In rowsM_NkyKyuyoLayout
            rowM_NkyKyuyoLayout.NaibuID = newNaibuID
            ' Text comparison of eight-digit dates decides the reset.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKyuyoLayout.StartYmd) >= 0 Then
                rowM_NkyKyuyoLayout.StartYmd = "00000000"
            End If
            rowM_NkyKyuyoLayout.LastUpdateUserID = usercontext.User.UserID
            ' DateTime.Now per row.
            rowM_NkyKyuyoLayout.LastUpdateTime = DateTime.Now
        Next

        ' Picks up rows that failed the EndYmd test.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
        Dim deleteRow As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow
        deleteRows = ds.M_NkyKyuyoLayout.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Accepts all pending changes in ds.
        ds.AcceptChanges()

        Return ds
    End Function


    ''' <summary>
    ''' 賞与　支給項目のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShoyoShikyu(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyShoyoShikyuData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyShoyoShikyuData

        ' Cutoff for M_NkyShoyoShikyu.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShoyoShikyu() As NkyShoyoShikyuData.M_NkyShoyoShikyuRow
        Dim rowM_NkyShoyoShikyu As NkyShoyoShikyuData.M_NkyShoyoShikyuRow
        ' No match means nothing is carried and other NaibuIDs are cleared.
        rowsM_NkyShoyoShikyu = ds.M_NkyShoyoShikyu.Select(CurrentInfo)
        For Each rowM_NkyShoyoShikyu In rowsM_NkyShoyoShikyu
            rowM_NkyShoyoShikyu.NaibuID = newNaibuID
            ' Rows already in force are opened at the front.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShoyoShikyu.StartYmd) >= 0 Then
                rowM_NkyShoyoShikyu.StartYmd = "00000000"
            End If
            rowM_NkyShoyoShikyu.LastUpdateUserID = usercontext.User.UserID
            ' Stamped per row.
            rowM_NkyShoyoShikyu.LastUpdateTime = DateTime.Now
        Next

        ' Rows left behind are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShoyoShikyuData.M_NkyShoyoShikyuRow
        Dim deleteRow As NkyShoyoShikyuData.M_NkyShoyoShikyuRow
        deleteRows = ds.M_NkyShoyoShikyu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Deletions final, states reset.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 賞与　控除項目のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShoyoKojo(ByVal usercontext As UserContextData, _
                                     ByVal ds As NkyShoyoKojoData, _
                                     ByVal komonsakiDs As KomonsakiSelectData, _
                                     ByVal newNaibuID As Integer, _
                                     ByVal newFromJigyoNendo As Date _
                                     ) As NkyShoyoKojoData

        ' Cutoff for M_NkyShoyoKojo.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShoyoKojo() As NkyShoyoKojoData.M_NkyShoyoKojoRow
        Dim rowM_NkyShoyoKojo As NkyShoyoKojoData.M_NkyShoyoKojoRow
        ' Each selected row is re-keyed separately.
        rowsM_NkyShoyoKojo = ds.M_NkyShoyoKojo.Select(CurrentInfo)
        For Each rowM_NkyShoyoKojo In rowsM_NkyShoyoKojo
            rowM_NkyShoyoKojo.NaibuID = newNaibuID
            ' Equal start dates count as started.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShoyoKojo.StartYmd) >= 0 Then
                rowM_NkyShoyoKojo.StartYmd = "00000000"
            End If
            rowM_NkyShoyoKojo.LastUpdateUserID = usercontext.User.UserID
            ' Local timestamp.
            rowM_NkyShoyoKojo.LastUpdateTime = DateTime.Now
        Next

        ' Second pass over the whole table.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShoyoKojoData.M_NkyShoyoKojoRow
        Dim deleteRow As NkyShoyoKojoData.M_NkyShoyoKojoRow
        deleteRows = ds.M_NkyShoyoKojo.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' In-memory commit only.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 賞与　その他項目のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShoyoSonota(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyShoyoSonotaData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyShoyoSonotaData

        ' Cutoff for M_NkyShoyoSonota.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShoyoSonota() As NkyShoyoSonotaData.M_NkyShoyoSonotaRow
        Dim rowM_NkyShoyoSonota As NkyShoyoSonotaData.M_NkyShoyoSonotaRow
        ' Snapshot; the loop does not change its contents.
        rowsM_NkyShoyoSonota = ds.M_NkyShoyoSonota.Select(CurrentInfo)
        For Each rowM_NkyShoyoSonota In rowsM_NkyShoyoSonota
            rowM_NkyShoyoSonota.NaibuID = newNaibuID
            ' Opens rows that began on or before the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShoyoSonota.StartYmd) >= 0 Then
                rowM_NkyShoyoSonota.StartYmd = "00000000"
            End If
            rowM_NkyShoyoSonota.LastUpdateUserID = usercontext.User.UserID
            ' Per-row audit time.
            rowM_NkyShoyoSonota.LastUpdateTime = DateTime.Now
        Next

        ' Removes rows the loop did not move.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShoyoSonotaData.M_NkyShoyoSonotaRow
        Dim deleteRow As NkyShoyoSonotaData.M_NkyShoyoSonotaRow
        deleteRows = ds.M_NkyShoyoSonota.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Leaves carried rows only.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 賞与　項目属性設定のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShoyoKoumokuZokusei(ByVal usercontext As UserContextData, _
                                               ByVal ds As NkyShoyoKoumokuZokuseiData, _
                                               ByVal komonsakiDs As KomonsakiSelectData, _
                                               ByVal newNaibuID As Integer, _
                                               ByVal newFromJigyoNendo As Date _
                                               ) As NkyShoyoKoumokuZokuseiData

        ' Cutoff for M_NkyShoyoKoumokuZokusei.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShoyoKoumokuZokusei() As NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow
        Dim rowM_NkyShoyoKoumokuZokusei As NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow
        ' Future-dated rows that have not ended are also selected.
        rowsM_NkyShoyoKoumokuZokusei = ds.M_NkyShoyoKoumokuZokusei.Select(CurrentInfo)
        For Each rowM_NkyShoyoKoumokuZokusei In rowsM_NkyShoyoKoumokuZokusei
            rowM_NkyShoyoKoumokuZokusei.NaibuID = newNaibuID
            ' They keep their StartYmd, because the comparison is negative for them.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShoyoKoumokuZokusei.StartYmd) >= 0 Then
                rowM_NkyShoyoKoumokuZokusei.StartYmd = "00000000"
            End If
            rowM_NkyShoyoKoumokuZokusei.LastUpdateUserID = usercontext.User.UserID
            ' Stamp per carried row.
            rowM_NkyShoyoKoumokuZokusei.LastUpdateTime = DateTime.Now
        Next

        ' Depends on the re-keying having run first.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow
        Dim deleteRow As NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow
        deleteRows = ds.M_NkyShoyoKoumokuZokusei.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Final removal of deleted rows.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 賞与　台帳レイアウト設定のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShoyoLayout(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyShoyoLayoutData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyShoyoLayoutData

        ' Cutoff for M_NkyShoyoLayout.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShoyoLayout() As NkyShoyoLayoutData.M_NkyShoyoLayoutRow
        Dim rowM_NkyShoyoLayout As NkyShoyoLayoutData.M_NkyShoyoLayoutRow
        ' Empty selection leaves only rows that already held newNaibuID.
        rowsM_NkyShoyoLayout = ds.M_NkyShoyoLayout.Select(CurrentInfo)
        For Each rowM_NkyShoyoLayout In rowsM_NkyShoyoLayout
            rowM_NkyShoyoLayout.NaibuID = newNaibuID
            ' Inclusive comparison opens rows starting on the boundary day.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShoyoLayout.StartYmd) >= 0 Then
                rowM_NkyShoyoLayout.StartYmd = "00000000"
            End If
            rowM_NkyShoyoLayout.LastUpdateUserID = usercontext.User.UserID
            ' DateTime.Now per row.
            rowM_NkyShoyoLayout.LastUpdateTime = DateTime.Now
        Next

        ' Rows with any other NaibuID are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShoyoLayoutData.M_NkyShoyoLayoutRow
        Dim deleteRow As NkyShoyoLayoutData.M_NkyShoyoLayoutRow
        deleteRows = ds.M_NkyShoyoLayout.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' AcceptChanges affects every table in ds.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 帳票設定のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateOutputStyle(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyOutputStyleData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyOutputStyleData

        ' Cutoff for M_NkyOutputStyle.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyOutputStyle() As NkyOutputStyleData.M_NkyOutputStyleRow
        Dim rowM_NkyOutputStyle As NkyOutputStyleData.M_NkyOutputStyleRow
        ' Matching rows are carried; others are removed later.
        rowsM_NkyOutputStyle = ds.M_NkyOutputStyle.Select(CurrentInfo)
        For Each rowM_NkyOutputStyle In rowsM_NkyOutputStyle
            rowM_NkyOutputStyle.NaibuID = newNaibuID
            ' Earlier or equal starts become '00000000'.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyOutputStyle.StartYmd) >= 0 Then
                rowM_NkyOutputStyle.StartYmd = "00000000"
            End If
            rowM_NkyOutputStyle.LastUpdateUserID = usercontext.User.UserID
            ' Per-row timestamp.
            rowM_NkyOutputStyle.LastUpdateTime = DateTime.Now
        Next

        ' Old-ID rows are picked for deletion.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyOutputStyleData.M_NkyOutputStyleRow
        Dim deleteRow As NkyOutputStyleData.M_NkyOutputStyleRow
        deleteRows = ds.M_NkyOutputStyle.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Commits the trim in memory.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 金種のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateKinshu(ByVal usercontext As UserContextData, _
                                  ByVal ds As NkyKinshuData, _
                                  ByVal komonsakiDs As KomonsakiSelectData, _
                                  ByVal newNaibuID As Integer, _
                                  ByVal newFromJigyoNendo As Date _
                                  ) As NkyKinshuData

        ' Cutoff for M_NkyKinshu.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyKinshu() As NkyKinshuData.M_NkyKinshuRow
        Dim rowM_NkyKinshu As NkyKinshuData.M_NkyKinshuRow
        ' Snapshot of rows still in force.
        rowsM_NkyKinshu = ds.M_NkyKinshu.Select(CurrentInfo)
        For Each rowM_NkyKinshu In rowsM_NkyKinshu
            rowM_NkyKinshu.NaibuID = newNaibuID
            ' Later starts keep their value.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyKinshu.StartYmd) >= 0 Then
                rowM_NkyKinshu.StartYmd = "00000000"
            End If
            rowM_NkyKinshu.LastUpdateUserID = usercontext.User.UserID
            ' Stamped on carried rows.
            rowM_NkyKinshu.LastUpdateTime = DateTime.Now
        Next

        ' Runs over the whole table after the loop.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyKinshuData.M_NkyKinshuRow
        Dim deleteRow As NkyKinshuData.M_NkyKinshuRow
        deleteRows = ds.M_NkyKinshu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises deletions and clears row states.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 項目設定のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateDataKoumoku(ByVal usercontext As UserContextData, _
                                       ByVal ds As NkyDataKoumokuData, _
                                       ByVal komonsakiDs As KomonsakiSelectData, _
                                       ByVal newNaibuID As Integer, _
                                       ByVal newFromJigyoNendo As Date _
                                       ) As NkyDataKoumokuData

        ' Cutoff for M_NkyDataKoumoku.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyDataKoumoku() As NkyDataKoumokuData.M_NkyDataKoumokuRow
        Dim rowM_NkyDataKoumoku As NkyDataKoumokuData.M_NkyDataKoumokuRow
        ' No match skips the loop.
        rowsM_NkyDataKoumoku = ds.M_NkyDataKoumoku.Select(CurrentInfo)
        For Each rowM_NkyDataKoumoku In rowsM_NkyDataKoumoku
            rowM_NkyDataKoumoku.NaibuID = newNaibuID
            ' Shared StartYmd rule.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyDataKoumoku.StartYmd) >= 0 Then
                rowM_NkyDataKoumoku.StartYmd = "00000000"
            End If
            rowM_NkyDataKoumoku.LastUpdateUserID = usercontext.User.UserID
            ' Per-row DateTime.Now.
            rowM_NkyDataKoumoku.LastUpdateTime = DateTime.Now
        Next

        ' Rows not re-keyed are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyDataKoumokuData.M_NkyDataKoumokuRow
        Dim deleteRow As NkyDataKoumokuData.M_NkyDataKoumokuRow
        deleteRows = ds.M_NkyDataKoumoku.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Leaves carried rows Unchanged.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 一覧表作成のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateDataList(ByVal usercontext As UserContextData, _
                                    ByVal ds As NkyDataListData, _
                                    ByVal komonsakiDs As KomonsakiSelectData, _
                                    ByVal newNaibuID As Integer, _
                                    ByVal newFromJigyoNendo As Date _
                                    ) As NkyDataListData

        ' Declared without a value; unlike the dated copies, no EndYmd filter is built.
        Dim CurrentInfo As String

        Dim rowsT_NkyDataList() As NkyDataListData.T_NkyDataListRow
        Dim rowT_NkyDataList As NkyDataListData.T_NkyDataListRow
        ' Select with no expression returns every row of T_NkyDataList, so all rows are carried
        ' regardless of dates.
        rowsT_NkyDataList = ds.T_NkyDataList.Select()
        For Each rowT_NkyDataList In rowsT_NkyDataList
            ' No StartYmd handling here; only NaibuID and the audit fields change.
            rowT_NkyDataList.NaibuID = newNaibuID
            rowT_NkyDataList.LastUpdateUserID = usercontext.User.UserID
            rowT_NkyDataList.LastUpdateTime = DateTime.Now
        Next

        ' Runs after every row has been given newNaibuID.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyDataListData.T_NkyDataListRow
        Dim deleteRow As NkyDataListData.T_NkyDataListRow
        ' Delete pass with the same NaibuID test as the dated copies.
        deleteRows = ds.T_NkyDataList.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Accepts the re-keyed rows for the whole DataSet.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 一覧表作成（明細）のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateDataListMeisai(ByVal usercontext As UserContextData, _
                                          ByVal ds As NkyDataListMeisaiData, _
                                          ByVal komonsakiDs As KomonsakiSelectData, _
                                          ByVal newNaibuID As Integer, _
                                          ByVal newFromJigyoNendo As Date _
                                          ) As NkyDataListMeisaiData

        ' No date filter is prepared for the detail table.
        Dim CurrentInfo As String

        Dim rowsT_NkyDataListMeisai() As NkyDataListMeisaiData.T_NkyDataListMeisaiRow
        Dim rowT_NkyDataListMeisai As NkyDataListMeisaiData.T_NkyDataListMeisaiRow
        ' Every T_NkyDataListMeisai row is taken, whatever its dates.
        rowsT_NkyDataListMeisai = ds.T_NkyDataListMeisai.Select()
        For Each rowT_NkyDataListMeisai In rowsT_NkyDataListMeisai
            ' Only NaibuID and the audit fields are changed; the row's other values are kept.
            rowT_NkyDataListMeisai.NaibuID = newNaibuID
            rowT_NkyDataListMeisai.LastUpdateUserID = usercontext.User.UserID
            rowT_NkyDataListMeisai.LastUpdateTime = DateTime.Now
        Next

        ' Follows the full re-keying loop.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyDataListMeisaiData.T_NkyDataListMeisaiRow
        Dim deleteRow As NkyDataListMeisaiData.T_NkyDataListMeisaiRow
        ' Same NaibuID-based delete pass as elsewhere.
        deleteRows = ds.T_NkyDataListMeisai.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Commits the in-memory result.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員基本情報のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainInfo(ByVal usercontext As UserContextData, _
                                     ByVal ds As NkyShainInfoData, _
                                     ByVal komonsakiDs As KomonsakiSelectData, _
                                     ByVal newNaibuID As Integer, _
                                     ByVal newFromJigyoNendo As Date _
                                     ) As NkyShainInfoData

        ' Cutoff for M_NkyShainInfo rows still in force on the new start.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainInfo() As NkyShainInfoData.M_NkyShainInfoRow
        Dim rowM_NkyShainInfo As NkyShainInfoData.M_NkyShainInfoRow
        ' Each selected row is carried with the added ZennenKanriID step below.
        rowsM_NkyShainInfo = ds.M_NkyShainInfo.Select(CurrentInfo)
        For Each rowM_NkyShainInfo In rowsM_NkyShainInfo
            rowM_NkyShainInfo.NaibuID = newNaibuID
            ' Opened at the front when it began on or before the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainInfo.StartYmd) >= 0 Then
                rowM_NkyShainInfo.StartYmd = "00000000"
            End If
            ' Copies the row's own KanriID into ZennenKanriID, so each carried row keeps the
            ' KanriID it had in the source data.
            rowM_NkyShainInfo.ZennenKanriID = rowM_NkyShainInfo.KanriID
            rowM_NkyShainInfo.LastUpdateUserID = usercontext.User.UserID
            ' Stamped after the KanriID copy.
            rowM_NkyShainInfo.LastUpdateTime = DateTime.Now
        Next

        ' Rows not carried are removed, and their KanriID values are not copied anywhere.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainInfoData.M_NkyShainInfoRow
        Dim deleteRow As NkyShainInfoData.M_NkyShainInfoRow
        deleteRows = ds.M_NkyShainInfo.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the carried rows.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員給与フリー項目のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainFreeKoumoku(ByVal usercontext As UserContextData, _
                                            ByVal ds As NkyShainFreeKoumokuData, _
                                            ByVal komonsakiDs As KomonsakiSelectData, _
                                            ByVal newNaibuID As Integer, _
                                            ByVal newFromJigyoNendo As Date _
                                            ) As NkyShainFreeKoumokuData

        ' Cutoff for M_NkyShainFreeKoumoku.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainFreeKoumoku() As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow
        Dim rowM_NkyShainFreeKoumoku As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow
        ' Snapshot of rows still in force.
        rowsM_NkyShainFreeKoumoku = ds.M_NkyShainFreeKoumoku.Select(CurrentInfo)
        For Each rowM_NkyShainFreeKoumoku In rowsM_NkyShainFreeKoumoku
            rowM_NkyShainFreeKoumoku.NaibuID = newNaibuID
            ' Equal or earlier start: opened.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainFreeKoumoku.StartYmd) >= 0 Then
                rowM_NkyShainFreeKoumoku.StartYmd = "00000000"
            End If
            rowM_NkyShainFreeKoumoku.LastUpdateUserID = usercontext.User.UserID
            ' Per-row timestamp.
            rowM_NkyShainFreeKoumoku.LastUpdateTime = DateTime.Now
        Next

        ' Rows left with old IDs are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow
        Dim deleteRow As NkyShainFreeKoumokuData.M_NkyShainFreeKoumokuRow
        deleteRows = ds.M_NkyShainFreeKoumoku.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' In-memory commit.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員給与支給日のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainKyuyoShikyubi(ByVal usercontext As UserContextData, _
                                              ByVal ds As NkyShainKyuyoShikyubiData, _
                                              ByVal komonsakiDs As KomonsakiSelectData, _
                                              ByVal newNaibuID As Integer, _
                                              ByVal newFromJigyoNendo As Date _
                                              ) As NkyShainKyuyoShikyubiData

        ' Cutoff for M_NkyShainKyuyoShikyubi.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainKyuyoShikyubi() As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        Dim rowM_NkyShainKyuyoShikyubi As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        ' Selected rows get the shared rule plus a date shift and a flag reset.
        rowsM_NkyShainKyuyoShikyubi = ds.M_NkyShainKyuyoShikyubi.Select(CurrentInfo)
        For Each rowM_NkyShainKyuyoShikyubi In rowsM_NkyShainKyuyoShikyubi
            rowM_NkyShainKyuyoShikyubi.NaibuID = newNaibuID
            ' Opened when already in force on the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainKyuyoShikyubi.StartYmd) >= 0 Then
                rowM_NkyShainKyuyoShikyubi.StartYmd = "00000000"
            End If
            ' DBNull Shikyubi values stay null.
            If Not (rowM_NkyShainKyuyoShikyubi.IsShikyubiNull) Then
                ' One year forward; a leap-day value becomes 28 February.
                rowM_NkyShainKyuyoShikyubi.Shikyubi = rowM_NkyShainKyuyoShikyubi.Shikyubi.AddYears(1)
            End If
            ' Every carried row gets InputFlg False here, with no Tsuki test, unlike
            ' CreateKyuyoShikyubi.
            rowM_NkyShainKyuyoShikyubi.InputFlg = False
            rowM_NkyShainKyuyoShikyubi.LastUpdateUserID = usercontext.User.UserID
            ' Per-row timestamp.
            rowM_NkyShainKyuyoShikyubi.LastUpdateTime = DateTime.Now
        Next

        ' Removes rows that failed the EndYmd test.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        Dim deleteRow As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow
        deleteRows = ds.M_NkyShainKyuyoShikyubi.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Accepts the shifted dates and cleared flags.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員賞与支給日のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainShoyoShikyubi(ByVal usercontext As UserContextData, _
                                              ByVal ds As NkyShainShoyoShikyubiData, _
                                              ByVal komonsakiDs As KomonsakiSelectData, _
                                              ByVal newNaibuID As Integer, _
                                              ByVal newFromJigyoNendo As Date _
                                              ) As NkyShainShoyoShikyubiData

        ' Cutoff for M_NkyShainShoyoShikyubi.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainShoyoShikyubi() As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        Dim rowM_NkyShainShoyoShikyubi As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        ' Same added steps as the salary variant: a date shift and a cleared flag.
        rowsM_NkyShainShoyoShikyubi = ds.M_NkyShainShoyoShikyubi.Select(CurrentInfo)
        For Each rowM_NkyShainShoyoShikyubi In rowsM_NkyShainShoyoShikyubi
            rowM_NkyShainShoyoShikyubi.NaibuID = newNaibuID
            ' Inclusive comparison opens boundary-day rows.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainShoyoShikyubi.StartYmd) >= 0 Then
                rowM_NkyShainShoyoShikyubi.StartYmd = "00000000"
            End If
            ' Null dates are skipped.
            If Not (rowM_NkyShainShoyoShikyubi.IsShikyubiNull) Then
                ' Adds one calendar year.
                rowM_NkyShainShoyoShikyubi.Shikyubi = rowM_NkyShainShoyoShikyubi.Shikyubi.AddYears(1)
            End If
            ' Cleared on every carried row; no Kai test, unlike CreateShoyoShikyubi.
            rowM_NkyShainShoyoShikyubi.InputFlg = False
            rowM_NkyShainShoyoShikyubi.LastUpdateUserID = usercontext.User.UserID
            ' Stamped per row.
            rowM_NkyShainShoyoShikyubi.LastUpdateTime = DateTime.Now
        Next

        ' Rows not re-keyed are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        Dim deleteRow As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow
        deleteRows = ds.M_NkyShainShoyoShikyubi.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the table.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員配偶者情報のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainHaigusha(ByVal usercontext As UserContextData, _
                                         ByVal ds As NkyShainHaigushaData, _
                                         ByVal komonsakiDs As KomonsakiSelectData, _
                                         ByVal newNaibuID As Integer, _
                                         ByVal newFromJigyoNendo As Date _
                                         ) As NkyShainHaigushaData

        ' Cutoff for M_NkyShainHaigusha.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainHaigusha() As NkyShainHaigushaData.M_NkyShainHaigushaRow
        Dim rowM_NkyShainHaigusha As NkyShainHaigushaData.M_NkyShainHaigushaRow
        ' Snapshot; iteration is unaffected by the changes.
        rowsM_NkyShainHaigusha = ds.M_NkyShainHaigusha.Select(CurrentInfo)
        For Each rowM_NkyShainHaigusha In rowsM_NkyShainHaigusha
            rowM_NkyShainHaigusha.NaibuID = newNaibuID
            ' Shared StartYmd rule.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainHaigusha.StartYmd) >= 0 Then
                rowM_NkyShainHaigusha.StartYmd = "00000000"
            End If
            rowM_NkyShainHaigusha.LastUpdateUserID = usercontext.User.UserID
            ' Per-row timestamp.
            rowM_NkyShainHaigusha.LastUpdateTime = DateTime.Now
        Next

        ' Old-ID rows removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainHaigushaData.M_NkyShainHaigushaRow
        Dim deleteRow As NkyShainHaigushaData.M_NkyShainHaigushaRow
        deleteRows = ds.M_NkyShainHaigusha.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' In-memory commit.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員扶養者情報のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainFuyosha(ByVal usercontext As UserContextData, _
                                        ByVal ds As NkyShainFuyoshaData, _
                                        ByVal komonsakiDs As KomonsakiSelectData, _
                                        ByVal newNaibuID As Integer, _
                                        ByVal newFromJigyoNendo As Date _
                                        ) As NkyShainFuyoshaData

        ' Cutoff for M_NkyShainFuyosha.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainFuyosha() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        Dim rowM_NkyShainFuyosha As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        ' Each selected row is handled independently.
        rowsM_NkyShainFuyosha = ds.M_NkyShainFuyosha.Select(CurrentInfo)
        For Each rowM_NkyShainFuyosha In rowsM_NkyShainFuyosha
            rowM_NkyShainFuyosha.NaibuID = newNaibuID
            ' Later starts keep their value.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainFuyosha.StartYmd) >= 0 Then
                rowM_NkyShainFuyosha.StartYmd = "00000000"
            End If
            rowM_NkyShainFuyosha.LastUpdateUserID = usercontext.User.UserID
            ' Local time per row.
            rowM_NkyShainFuyosha.LastUpdateTime = DateTime.Now
        Next

        ' Second pass over the whole table.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        Dim deleteRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        deleteRows = ds.M_NkyShainFuyosha.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises deletions.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員扶養人数情報のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainFuyoNinzu(ByVal usercontext As UserContextData, _
                                          ByVal ds As NkyShainFuyoNinzuData, _
                                          ByVal komonsakiDs As KomonsakiSelectData, _
                                          ByVal newNaibuID As Integer, _
                                          ByVal newFromJigyoNendo As Date _
                                          ) As NkyShainFuyoNinzuData

        ' Cutoff for M_NkyShainFuyoNinzu.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainFuyoNinzu() As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow
        Dim rowM_NkyShainFuyoNinzu As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow
        ' No match skips the loop.
        rowsM_NkyShainFuyoNinzu = ds.M_NkyShainFuyoNinzu.Select(CurrentInfo)
        For Each rowM_NkyShainFuyoNinzu In rowsM_NkyShainFuyoNinzu
            rowM_NkyShainFuyoNinzu.NaibuID = newNaibuID
            ' Opened when started on or before the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainFuyoNinzu.StartYmd) >= 0 Then
                rowM_NkyShainFuyoNinzu.StartYmd = "00000000"
            End If
            rowM_NkyShainFuyoNinzu.LastUpdateUserID = usercontext.User.UserID
            ' Per-row stamp.
            rowM_NkyShainFuyoNinzu.LastUpdateTime = DateTime.Now
        Next

        ' Removes rows not moved.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow
        Dim deleteRow As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow
        deleteRows = ds.M_NkyShainFuyoNinzu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Leaves carried rows Unchanged.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員給与単価のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainKyuyoTanka(ByVal usercontext As UserContextData, _
                                           ByVal ds As NkyShainKyuyoTankaData, _
                                           ByVal komonsakiDs As KomonsakiSelectData, _
                                           ByVal newNaibuID As Integer, _
                                           ByVal newFromJigyoNendo As Date _
                                           ) As NkyShainKyuyoTankaData

        ' Initial cutoff; the variable is reused inside the loop, but Select has already read this
        ' value before it changes.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainKyuyoTanka() As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow
        Dim rowM_NkyShainKyuyoTanka As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow

        ' Holds the matches of the Tsuki 12 lookup for the current row.
        Dim rows_16() As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow

        Dim deleteRows() As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow
        Dim deleteRow As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow

        ' Snapshot of rows still in force; the lookups below search the whole table instead.
        rowsM_NkyShainKyuyoTanka = ds.M_NkyShainKyuyoTanka.Select(CurrentInfo)
        ' For each carried row, Tanka and KoumokuKeisanKbn are replaced with those of the Tsuki 12
        ' row for the same KanriID, KoumokuKbn and KoumokuID.
        For Each rowM_NkyShainKyuyoTanka In rowsM_NkyShainKyuyoTanka
            '昨年度の値を再取得
            CurrentInfo = String.Format("KanriID = {0} AND Tsuki = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                                            rowM_NkyShainKyuyoTanka.KanriID, _
                                            12, _
                                            rowM_NkyShainKyuyoTanka.KoumokuKbn, _
                                            rowM_NkyShainKyuyoTanka.KoumokuID)
            ' Example: KanriID 7, KoumokuKbn 1 and KoumokuID 4 give "KanriID = 7 AND Tsuki = 12
            ' AND KoumokuKbn = 1 AND KoumokuID = 4". This search has no EndYmd or NaibuID test, so
            ' rows outside the first selection can match too.
            rows_16 = ds.M_NkyShainKyuyoTanka.Select(CurrentInfo)

            '上書き
            rowM_NkyShainKyuyoTanka.NaibuID = newNaibuID
            ' The StartYmd rule is applied before the values are copied.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainKyuyoTanka.StartYmd) >= 0 Then
                rowM_NkyShainKyuyoTanka.StartYmd = "00000000"
            End If

            ' Requires at least one Tsuki 12 match: with none, rows_16(0) throws
            ' IndexOutOfRangeException and the function exits before AcceptChanges. With several
            ' matches, only the first in Select order is used.
            rowM_NkyShainKyuyoTanka.Tanka = rows_16(0).Tanka
            ' Copied from the same matched row, so Tanka and KoumokuKeisanKbn always come from one
            ' source row.
            rowM_NkyShainKyuyoTanka.KoumokuKeisanKbn = rows_16(0).KoumokuKeisanKbn

            rowM_NkyShainKyuyoTanka.LastUpdateUserID = usercontext.User.UserID
            rowM_NkyShainKyuyoTanka.LastUpdateTime = DateTime.Now
        Next

        ' Replaces the lookup text left over from the last iteration with the NaibuID delete
        ' filter.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        deleteRows = ds.M_NkyShainKyuyoTanka.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the overwritten values and the deletions.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員給与支給のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainKyuyoShikyu(ByVal usercontext As UserContextData, _
                                            ByVal ds As NkyShainKyuyoShikyuData, _
                                            ByVal komonsakiDs As KomonsakiSelectData, _
                                            ByVal newNaibuID As Integer, _
                                            ByVal newFromJigyoNendo As Date _
                                            ) As NkyShainKyuyoShikyuData

        ' Cutoff read by Select before the loop reuses the variable.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainKyuyoShikyu() As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow
        Dim rowM_NkyShainKyuyoShikyu As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow

        ' Holds the Tsuki 12 matches for the current row.
        Dim rows_16() As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow

        Dim deleteRows() As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow
        Dim deleteRow As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow

        ' Rows still in force; each takes the Tsuki 12 values of its own item.
        rowsM_NkyShainKyuyoShikyu = ds.M_NkyShainKyuyoShikyu.Select(CurrentInfo)
        For Each rowM_NkyShainKyuyoShikyu In rowsM_NkyShainKyuyoShikyu
            '昨年度の値を再取得
            CurrentInfo = String.Format("KanriID = {0} AND Tsuki = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                                            rowM_NkyShainKyuyoShikyu.KanriID, _
                                            12, _
                                            rowM_NkyShainKyuyoShikyu.KoumokuKbn, _
                                            rowM_NkyShainKyuyoShikyu.KoumokuID)
            ' The search covers the whole table, including rows already re-keyed earlier in this
            ' loop; re-keying does not change Shikyu, so the copied value is unaffected.
            rows_16 = ds.M_NkyShainKyuyoShikyu.Select(CurrentInfo)

            '上書き
            rowM_NkyShainKyuyoShikyu.NaibuID = newNaibuID
            ' Shared StartYmd rule, applied before the copy.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainKyuyoShikyu.StartYmd) >= 0 Then
                rowM_NkyShainKyuyoShikyu.StartYmd = "00000000"
            End If

            ' Needs a Tsuki 12 row for the same KanriID, KoumokuKbn and KoumokuID; without one,
            ' rows_16(0) throws and the function stops before AcceptChanges.
            rowM_NkyShainKyuyoShikyu.Shikyu = rows_16(0).Shikyu

            ' Taken from the same first match as Shikyu.
            rowM_NkyShainKyuyoShikyu.KoumokuKeisanKbn = rows_16(0).KoumokuKeisanKbn

            rowM_NkyShainKyuyoShikyu.LastUpdateUserID = usercontext.User.UserID
            rowM_NkyShainKyuyoShikyu.LastUpdateTime = DateTime.Now
        Next

        ' The lookup text is overwritten with the delete filter here.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        deleteRows = ds.M_NkyShainKyuyoShikyu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' In-memory commit of the copied values.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員給与控除のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainKyuyoKojo(ByVal usercontext As UserContextData, _
                                          ByVal ds As NkyShainKyuyoKojoData, _
                                          ByVal komonsakiDs As KomonsakiSelectData, _
                                          ByVal newNaibuID As Integer, _
                                          ByVal newFromJigyoNendo As Date _
                                          ) As NkyShainKyuyoKojoData

        ' Cutoff, consumed by Select before the loop changes CurrentInfo.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainKyuyoKojo() As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow
        Dim rowM_NkyShainKyuyoKojo As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow

        ' Tsuki 12 matches for the row being processed.
        Dim rows_16() As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow

        Dim deleteRows() As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow
        Dim deleteRow As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow

        ' For each row in force, Kojo and KoumokuKeisanKbn are replaced with the Tsuki 12 values.
        rowsM_NkyShainKyuyoKojo = ds.M_NkyShainKyuyoKojo.Select(CurrentInfo)
        For Each rowM_NkyShainKyuyoKojo In rowsM_NkyShainKyuyoKojo
            '昨年度の値を再取得
            CurrentInfo = String.Format("KanriID = {0} AND Tsuki = {1} AND KoumokuKbn = {2} AND KoumokuID = {3}", _
                                            rowM_NkyShainKyuyoKojo.KanriID, _
                                            12, _
                                            rowM_NkyShainKyuyoKojo.KoumokuKbn, _
                                            rowM_NkyShainKyuyoKojo.KoumokuID)
            ' Built from the current row's key fields with Tsuki fixed at 12; the Tsuki 12 row
            ' itself also matches and copies its own values.
            rows_16 = ds.M_NkyShainKyuyoKojo.Select(CurrentInfo)

            '上書き
            rowM_NkyShainKyuyoKojo.NaibuID = newNaibuID
            ' StartYmd rule, applied before the copy.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainKyuyoKojo.StartYmd) >= 0 Then
                rowM_NkyShainKyuyoKojo.StartYmd = "00000000"
            End If

            ' Throws if no Tsuki 12 row exists for the key; with several, the first in Select
            ' order wins.
            rowM_NkyShainKyuyoKojo.Kojo = rows_16(0).Kojo

            ' Same source row as Kojo.
            rowM_NkyShainKyuyoKojo.KoumokuKeisanKbn = rows_16(0).KoumokuKeisanKbn

            rowM_NkyShainKyuyoKojo.LastUpdateUserID = usercontext.User.UserID
            rowM_NkyShainKyuyoKojo.LastUpdateTime = DateTime.Now
        Next

        ' Replaces the lookup expression with the delete filter.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        deleteRows = ds.M_NkyShainKyuyoKojo.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the table.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員賞与支給のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainShoyoShikyu(ByVal usercontext As UserContextData, _
                                            ByVal ds As NkyShainShoyoShikyuData, _
                                            ByVal komonsakiDs As KomonsakiSelectData, _
                                            ByVal newNaibuID As Integer, _
                                            ByVal newFromJigyoNendo As Date _
                                            ) As NkyShainShoyoShikyuData

        ' Cutoff for M_NkyShainShoyoShikyu; unlike the salary variants, no Tsuki 12 lookup
        ' follows.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainShoyoShikyu() As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow
        Dim rowM_NkyShainShoyoShikyu As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow
        ' Rows keep their own amounts; only the ID, StartYmd and audit fields change.
        rowsM_NkyShainShoyoShikyu = ds.M_NkyShainShoyoShikyu.Select(CurrentInfo)
        For Each rowM_NkyShainShoyoShikyu In rowsM_NkyShainShoyoShikyu
            rowM_NkyShainShoyoShikyu.NaibuID = newNaibuID
            ' Opened when started on or before the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainShoyoShikyu.StartYmd) >= 0 Then
                rowM_NkyShainShoyoShikyu.StartYmd = "00000000"
            End If
            rowM_NkyShainShoyoShikyu.LastUpdateUserID = usercontext.User.UserID
            ' Per-row timestamp.
            rowM_NkyShainShoyoShikyu.LastUpdateTime = DateTime.Now
        Next

        ' Rows not moved are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow
        Dim deleteRow As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow
        deleteRows = ds.M_NkyShainShoyoShikyu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' In-memory commit.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員賞与控除のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainShoyoKojo(ByVal usercontext As UserContextData, _
                                          ByVal ds As NkyShainShoyoKojoData, _
                                          ByVal komonsakiDs As KomonsakiSelectData, _
                                          ByVal newNaibuID As Integer, _
                                          ByVal newFromJigyoNendo As Date _
                                          ) As NkyShainShoyoKojoData

        ' Cutoff for M_NkyShainShoyoKojo; amounts are carried unchanged.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainShoyoKojo() As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow
        Dim rowM_NkyShainShoyoKojo As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow
        ' Snapshot of rows still in force.
        rowsM_NkyShainShoyoKojo = ds.M_NkyShainShoyoKojo.Select(CurrentInfo)
        For Each rowM_NkyShainShoyoKojo In rowsM_NkyShainShoyoKojo
            rowM_NkyShainShoyoKojo.NaibuID = newNaibuID
            ' Shared StartYmd rule.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainShoyoKojo.StartYmd) >= 0 Then
                rowM_NkyShainShoyoKojo.StartYmd = "00000000"
            End If
            rowM_NkyShainShoyoKojo.LastUpdateUserID = usercontext.User.UserID
            ' Stamp per carried row.
            rowM_NkyShainShoyoKojo.LastUpdateTime = DateTime.Now
        Next

        ' Old-ID rows are picked for deletion.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow
        Dim deleteRow As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow
        deleteRows = ds.M_NkyShainShoyoKojo.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises deletions.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 社員保険のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainHoken(ByVal usercontext As UserContextData, _
                                      ByVal ds As NkyShainHokenData, _
                                      ByVal komonsakiDs As KomonsakiSelectData, _
                                      ByVal newNaibuID As Integer, _
                                      ByVal newFromJigyoNendo As Date _
                                      ) As NkyShainHokenData

        ' Cutoff for M_NkyShainHoken.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainHoken() As NkyShainHokenData.M_NkyShainHokenRow
        Dim rowM_NkyShainHoken As NkyShainHokenData.M_NkyShainHokenRow
        ' Each row is handled independently.
        rowsM_NkyShainHoken = ds.M_NkyShainHoken.Select(CurrentInfo)
        For Each rowM_NkyShainHoken In rowsM_NkyShainHoken
            rowM_NkyShainHoken.NaibuID = newNaibuID
            ' Equal or earlier start: opened.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainHoken.StartYmd) >= 0 Then
                rowM_NkyShainHoken.StartYmd = "00000000"
            End If
            rowM_NkyShainHoken.LastUpdateUserID = usercontext.User.UserID
            ' Local time per row.
            rowM_NkyShainHoken.LastUpdateTime = DateTime.Now
        Next

        ' Second pass over the full table.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainHokenData.M_NkyShainHokenRow
        Dim deleteRow As NkyShainHokenData.M_NkyShainHokenRow
        deleteRows = ds.M_NkyShainHoken.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Accepts the changes in every table of ds.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 社員等級履歴のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainToukyuRireki(ByVal usercontext As UserContextData, _
                                             ByVal ds As NkyShainToukyuRirekiData, _
                                             ByVal komonsakiDs As KomonsakiSelectData, _
                                             ByVal newNaibuID As Integer, _
                                             ByVal newFromJigyoNendo As Date _
                                             ) As NkyShainToukyuRirekiData

        ' Cutoff for M_NkyShainToukyuRireki.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainToukyuRireki() As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow
        Dim rowM_NkyShainToukyuRireki As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow
        ' Only history rows still in force on the new start are carried.
        rowsM_NkyShainToukyuRireki = ds.M_NkyShainToukyuRireki.Select(CurrentInfo)
        For Each rowM_NkyShainToukyuRireki In rowsM_NkyShainToukyuRireki
            rowM_NkyShainToukyuRireki.NaibuID = newNaibuID
            ' A row starting later keeps its StartYmd, so later history entries keep their
            ' position.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainToukyuRireki.StartYmd) >= 0 Then
                rowM_NkyShainToukyuRireki.StartYmd = "00000000"
            End If
            rowM_NkyShainToukyuRireki.LastUpdateUserID = usercontext.User.UserID
            ' Per-row stamp.
            rowM_NkyShainToukyuRireki.LastUpdateTime = DateTime.Now
        Next

        ' Ended history rows are removed here.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow
        Dim deleteRow As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow
        deleteRows = ds.M_NkyShainToukyuRireki.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' In-memory commit.
        ds.AcceptChanges()

        Return ds
    End Function

    ''' <summary>
    ''' 社員加入履歴のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainKanyuRireki(ByVal usercontext As UserContextData, _
                                            ByVal ds As NkyShainKanyuRirekiData, _
                                            ByVal komonsakiDs As KomonsakiSelectData, _
                                            ByVal newNaibuID As Integer, _
                                            ByVal newFromJigyoNendo As Date _
                                            ) As NkyShainKanyuRirekiData

        ' Cutoff for M_NkyShainKanyuRireki.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainKanyuRireki() As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
        Dim rowM_NkyShainKanyuRireki As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
        ' Rows whose EndYmd is before the new start are left out.
        rowsM_NkyShainKanyuRireki = ds.M_NkyShainKanyuRireki.Select(CurrentInfo)
        For Each rowM_NkyShainKanyuRireki In rowsM_NkyShainKanyuRireki
            rowM_NkyShainKanyuRireki.NaibuID = newNaibuID
            ' Shared StartYmd rule.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainKanyuRireki.StartYmd) >= 0 Then
                rowM_NkyShainKanyuRireki.StartYmd = "00000000"
            End If
            rowM_NkyShainKanyuRireki.LastUpdateUserID = usercontext.User.UserID
            ' Per-row timestamp.
            rowM_NkyShainKanyuRireki.LastUpdateTime = DateTime.Now
        Next

        ' Rows left out above are deleted.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
        Dim deleteRow As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow
        deleteRows = ds.M_NkyShainKanyuRireki.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the result.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 社員率のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainRyoritsu(ByVal usercontext As UserContextData, _
                                         ByVal ds As NkyShainRyoritsuData, _
                                         ByVal komonsakiDs As KomonsakiSelectData, _
                                         ByVal newNaibuID As Integer, _
                                         ByVal newFromJigyoNendo As Date _
                                         ) As NkyShainRyoritsuData

        ' Cutoff for M_NkyShainRyoritsu.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainRyoritsu() As NkyShainRyoritsuData.M_NkyShainRyoritsuRow
        Dim rowM_NkyShainRyoritsu As NkyShainRyoritsuData.M_NkyShainRyoritsuRow
        ' Snapshot; the loop does not alter its membership.
        rowsM_NkyShainRyoritsu = ds.M_NkyShainRyoritsu.Select(CurrentInfo)
        For Each rowM_NkyShainRyoritsu In rowsM_NkyShainRyoritsu
            rowM_NkyShainRyoritsu.NaibuID = newNaibuID
            ' Opened when already in force.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainRyoritsu.StartYmd) >= 0 Then
                rowM_NkyShainRyoritsu.StartYmd = "00000000"
            End If
            rowM_NkyShainRyoritsu.LastUpdateUserID = usercontext.User.UserID
            ' Local time stamp.
            rowM_NkyShainRyoritsu.LastUpdateTime = DateTime.Now
        Next

        ' Removes rows not re-keyed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainRyoritsuData.M_NkyShainRyoritsuRow
        Dim deleteRow As NkyShainRyoritsuData.M_NkyShainRyoritsuRow
        deleteRows = ds.M_NkyShainRyoritsu.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' In-memory commit.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 社員住民税のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainJyuminzei(ByVal usercontext As UserContextData, _
                                          ByVal ds As NkyShainJyuminzeiData, _
                                          ByVal komonsakiDs As KomonsakiSelectData, _
                                          ByVal newNaibuID As Integer, _
                                          ByVal newFromJigyoNendo As Date _
                                          ) As NkyShainJyuminzeiData

        ' Cutoff for M_NkyShainJyuminzei.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainJyuminzei() As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
        Dim rowM_NkyShainJyuminzei As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
        ' No match skips the loop, and only rows that already held newNaibuID remain.
        rowsM_NkyShainJyuminzei = ds.M_NkyShainJyuminzei.Select(CurrentInfo)
        For Each rowM_NkyShainJyuminzei In rowsM_NkyShainJyuminzei
            rowM_NkyShainJyuminzei.NaibuID = newNaibuID
            ' Inclusive boundary comparison.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainJyuminzei.StartYmd) >= 0 Then
                rowM_NkyShainJyuminzei.StartYmd = "00000000"
            End If
            rowM_NkyShainJyuminzei.LastUpdateUserID = usercontext.User.UserID
            ' Per-row stamp.
            rowM_NkyShainJyuminzei.LastUpdateTime = DateTime.Now
        Next

        ' Second pass over the whole table.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
        Dim deleteRow As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
        deleteRows = ds.M_NkyShainJyuminzei.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises deletions.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 社員通勤定期のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainTsukinTeiki(ByVal usercontext As UserContextData, _
                                            ByVal ds As NkyShainTsukinTeikiData, _
                                            ByVal komonsakiDs As KomonsakiSelectData, _
                                            ByVal newNaibuID As Integer, _
                                            ByVal newFromJigyoNendo As Date _
                                            ) As NkyShainTsukinTeikiData

        ' Cutoff for M_NkyShainTsukinTeiki; selected rows also get a TeikiShikyuTsuki adjustment.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainTsukinTeiki() As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow
        Dim rowM_NkyShainTsukinTeiki As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow
        ' Each selected row gets the shared rule plus the wrap-around below.
        rowsM_NkyShainTsukinTeiki = ds.M_NkyShainTsukinTeiki.Select(CurrentInfo)
        For Each rowM_NkyShainTsukinTeiki In rowsM_NkyShainTsukinTeiki
            rowM_NkyShainTsukinTeiki.NaibuID = newNaibuID
            ' Shared StartYmd rule.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainTsukinTeiki.StartYmd) >= 0 Then
                rowM_NkyShainTsukinTeiki.StartYmd = "00000000"
            End If
            ' Wraps only when the sum passes 12. Example: TeikiShikyuTsuki 11 with TeikiTsukisu 3
            ' gives 14, which becomes 2; 10 with 2 gives exactly 12 and stays 10.
            If rowM_NkyShainTsukinTeiki.TeikiShikyuTsuki + rowM_NkyShainTsukinTeiki.TeikiTsukisu > 12 Then
                ' Subtracts 12 once, so a sum up to 24 lands in the range 1 to 12.
                rowM_NkyShainTsukinTeiki.TeikiShikyuTsuki = rowM_NkyShainTsukinTeiki.TeikiShikyuTsuki + rowM_NkyShainTsukinTeiki.TeikiTsukisu - 12
            End If
            rowM_NkyShainTsukinTeiki.LastUpdateUserID = usercontext.User.UserID
            ' Stamped after the adjustment.
            rowM_NkyShainTsukinTeiki.LastUpdateTime = DateTime.Now
        Next

        ' Rows not carried are removed without any adjustment.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow
        Dim deleteRow As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow
        deleteRows = ds.M_NkyShainTsukinTeiki.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Accepts the adjusted values.
        ds.AcceptChanges()


        Return ds
    End Function

    ''' <summary>
    ''' 社員振込口座情報のコピー
    ''' </summary>
    ''' <remarks></remarks>
    Private Function CreateShainFurikomiKoza(ByVal usercontext As UserContextData, _
                                             ByVal ds As NkyShainFurikomiKozaData, _
                                             ByVal komonsakiDs As KomonsakiSelectData, _
                                             ByVal newNaibuID As Integer, _
                                             ByVal newFromJigyoNendo As Date _
                                             ) As NkyShainFurikomiKozaData

        ' Cutoff for M_NkyShainFurikomiKoza.
        Dim CurrentInfo As String = String.Format("EndYmd >= {0}", newFromJigyoNendo.ToString("yyyyMMdd"))

        Dim rowsM_NkyShainFurikomiKoza() As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow
        Dim rowM_NkyShainFurikomiKoza As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow
        ' Snapshot of rows still in force.
        rowsM_NkyShainFurikomiKoza = ds.M_NkyShainFurikomiKoza.Select(CurrentInfo)
        For Each rowM_NkyShainFurikomiKoza In rowsM_NkyShainFurikomiKoza
            rowM_NkyShainFurikomiKoza.NaibuID = newNaibuID
            ' Opened when started on or before the new start.
            If newFromJigyoNendo.ToString("yyyyMMdd").CompareTo(rowM_NkyShainFurikomiKoza.StartYmd) >= 0 Then
                rowM_NkyShainFurikomiKoza.StartYmd = "00000000"
            End If
            rowM_NkyShainFurikomiKoza.LastUpdateUserID = usercontext.User.UserID
            ' Per-row timestamp.
            rowM_NkyShainFurikomiKoza.LastUpdateTime = DateTime.Now
        Next

        ' Rows left with old IDs are removed.
        CurrentInfo = String.Format("NaibuID <> {0}", newNaibuID)

        Dim deleteRows() As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow
        Dim deleteRow As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow
        deleteRows = ds.M_NkyShainFurikomiKoza.Select(CurrentInfo)
        For Each deleteRow In deleteRows
            deleteRow.Delete()
        Next
        ' Finalises the table in memory; the caller decides what to do with it.
        ds.AcceptChanges()

        Return ds
    End Function


End Class
