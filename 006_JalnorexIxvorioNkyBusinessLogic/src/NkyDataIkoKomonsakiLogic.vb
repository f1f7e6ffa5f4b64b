' Migrates one or more client companies and their employees from the source dataset passed to
' DataIko into the target payroll tables. DataIko walks the company rows. For each company it
' opens a connection and a transaction, then builds the company dataset with DataIkoKomonsaki. It
' replaces that company's rows, inserts one employee dataset per source employee, and runs
' follow-up database updates before committing. DataIkoKomonsaki and the helpers it calls store
' their current company rows in the private fields. ClearKomonsakiData runs once per company and
' ClearShainData once per employee, each before that unit is read.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Resources
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
'''     NkyDataIkoKomonsakiLogicビジネスロジッククラスです。
''' </summary>
''' <remarks>
''' </remarks>
<ClassVersionAttribute("1.4.1")> Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region " フィールド定義 "
    ''' <summary>
    ''' Holds the ESCNAME2 rows of the company being migrated. DataIkoKomonsaki replaces it for each
    ''' company.
    ''' </summary>
    Private KaishaRow() As NkyDataIkoESCNAME2Data.ESCNAME2Row
    ''' <summary>
    ''' Holds the ESHTBL2 rows matching the current company's JimushoID and NaibuID.
    ''' DataIkoKomonsaki sets it right after KaishaRow.
    ''' </summary>
    Private ZeiritsuRow() As NkyDataIkoESHTBL2Data.ESHTBL2Row
    ' 20100802 ADD Start
    Private ShainRow() As NkyDataIkoESSYMAST2Data.ESSYMAST2Row
    ' 20100802 ADD End
    ' 20100806 ADD Start
    Private KyuyoRow() As NkyDataIkoESKYMAST2Data.ESKYMAST2Row
    ' 20100806 ADD End
    ' 20100826 ADD Start
    Private KyuyoMeisaiRow() As NkyDataIkoESKYUYO2Data.ESKYUYO2Row
    ' 20100826 ADD End
    ' 20100921 ADD Start
    Private ShoyoMeisaiRow() As NkyDataIkoESSYOYO2Data.ESSYOYO2Row
    ' 20100921 ADD End
    ' 20101215 ADD Start
    Private SanteiRow() As NkyDataIkoSANTEI2Data.SANTEI2Row
    ' 20101215 ADD End
    ' 20100921 ADD Start
    Private ShainInfoRow() As NkyShainInfoData.M_NkyShainInfoRow
    ' 20100921 ADD End
    ' 20100921 ADD Start
    Private KyuyoShikyubiRow() As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow
    ' 20100921 ADD End
    ' 20100921 ADD Start
    Private ShoyoShikyubiRow() As NkyShoyoShikyubiData.M_NkyShoyoShikyubiRow
    ' 20100921 ADD End

    Private KoyouKbnName As Hashtable
    Private BukaName As Hashtable
    ' 20101111
    ' 部課データの存在チェック用のHashtableを追加
    Private YakushokuCode As Hashtable
    ' 20101111 end
    Private YakushokuName As Hashtable

    ' 20100802 ADD Start
    Private FreeKoumokuCode1 As Hashtable
    Private FreeKoumokuCode2 As Hashtable
    Private FreeKoumokuCode3 As Hashtable
    Private FreeKoumokuCode4 As Hashtable
    Private FreeKoumokuCode5 As Hashtable
    ' 20100802 ADD End

    ' 20100830 ADD Start
    Private KyuyoKintaiZokuseiCode As Hashtable
    Private KyuyoTankaZokuseiCode As Hashtable
    Private KyuyoShikyuZokuseiCode As Hashtable
    Private KyuyoKojoZokuseiCode As Hashtable
    Private KyuyoSonotaZokuseiCode As Hashtable
    Private KyuyoYuukyuZokuseiCode As Hashtable
    Private ShoyoShikyuZokuseiCode As Hashtable
    Private ShoyoKojoZokuseiCode As Hashtable
    Private ShoyoSonotaZokuseiCode As Hashtable
    Private KenpoCode As Hashtable
    ' 20100830 ADD End

    ' 20101228 ADD Start
    Private KintaiInputKbn As Hashtable
    ' 20101228 ADD End

    ' 20100625 ADD Start
    ' 20100830 UPD Start
    ' 給与連番が4000番以降（項目が２ページのもの）に対応
    Private KyuyoBuai(37) As KyuyoKoumoku
    ''' <summary>
    ''' VB array bounds are inclusive, so KyuyoTeate(17) has 18 slots, indices 0 to 17; the other
    ''' arrays here follow the same rule.
    ''' </summary>
    Private KyuyoTeate(17) As KyuyoKoumoku
    Private KyuyoKojo(20) As KyuyoKoumoku
    Private KyuyoTeateTsukin(17) As KyuyoKoumoku
    Private KyuyoTeateFrom(1) As KyuyoKoumoku
    Private KyuyoTeateTo(1) As KyuyoKoumoku
    Private ShoyoTeate(17) As KyuyoKoumoku
    Private ShoyoKojo(20) As KyuyoKoumoku
    ' 20100830 UPD End
    ' 20100625 ADD End
    ' 20100708 ADD Start
    Private SystemNendo As String       ' 処理年月日の年
    Private SystemTsuki As Integer      ' 処理年月日の月
    Private SystemKai As Integer        ' 処理年月日の回
    ' 20100708 ADD End
    ' 20101209 ADD Start
    Private KyuyoHasuUseFlg As Boolean
    Private ShoyoHasuUseFlg As Boolean
    ' 20101209 ADD End
    ' 20100902 ADD Start
    Private ShainTanka(20) As KyuyoShainKoumoku
    Private ShainTeate(30) As KyuyoShainKoumoku
    Private ShainKojo(30) As KyuyoShainKoumoku
    Private GensenFuyosu As Integer
    Private Tsukinhi As Decimal
    ' 20100902 ADD End

    ' 20100903 ADD Start
    Private KyuyoMeisaiKintai(12, 36) As KyuyoMeisaiKoumoku
    Private KyuyoMeisaiTanka(12, 36) As KyuyoMeisaiKoumoku
    Private KyuyoMeisaiShikyu(12, 24) As KyuyoMeisaiKoumoku
    Private KyuyoMeisaiKojo(12, 36) As KyuyoMeisaiKoumoku
    Private KyuyoMeisaiSonota(12, 2) As KyuyoMeisaiKoumoku
    ''' <summary>
    ''' The first bound of 5 gives indices 0 to 5, which covers round numbers 1 to 5, the same range
    ''' CreateBasicInfo searches.
    ''' </summary>
    Private ShoyoMeisaiShikyu(5, 24) As KyuyoMeisaiKoumoku
    Private ShoyoMeisaiKojo(5, 36) As KyuyoMeisaiKoumoku
    Private ShoyoMeisaiSonota(5, 2) As KyuyoMeisaiKoumoku
    ''' <summary>
    ''' Each of these three arrays has 13 slots, 0 to 12, matching the first dimension of the
    ''' monthly detail arrays above.
    ''' </summary>
    Private TsukinIkkatsuShikyu(12) As Decimal
    Private KyuyoMeisaiKoteikyu(12) As Decimal
    Private KyuyoMeisaiExistFlg(12) As Boolean
    ' 20100903 ADD End

    ' 20101202 ADD Start
    Private FuyoNinzuKari As FuyoNinzu
    ' 20101202 ADD End

#End Region
    ' 20100622 ADD Start
    ' 機能:データ移行（設定情報)
    ' 引数:[IN]ユーザーコンテキスト情報,
    '      [IN]データセット 
    ' 戻値:True,False
#Region " 関数名 : DataIko()データを移行します。 "
    ''' <summary>
    ''' Processes every ESCNAME2 row in resultDs as a separate unit of work with its own connection
    ''' and transaction. A failure rolls back only the company in progress and rethrows, which ends
    ''' the loop; companies committed before it stay committed. The function returns True or throws,
    ''' and never returns False. It writes each company's JimushoID and NaibuID into the caller's
    ''' usercontext, so afterwards that object holds the last company's values.
    ''' </summary>
    Public Function DataIko(ByVal usercontext As UserContextData, ByVal resultDs As NkyDataIkoSelectData) As Boolean

        Dim trn As SqlClient.SqlTransaction
        Dim cnn As SqlClient.SqlConnection
        Dim SqlWhere As String
        Dim komonsakiDS As New NkyCreateKomonsakiData

        Dim komonsakiDac As New NkyCreateKomonsakiDac
        Dim shainDs As New NkyCreateShainData
        Dim shainDac As New NkyCreateShainDac
        Dim DataIkoDac As NkyDataIkoKomonsakiDac
        Dim ShahoCalcDac As New NkyShahoCalcDac
        Dim zeiritsuDs As New NkyZeiritsuInfoResultData
        Dim zeiritsuDac As New NkyZeiritsuInfoResultDac
        Dim NkyUsercontext As NkyUserContextData

        DataIkoDac = New NkyDataIkoKomonsakiDac
        Dim TournConvert As NkyConvertKomonsakiDac = New NkyConvertKomonsakiDac

        ' データの取得処理を行います。
        Try
            ' Select with no arguments returns every row in the table, so each source company is
            ' migrated in turn.
            For Each KomonsakiDataRow As NkyDataIkoESCNAME2Data.ESCNAME2Row In resultDs.NkyDataIkoESCNAME2Data.ESCNAME2.Select
                ' The company keys are written into the shared context first, because every WHERE
                ' string and DAC call below reads them from usercontext.
                usercontext.JimushoID = KomonsakiDataRow.JimushoID
                usercontext.Komonsaki.NaibuID = KomonsakiDataRow.NaibuID

                ' A new NkyUsercontext is built from the updated context for each company, so
                ' calls that take it see the current company.
                NkyUsercontext = New NkyUserContextData
                NkyUsercontext.SetUserContext(usercontext)

                ClearKomonsakiData()

                ' Sequenceテーブル更新用シーケンス番号の取得
                Dim seq As Integer = 0

                ' データベースへの接続
                cnn = Connection.Create("Pap05DB")
                cnn.Open()

                ' トランザクションを開始します。
                trn = cnn.BeginTransaction()

                ' The inner Try covers only the transaction for this company. The outer Try
                ' surrounds the whole loop.
                Try

                    ' 期首税率情報を取得
                    zeiritsuDs = zeiritsuDac.SelectData(NkyUsercontext)

                    '============================
                    '会社データの取得（先頭１レコード）
                    '============================
                    komonsakiDS = DataIkoKomonsaki(usercontext, resultDs, zeiritsuDs)

                    '-------------------------------------------------------------
                    ' データ移行先へ追加を行います。
                    '-------------------------------------------------------------
                    ' 顧問先情報の追加を行います。
                    komonsakiDac.DeleteData(usercontext, komonsakiDS, cnn, trn)
                    komonsakiDac.InsertData(usercontext, komonsakiDS, cnn, trn)

                    ' 社員情報テーブルの存在確認を行います。
                    ' 存在する場合、削除します。
                    shainDac.DeleteData(usercontext, shainDs, cnn, trn)

                    ' WHERE条件の作成を行います。
                    SqlWhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                     usercontext.JimushoID, _
                     usercontext.Komonsaki.NaibuID)

                    '============================
                    '社員データの取得
                    '============================
                    For Each ShainDataRow As NkyDataIkoESSYMAST2Data.ESSYMAST2Row In resultDs.NkyDataIkoESSYMAST2Data.ESSYMAST2.Select(SqlWhere, "SNO ASC")

                        '============================
                        'Seq=0の社員データを移行
                        '============================
                        ClearShainData()
                        ' A new dataset per employee keeps each insert limited to that one
                        ' employee's rows.
                        shainDs = New NkyCreateShainData

                        ' Sequence加算
                        seq = seq + 1

                        ' 社員通常データ取得
                        shainDs = DataIkoShain(NkyUsercontext, resultDs, ShainDataRow.SNO, seq, komonsakiDS, zeiritsuDs)

                        ' データの追加を行います。
                        shainDac.InsertData(usercontext, shainDs, cnn, trn)

                        ' The dataset is disposed right after its insert. The next pass replaces
                        ' the variable with a new instance.
                        shainDs.Dispose()

                    Next

                    ' 社会保険算定データの追加を行います。
                    '  自動で算定を行うため、呼び出しに変更
                    ShahoCalcDac.UpdateData(usercontext.JimushoID, _
                                            usercontext.Komonsaki.NaibuID, _
                                            cnn, _
                                            trn, _
                                            usercontext.SubSystemVersion, _
                                            usercontext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd"), _
                                            "9", _
                                            0, _
                                            usercontext.User.UserID)

                    ' ======= 2011/03/11 UPD STR =======
                    ' 月の処理を全てクリア
                    For m As Integer = 2 To 12
                        ' 給与単価データ
                        DataIkoDac.InsertSelectShainKyuyoTanka(usercontext.JimushoID, _
                                                            usercontext.Komonsaki.NaibuID, _
                                                            1, _
                                                            m, _
                                                            cnn, trn, _
                                                            0 _
                                                            )
                        ' 給与支給データ
                        DataIkoDac.InsertSelectShainKyuyoShikyu(usercontext.JimushoID, _
                                                                usercontext.Komonsaki.NaibuID, _
                                                                1, _
                                                                m, _
                                                                cnn, trn, _
                                                                0 _
                                                                )
                        ' 給与控除データ
                        DataIkoDac.InsertSelectShainKyuyoKojo(usercontext.JimushoID, _
                                                            usercontext.Komonsaki.NaibuID, _
                                                            1, _
                                                            m, _
                                                            cnn, trn, _
                                                            0 _
                                                            )
                    Next

                    ' 賞与データ
                    For n As Integer = 2 To 5
                        DataIkoDac.InsertSelectShainShoyoShikyu(usercontext.JimushoID, _
                                                                usercontext.Komonsaki.NaibuID, _
                                                                1, _
                                                                n, _
                                                                cnn, trn, _
                                                                0)
                        DataIkoDac.InsertSelectShainShoyoKojo(usercontext.JimushoID, _
                                                                usercontext.Komonsaki.NaibuID, _
                                                                1, _
                                                                n, _
                                                                cnn, trn, _
                                                                0 _
                                                                )
                    Next
                    ' ======= 2011/03/11 UPD END =======

                    ' 2010/10/15 G2_DB1 Add S
                    ' 出力順Noを更新
                    TournConvert.Update20101015(usercontext.JimushoID, _
                                                usercontext.Komonsaki.NaibuID, _
                                                usercontext.User.UserID, _
                                                cnn, _
                                                trn, _
                                                usercontext.SubSystemVersion _
                                                )

                    ' 2011/01/31 dantai Add S
                    ' 賞与慣用を追加
                    TournConvert.Update20110131(usercontext.JimushoID, _
                                                 usercontext.Komonsaki.NaibuID, _
                                                 usercontext.User.UserID, _
                                                 cnn, _
                                                 trn, _
                                                 usercontext.SubSystemVersion, _
                                                 True _
                                                 )
                    ' 2011/01/31 dantai Add E

                    ' コミット
                    trn.Commit()

                Catch ex As Exception
                    ' The rollback discards all of this company's writes. The rethrow ends the For
                    ' Each, so later companies are not processed.
                    trn.Rollback()
                    Throw ex

                Finally
                    ' データベースのクローズ前処理を行います。
                    If Not cnn Is Nothing Then cnn.Close()

                End Try

            Next


        Catch ex As SqlException

            Throw ex

        Finally
            ' Only the connection object held when the loop exits is disposed here. Each
            ' per-company connection has already been closed by the inner Finally.
            If Not cnn Is Nothing Then cnn.Dispose()
            komonsakiDac = Nothing
            shainDac = Nothing
            komonsakiDS = Nothing
            shainDs = Nothing
        End Try

        ' Reached only when every company has committed without an exception.
        Return True

    End Function
#End Region ' 関数名 : DataIko()データを移行します。 

#Region " 関数名 : DataIkoKomonsaki()会社情報を移行します。 "
    ''' <summary>
    ''' Assembles the full company dataset for the company currently set in usercontext. It calls
    ''' one Create helper per sub-table and assigns each result to the matching property of
    ''' Komonsaki. Every helper shares the same KomonsakiLogic instance and is passed Komonsaki as
    ''' filled by the helpers called before it. Nothing here writes to the database.
    ''' </summary>
    Private Function DataIkoKomonsaki(ByVal usercontext As UserContextData, _
                                   ByVal ds As NkyDataIkoSelectData, _
                                   ByVal zeiristuDs As NkyZeiritsuInfoResultData _
                   ) As NkyCreateKomonsakiData

        Dim KomonsakiLogic As New NkyCreateKomonsakiLogic
        Dim Komonsaki As New NkyCreateKomonsakiData
        Dim SqlWhere As String

        ' 基本データの移行を行います。
        SqlWhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                                 usercontext.JimushoID, _
                                 usercontext.Komonsaki.NaibuID _
                              )

        ' Typed tables create their Select result arrays with the typed row type, so DirectCast to
        ' the typed row array succeeds. These fields keep the current company's rows for the rest
        ' of the migration.
        KaishaRow = DirectCast(ds.NkyDataIkoESCNAME2Data.ESCNAME2.Select(SqlWhere), NkyDataIkoESCNAME2Data.ESCNAME2Row())
        ZeiritsuRow = DirectCast(ds.NkyDataIkoESHTBL2Data.ESHTBL2.Select(SqlWhere), NkyDataIkoESHTBL2Data.ESHTBL2Row())

        ' 20100726 ADD Start
        GetKyuyoWinKaishaInfo(usercontext, ds)
        ' 20100726 ADD End

        ' 顧問先基本
        Komonsaki.NkyBasicInfoData = CreateBasicInfo(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 顧問先社保
        Komonsaki.NkyHokenData = CreateHoken(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 顧問先率
        Komonsaki.NkyRyoritsuData = CreateRyoritsu(usercontext, KomonsakiLogic, ds, zeiristuDs, Komonsaki)
        ' 顧問先_雇用区分情報
        Komonsaki.NkyKoyouKbnData = CreateKoyouKbn(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 2010/10/15 CUS3_DB1 Modify S
        ' 支払区分情報
        Komonsaki.NkyShikyuKbnData = CreateShikyuKbn(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 2010/10/15 CUS3_DB1 Modify  E
        ' 顧問先_部課情報            
        Komonsaki.NkyBukaData = CreateBuka(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 顧問先_職位情報
        Komonsaki.NkyYakushokuData = CreateYakushoku(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 自治体コード表
        Komonsaki.NkyShichosonData = CreateShichoson(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 顧問先振込銀行
        Komonsaki.NkyFurikomiBankData = CreateFurikomiBank(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 顧問先_振込銀行支店
        Komonsaki.NkyBankShitenData = CreateBankShiten(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 2010/10/05 CUS1_DB1 Modify S
        ' 私用銀行コード登録
        Komonsaki.NkyShiyouBankData = CreateShiyouBank(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 2010/10/05 CUS1_DB1 Modify  E
        ' カレンダーデータ
        Komonsaki.NkyCalenderData = CreateCalender(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 雇用区分カレンダーデータ
        Komonsaki.NkyKoyouKbnCalenderData = CreateKoyouKbnCalender(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 給与_処理日付
        Komonsaki.NkyKyuyoShikyubiData = CreateKyuyoShikyubi(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 賞与_処理日付
        Komonsaki.NkyShoyoShikyubiData = CreateShoyoShikyubi(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 自由見出し
        Komonsaki.NkyFreeMidashiData = CreateFreeMidashi(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 自由項目
        Komonsaki.NkyFreeKoumokuData = CreateFreeKoumoku(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 給与_勤怠欄
        Komonsaki.NkyKyuyoKintaiData = CreateKyuyoKintai(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 給与_単価欄
        Komonsaki.NkyKyuyoTankaData = CreateKyuyoTanka(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 給与_支給欄
        Komonsaki.NkyKyuyoShikyuData = CreateKyuyoShikyu(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 2010/09/30 G2_DB1 Modify S
        ' 給与_控除欄項目
        Komonsaki.NkyKyuyoKojoData = CreateKyuyoKojo(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 給与_その他欄項目
        Komonsaki.NkyKyuyoSonotaData = CreateKyuyoSonota(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 給与_有休項目
        Komonsaki.NkyKyuyoYuukyuData = CreateKyuyoYuukyu(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 2010/09/30 G2_DB1 Modify S

        ' 給与_項目縦持ち定義
        Komonsaki.NkyKyuyoKoumokuZokuseiData = CreateKyuyoKoumokuZokusei(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 給与_計算式
        Komonsaki.NkyKyuyoKeisanShikiData = CreateKyuyoKeisanShiki(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 2010/09/29 G2_DB1 Modify S
        ' 給与_計算式内訳
        Komonsaki.NkyKyuyoKeisanUchiwakeData = CreateKyuyoKeisanUchiwake(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 給与_レイアウト定義
        Komonsaki.NkyKyuyoLayoutData = CreateKyuyoLayout(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 2010/09/29 G2_DB1 Modify E


        ' 2010/09/30 G2_DB1 Modify S
        ' 賞与_支給欄項目
        Komonsaki.NkyShoyoShikyuData = CreateShoyoShikyu(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 賞与_控除欄項目
        Komonsaki.NkyShoyoKojoData = CreateShoyoKojo(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 賞与_その他欄項目
        Komonsaki.NkyShoyoSonotaData = CreateShoyoSonota(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 2010/09/30 G2_DB1 Modify E

        ' 賞与_項目縦持ち定義
        Komonsaki.NkyShoyoKoumokuZokuseiData = CreateShoyoKoumokuZokusei(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' 2010/09/29 G2_DB1 Modify S
        ' 賞与_レイアウト定義
        Komonsaki.NkyShoyoLayoutData = CreateShoyoLayout(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 2010/09/29 G2_DB1 Modify E

        ' 出力形態
        Komonsaki.NkyOutputStyleData = CreateOutputStyle(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' 勤怠集計表示
        Komonsaki.NkyKinshuData = CreateKinshu(usercontext, KomonsakiLogic, ds, Komonsaki)
        ' データ項目
        Komonsaki.NkyDataKoumokuData = CreateDataKoumoku(usercontext, KomonsakiLogic, ds, Komonsaki)

        ' The returned object is what DataIko passes to the company DeleteData and InsertData
        ' calls.
        Return Komonsaki

    End Function
#End Region ' 関数名 : DataIkoKomonsaki()会社情報を移行します。


#Region " 1. 基本情報 "
    ''' <summary>
    ''' 基本情報
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト情報</param>
    ''' <param name="ds">ユーザーデータセット</param>
    ''' <remarks>
    ''' </remarks>
    Private Function CreateBasicInfo(ByVal usercontext As UserContextData, ByVal logic As NkyCreateKomonsakiLogic, _
                      ByVal ds As NkyDataIkoSelectData, ByVal komonsakiDs As NkyCreateKomonsakiData) As NkyBasicInfoData

        ' Builds one basic-info row for each ESCNAME2 row of the current company. It starts each
        ' row from the defaults produced by logic.CreateBasicInfo and then overwrites only the
        ' fields whose source values pass the checks below.
        Dim SqlWhere As String
        Dim Kai As Integer
        Dim BasicRow As NkyDataIkoESCNAME2Data.ESCNAME2Row
        Dim BasicInfoDs As New NkyBasicInfoData
        Dim ShoyoRow() As NkyDataIkoESSYOYO2Data.ESSYOYO2Row

        ' Searches the round numbers from 5 down to 1 and stops at the first one that has ESSYOYO2
        ' rows, so Kai ends as the highest round with data. If rows exist for rounds 1 and 2,
        ' rounds 5, 4 and 3 are empty and Kai stays 2. If no round has rows, the loop finishes
        ' with Kai = 0.
        For Kai = 5 To 1 Step -1
            SqlWhere = String.Format("JimushoID = '{0}' AND NaibuID = {1} AND Kai = {2}", _
                                     usercontext.JimushoID, _
                                     usercontext.Komonsaki.NaibuID, _
                                     Kai)
            ShoyoRow = DirectCast(ds.NkyDataIkoESSYOYO2Data.ESSYOYO2.Select(SqlWhere), NkyDataIkoESSYOYO2Data.ESSYOYO2Row())
            If ShoyoRow.Length > 0 Then
                Exit For
            End If
        Next

        ' WHERE条件作成
        SqlWhere = String.Format("JimushoID = '{0}' AND NaibuID = {1}", _
                                 usercontext.JimushoID, _
                                 usercontext.Komonsaki.NaibuID _
                              )

        ' 行カウント
        For Each BasicRow In ds.NkyDataIkoESCNAME2Data.ESCNAME2.Select(SqlWhere)
            Dim BasicInfo As NkyBasicInfoData

            ' 行追加
            BasicInfo = logic.CreateBasicInfo(usercontext, New NkyBasicInfoData())

            ' 社員区分
            BasicInfo.M_NkyBasicInfo(0).ShainKbn = "0"
            ' 時間区分
            BasicInfo.M_NkyBasicInfo(0).JikanKbn = BasicRow.ZAN
            ' 給与時代処理
            If (BasicRow.KENKOKU = "0") Then
                ' 計上の場合、MD給与時代処理に１（今回）を設定
                BasicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn = "1"
                BasicInfo.M_NkyBasicInfo(0).JyuminzeiChoshuStartKbn = "1"
            ElseIf (BasicRow.KENKOKU = "1") Then
                ' 控除の場合、MD給与時代処理に０（前回）を設定
                BasicInfo.M_NkyBasicInfo(0).KyuyoShiharaiKbn = "0"
                BasicInfo.M_NkyBasicInfo(0).JyuminzeiChoshuStartKbn = "0"
            End If
            ' 保険徴収区分
            BasicInfo.M_NkyBasicInfo(0).HokenChoshuKbn = BasicRow.KOUSEIKU

            '初期値を設定
            BasicInfo.M_NkyBasicInfo(0).ShoyoKiteiKaisu = Kai

            '賞与期間
            If IsNumeric(BasicRow.SYOYOKIKAN) Then
                BasicInfo.M_NkyBasicInfo(0).ShoyoKikanTsukisu = Integer.Parse(BasicRow.SYOYOKIKAN)
            End If

            '日給者の所定労働時間
            If IsNumeric(BasicRow.NITIKYU) = True AndAlso Decimal.Parse(BasicRow.NITIKYU) < 100 Then
                BasicInfo.M_NkyBasicInfo(0).NichiShoteiRoudouJikan = Decimal.Parse(BasicRow.NITIKYU)
            End If

            '月給者の所定労働日数
            If IsNumeric(BasicRow.NKYUSYA) Then
                BasicInfo.M_NkyBasicInfo(0).TsukiShoteiRoudouNissu = Decimal.Parse(BasicRow.NKYUSYA)
                ' 2010/11/22 ADD STR
                If BasicRow.NITIKYU <> "" AndAlso BasicRow.NITIKYU <> "0" Then
                    BasicInfo.M_NkyBasicInfo(0).TsukiShoteiRoudouNissuKbn = True
                End If
                ' 2010/11/22 ADD E N D
            End If

            '月給者の所定労働時間
            If IsNumeric(BasicRow.GETUKYU) Then
                BasicInfo.M_NkyBasicInfo(0).TsukiShoteiRoudouJikan = Decimal.Parse(BasicRow.GETUKYU)
                ' 2010/11/22 ADD STR
                If BasicRow.NITIKYU <> "" AndAlso BasicRow.NITIKYU <> "0" Then
                    BasicInfo.M_NkyBasicInfo(0).TsukiShoteiRoudouJikanKbn = True
                End If
                ' 2010/11/22 ADD E N D
            End If

            ' 有給付与時端数
            ' ======= 2011/01/27 UPD STR =======
            If BasicRow.YUKYU_FUYOKU = "0" Then
                BasicInfo.M_NkyBasicInfo(0).YuukyuFuyoKbn = False
            ElseIf BasicRow.YUKYU_FUYOKU = "1" Then
                BasicInfo.M_NkyBasicInfo(0).YuukyuFuyoKbn = True
            End If
            ' ======= 2011/01/27 UPD END =======
            ' 有給更新月
            If IsNumeric(BasicRow.YUKYU_KOSINYM) Then
                ' The exact text "0" sets the month to null. Other numeric text is parsed, so "4"
                ' stores 4 and "00" stores 0.
                If BasicRow.YUKYU_KOSINYM = "0" Then
                    BasicInfo.M_NkyBasicInfo(0).SetYuukyuKoushinTsukiNull()
                Else
                    BasicInfo.M_NkyBasicInfo(0).YuukyuKoushinTsuki = Integer.Parse(BasicRow.YUKYU_KOSINYM)
                End If
            End If
            ' 有給付与であり制限日数
            If IsNumeric(BasicRow.YUKYU_GENDO) Then
                BasicInfo.M_NkyBasicInfo(0).YuukyuFuyoGendoNissu = Integer.Parse(BasicRow.YUKYU_GENDO)
            End If
            ' 有給更新開始年
            If IsNumeric(BasicRow.YUKYU_KOSINMM) Then
                ' The numeric YUKYU_KOSINMM value is stored in YuukyuKoushinKaishiNen.
                BasicInfo.M_NkyBasicInfo(0).YuukyuKoushinKaishiNen = Integer.Parse(BasicRow.YUKYU_KOSINMM)
            End If
            ' 有給マイナス
            ' ======= 2011/01/27 UPD STR =======
            If BasicRow.YUKYU_MINUSKU = "0" Then
                BasicInfo.M_NkyBasicInfo(0).YuukyuMinusKbn = False
            ElseIf BasicRow.YUKYU_MINUSKU = "1" Then
                BasicInfo.M_NkyBasicInfo(0).YuukyuMinusKbn = True
            End If
            ' ======= 2011/01/27 UPD END =======
            ' 有給休暇加算日数
            If IsNumeric(BasicRow.YUKYU_KASAN) Then
                BasicInfo.M_NkyBasicInfo(0).YuukyuKasanNissu = Integer.Parse(BasicRow.YUKYU_KASAN)
            End If
            ' 繰越区分
            If BasicRow.YUKYU_KURIKOSI = "0" Then
                BasicInfo.M_NkyBasicInfo(0).YuukyuKurikoshiKbn = 1
            ElseIf BasicRow.YUKYU_KURIKOSI = "1" Then
                BasicInfo.M_NkyBasicInfo(0).YuukyuKurikoshiKbn = 2
            End If

            ' テーブルにRowを追加
            BasicInfoDs.M_NkyBasicInfo.ImportRow(BasicInfo.M_NkyBasicInfo(0))
        Next

        ' Returns an empty table when the current company has no ESCNAME2 row.
        Return BasicInfoDs

    End Function
#End Region 'CreateBasicInfo()基本情報を移行
    ' 20100622 ADD End

End Class
