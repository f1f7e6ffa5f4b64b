' Moves one Komonsaki's data from an interface database into the Pap05DB tables. DataIko loads the
' whole source DataSet (ZZPER, KOM, FUY, SAR and other tables) over the caller's connection
' string. It then converts the data and inserts it inside one transaction on Pap05DB, so any
' failure rolls the whole run back. Pattern "1" deletes and rebuilds the Komonsaki masters through
' DataIkoKomonsaki before the employee loop, while pattern "2" reuses the KanriID of employees
' already stored and hands only the Kyuyo and Shoyo Meisai sets to the insert. For each source
' employee, DataIkoShain asks NkyCreateShainLogic for template datasets, stamps them with NaibuID
' and KanriID and fills them from the source rows; the Meisai detail builders depend on the header
' rows built just before them. DataRemove is a separate entry point that runs
' DeleteNotUseMeisaiInfo in its own transaction, and most copied text is trimmed and cut to byte
' limits counted in Shift_JIS by LenB.
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.SqlDbType

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess.Schema
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess.Connection

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' DataIko and DataRemove are the public entry points; every other member is a private builder that
''' turns source DataSet rows into the typed datasets that the DAC classes delete against and
''' insert.
''' </summary>
<ClassVersion("1.0.33")>
Public Class NkyePAPDataIkoKomonsakiLogic
    Inherits BusinessLogicBase


#Region "Method"
    ''' <summary>
    ''' インターフェースDBよりデータ移行
    ''' </summary>
    ''' <param name="usercontext">ユーザーデータ</param>
    Public Function DataIko(usercontext As UserContextData, connectionstr As String, targetnendo As String, pattern As String) As Boolean


        ' cn is the Pap05DB target and carries the transaction; cnIF is opened from connectionstr
        ' and only read from.
        Dim cn As SqlConnection
        Dim cnIF As SqlConnection
        Dim sqlTran As SqlTransaction


        ' Only pattern "1" replaces this instance with built masters; in any other pattern this
        ' empty instance is what DataIkoShain receives as komonsakiDs.
        Dim dac_Komonsaki As New NkyCreateKomonsakiDac
        Dim dsCreateKomonsakiData As New NkyCreateKomonsakiData
        Dim dac_Shain As New NkyCreateShainDac
        Dim dsCreateShainData As New NkyCreateShainData


        ' nkyePAPDataIkoResult supplies the NaibuID lookup, the source read and the delete calls
        ' that run before the inserts.
        Dim nkyePAPDataIkoResult As New NkyePAPDataIkoResultDac

        Dim nkyShahoCalcDac As New NkyShahoCalcDac
        Dim nkyShainInfoDac As New NkyShainInfoDac

        ' maxKanriID is the running high-water mark for numbering, while kanriID is the value
        ' actually used for the current employee; the two differ when pattern "2" reuses a stored
        ' ID.
        Dim naibuID As Integer
        Dim kanriID As Integer
        Dim maxKanriID As Integer
        Dim dsMotoGetumatu As DataSet
        Dim dsIkoSakiShain As New DataSet
        Dim drIkoSakiShain() As DataRow


        ' There are two nested Try blocks: the inner one owns the transaction and its rollback,
        ' and the outer one owns connection cleanup, so cleanup also runs when opening a
        ' connection fails.
        Try


            ' The source connection stays open until the outer Finally and takes no part in the
            ' transaction on cn.
            cnIF = New SqlClient.SqlConnection(connectionstr)
            cnIF.Open()


            cn = Create("Pap05DB")
            cn.Open()

            Try

                ' The NaibuID is looked up from KomonsakiID and targetnendo before anything is
                ' written. It is stored back on usercontext.Komonsaki before SetUserContext
                ' receives the context, so the NkyUserContextData and every row stamped later use
                ' the same value.
                naibuID = nkyePAPDataIkoResult.getNaibuIDFromM_CmmKomonsakiInfo(cn, usercontext.Komonsaki.KomonsakiID, targetnendo)
                usercontext.Komonsaki.NaibuID = naibuID
                Dim nkyUserContext As New NkyUserContextData
                nkyUserContext.SetUserContext(usercontext)

                ' The whole source set is loaded into memory up front, and the loops below only
                ' filter it with DataTable.Select, so cnIF is not used again after this read.
                dsMotoGetumatu = nkyePAPDataIkoResult.getConvSource(cnIF, targetnendo)


                ' The transaction starts only after the reads, so it covers just the deletes, the
                ' stored-employee lookup and the inserts; every DAC call from here on receives cn
                ' and sqlTran together.
                sqlTran = cn.BeginTransaction()

                ' In pattern "1" the deletes run before the inserts in the same transaction, so a
                ' failure later in the employee loop brings the old Komonsaki and Shain rows back
                ' on rollback.
                If pattern = "1" Then
                    dsCreateKomonsakiData = DataIkoKomonsaki(usercontext, dsMotoGetumatu, naibuID)
                    nkyePAPDataIkoResult.DeleteKomonsakiData(usercontext, dsCreateKomonsakiData, cn, sqlTran)
                    dac_Komonsaki.InsertData(usercontext, dsCreateKomonsakiData, cn, sqlTran)

                    ' No employee data has been built yet at this point; dsCreateShainData is
                    ' still the empty instance from the declarations and is replaced per employee
                    ' in the loop.
                    nkyePAPDataIkoResult.DeleteShainData(usercontext, dsCreateShainData, pattern, cn, sqlTran)

                ElseIf pattern = "2" Then
                    nkyePAPDataIkoResult.DeleteShainData(usercontext, dsCreateShainData, pattern, cn, sqlTran)

                End If
                ' Numbering restarts for each run, so outside pattern 2 the first source
                ' employee gets KanriID 1.
                maxKanriID = 0
                ' In pattern "2" the employees already stored for this JimushoID and NaibuID are
                ' read inside the transaction, and numbering starts after their highest KanriID.
                ' For example, stored IDs 1, 2 and 5 give maxKanriID 5, so the first unmatched
                ' source employee gets 6.
                If pattern = "2" Then
                    dsIkoSakiShain = nkyShainInfoDac.SelectInfo(usercontext.JimushoID, naibuID, cn, sqlTran, 0)
                    For Each drKanri As DataRow In dsIkoSakiShain.Tables(0).Rows
                        If CInt(drKanri("KanriID")) > maxKanriID Then maxKanriID = CInt(drKanri("KanriID"))
                    Next

                End If

                ' ZZPER holds the source employees, and each row produces one complete
                ' NkyCreateShainData that is inserted before the next row is read.
                Dim tblShain As DataTable = dsMotoGetumatu.Tables("ZZPER")
                ' Sorted by pcode so KanriID follows employee code order. In pattern 2 a
                ' matched employee takes its stored KanriID, and unmatched ones are numbered
                ' after the highest KanriID already stored.
                For Each drShain As DataRow In tblShain.Select("", "pcode ASC")
                    ' The counter is advanced before the match check so an unmatched employee can
                    ' take it directly, and a matched one gives it back through the decrement
                    ' below.
                    maxKanriID = maxKanriID + 1
                    kanriID = maxKanriID
                    Dim pcode As String = NStr(drShain("pcode"))
                    ' A code longer than six characters cannot fit the six-character ShainCode, so
                    ' the run throws here and the Catch rolls back every employee already
                    ' inserted.
                    If pcode.Length > 6 Then Throw New ApplicationException("社員コードに６桁より大きいコードが含まれています。")

                    If pattern = "2" Then
                        ' The stored ShainCode is zero-padded to six characters, so the source
                        ' code is padded the same way before matching; for example "42" becomes
                        ' "000042". Single quotes are doubled so the filter expression stays
                        ' valid.
                        drIkoSakiShain = dsIkoSakiShain.Tables(0).Select("ShainCode = '" & pcode.PadLeft(6, "0"c).Replace("'", "''") & "'")
                        If drIkoSakiShain.Length > 0 Then
                            ' Worked case: stored KanriIDs are 1 to 3, so the max is 3. Source
                            ' code "10" matches the employee stored with KanriID 2, the counter
                            ' goes to 4 and back to 3, and the next unmatched code gets 4.
                            kanriID = CInt(drIkoSakiShain(0).Item("KanriID"))
                            maxKanriID = maxKanriID - 1
                        End If
                    End If
                    ' pkcode decides the KoyouKbnID written on this employee's Kyuyo and Shoyo
                    ' Meisai header and detail rows: "3" gives 2, "4" gives 3, and anything else,
                    ' including blank, gives 1.
                    Dim pkcode As String = NStr(drShain("pkcode"))

                    Dim komonsakiKbn As Integer
                    Select Case pkcode
                        Case "3"    '准職員
                            komonsakiKbn = 2
                        Case "4"    'パートさん
                            komonsakiKbn = 3
                        Case Else   '職員
                            komonsakiKbn = 1
                    End Select

                    ' The fresh instance is replaced by the result on the next line; each
                    ' employee's data lives in its own dataset, which is disposed after its
                    ' insert.
                    dsCreateShainData = New NkyCreateShainData
                    dsCreateShainData = DataIkoShain(nkyUserContext, dsMotoGetumatu, naibuID, kanriID, pcode, komonsakiKbn, dsCreateKomonsakiData)
                    ' These two calls set KoumokuKeisanKbn from this employee's pcalkb string. KOM
                    ' rows with mkb 4 drive the Tanka items and rows with mkb 2 drive the Shikyu
                    ' items, each sorted by mcode so the rows line up with the character positions
                    ' of pcalkb.
                    SetKoumokuKeisanKbn(dsCreateShainData.NkyShainKyuyoTankaData, dsMotoGetumatu.Tables("KOM").Select("mkb=4", "mcode asc"), drShain)
                    SetKoumokuKeisanKbn(dsCreateShainData.NkyShainKyuyoShikyuData, dsMotoGetumatu.Tables("KOM").Select("mkb=2", "mcode asc"), drShain)

                    ' In pattern "2" the employee master tables are swapped for empty datasets, so
                    ' dac_Shain.InsertData receives only the Kyuyo and Shoyo Meisai sets built by
                    ' DataIkoShain. The KeisanKbn values set just above are dropped along with the
                    ' Tanka and Shikyu sets.
                    If pattern = "2" Then
                        dsCreateShainData.NkyShainInfoData = New NkyShainInfoData
                        dsCreateShainData.NkyShainKyuyoShikyubiData = New NkyShainKyuyoShikyubiData
                        dsCreateShainData.NkyShainShoyoShikyubiData = New NkyShainShoyoShikyubiData
                        dsCreateShainData.NkyShainHaigushaData = New NkyShainHaigushaData
                        dsCreateShainData.NkyShainFuyoshaData = New NkyShainFuyoshaData
                        dsCreateShainData.NkyShainFuyoNinzuData = New NkyShainFuyoNinzuData
                        dsCreateShainData.NkyShainKyuyoTankaData = New NkyShainKyuyoTankaData
                        dsCreateShainData.NkyShainKyuyoShikyuData = New NkyShainKyuyoShikyuData
                        dsCreateShainData.NkyShainKyuyoKojoData = New NkyShainKyuyoKojoData
                        dsCreateShainData.NkyShainShoyoShikyuData = New NkyShainShoyoShikyuData
                        dsCreateShainData.NkyShainShoyoKojoData = New NkyShainShoyoKojoData
                        dsCreateShainData.NkyShainHokenData = New NkyShainHokenData
                        dsCreateShainData.NkyShainToukyuRirekiData = New NkyShainToukyuRirekiData
                        dsCreateShainData.NkyShainKanyuRirekiData = New NkyShainKanyuRirekiData
                        dsCreateShainData.NkyShainRyoritsuData = New NkyShainRyoritsuData
                        dsCreateShainData.NkyShainJyuminzeiData = New NkyShainJyuminzeiData
                        dsCreateShainData.NkyShainTsukinTeikiData = New NkyShainTsukinTeikiData
                        dsCreateShainData.NkyShainFurikomiKozaData = New NkyShainFurikomiKozaData
                    End If

                    ' Each employee is inserted right away inside the open transaction, and
                    ' nothing becomes permanent until the Commit after the loop.
                    dac_Shain.InsertData(usercontext, dsCreateShainData, cn, sqlTran)
                    dsCreateShainData.Dispose()
                Next

                ' Commit happens only once every ZZPER row has been inserted, so the run either
                ' lands completely or not at all.
                sqlTran.Commit()
            Catch ex As Exception
                ' The rollback is skipped when the failure came before BeginTransaction, as in the
                ' NaibuID lookup or the source read; in every case the original exception is
                ' rethrown.
                If sqlTran IsNot Nothing Then
                    sqlTran.Rollback()
                End If
                Throw
            Finally
                ' cn is closed here and disposed in the outer Finally, so it is released both
                ' after a normal finish and after a rollback.
                If cn IsNot Nothing Then
                    cn.Close()
                End If
            End Try


        Catch ex As SqlException
            ' SqlException is rethrown unchanged; other exception types have no handler at this
            ' level but still pass through the Finally.
            Throw
        Finally
            If cn IsNot Nothing Then
                cn.Dispose()
            End If
            ' The source connection is released after the target, whether the run succeeded or
            ' failed.
            If cnIF IsNot Nothing Then
                cnIF.Close()
                cnIF.Dispose()

            End If
            dac_Komonsaki = Nothing
            dac_Shain = Nothing
            nkyePAPDataIkoResult = Nothing
            dsCreateKomonsakiData = Nothing
            dsCreateShainData = Nothing
            dsMotoGetumatu = Nothing
        End Try

        ' Reached only when no exception escaped.
        Return True

    End Function


    ''' <summary>
    ''' 使用しない明細情報を削除
    ''' </summary>
    ''' <param name="usercontext">ユーザーデータ</param>
    Public Function DataRemove(usercontext As UserContextData, connectionstr As String, targetnendo As String, pattern As String) As Boolean
        ' Like DataIko, this returns True on success, and any failure is rolled back and rethrown.
        Dim cn As SqlConnection
        Dim nkyePAPDataIkoResult As New NkyePAPDataIkoResultDac
        Dim koumonsakiID As String
        '削除
        Try
            cn = Create("Pap05DB")
            cn.Open()

            ' The transaction begins right after the connection opens, so the inner Catch always
            ' has a transaction to roll back.
            Dim sqlTran As SqlTransaction = cn.BeginTransaction()
            Try
                ' The key handed to DeleteNotUseMeisaiInfo comes from usercontext.User.UserID, so
                ' the caller must have that value set to the Komonsaki being cleaned.
                koumonsakiID = usercontext.User.UserID

                nkyePAPDataIkoResult.DeleteNotUseMeisaiInfo(koumonsakiID, cn, sqlTran, 0)

                sqlTran.Commit()
            Catch ex As Exception
                sqlTran.Rollback()
                Throw
            Finally
                If cn IsNot Nothing Then
                    cn.Close()
                End If
            End Try
        Catch ex As SqlException
            Throw
        Finally
            If cn IsNot Nothing Then
                cn.Dispose()
            End If
            nkyePAPDataIkoResult = Nothing
        End Try

        Return True


    End Function


    ''' <summary>IF_M_Kaisha => Nky_M_BasicInfo へ変換</summary>
    Private Function DataIkoKomonsaki(usercontext As UserContextData, ifKomonsaki As DataSet, naibuId As Integer) As NkyCreateKomonsakiData
        ' A single NkyCreateKomonsakiLogic serves all six master builders. Each builder returns a
        ' dataset holding only the rows built from the source, and the six results are attached to
        ' one NkyCreateKomonsakiData, which DataIko deletes against and inserts.
        Dim logic As New NkyCreateKomonsakiLogic
        Dim returnData As New NkyCreateKomonsakiData
        ' Only these six sets are assigned here. NkyBasicInfoData, NkyHokenData, NkyRyoritsuData
        ' and the Shikyubi sets stay as NkyCreateKomonsakiData created them, which matters to the
        ' Shain builders that read them through komonsakiDs.
        returnData.NkyBukaData = CreateBuka(usercontext, logic, ifKomonsaki, naibuId)
        returnData.NkyYakushokuData = CreateYakushoku(usercontext, logic, ifKomonsaki, naibuId)
        returnData.NkyShichosonData = CreateShichoson(usercontext, logic, ifKomonsaki, naibuId)
        returnData.NkyFurikomiBankData = CreateFurikomiBank(usercontext, logic, ifKomonsaki, naibuId)
        returnData.NkyBankShitenData = CreateBankShiten(usercontext, logic, ifKomonsaki, naibuId)
        returnData.NkyShiyouBankData = CreateShiyouBank(usercontext, logic, ifKomonsaki, naibuId)

        Return returnData

    End Function

    ''' <summary>IF_M_Shain  => nky_M_Shain へ変換</summary>
    Private Function DataIkoShain(usercontext As NkyUserContextData, ifKomonsaki As DataSet, naibuId As Integer _
                                     , kanriId As Integer, pcode As String, koyouKbnId As Integer, komonsakiDs As NkyCreateKomonsakiData) As NkyCreateShainData
        ' One NkyCreateShainLogic serves every builder for this employee. CreateKyuyoMeisai and
        ' CreateShoyoMeisai must run before the Kintai, Tanka, Shikyu, Kojo and Sonota detail
        ' builders, because those read the header rows back from returnData to copy Tsuki or Kai
        ' and KanriID.
        Dim logic As New NkyCreateShainLogic
        Dim returnData As New NkyCreateShainData

        ' The builders that take komonsakiDs seed their templates from Komonsaki-level datasets;
        ' outside pattern "1" those come from the empty instance created at the top of DataIko.
        returnData.NkyShainInfoData = CreateShainInfo(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, komonsakiDs)
        returnData.NkyShainKyuyoShikyubiData = CreateShainKyuyoShikyubi(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, komonsakiDs)
        returnData.NkyShainShoyoShikyubiData = CreateShainShoyoShikyubi(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, komonsakiDs)
        returnData.NkyShainHaigushaData = CreateShainHaigusha(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainFuyoshaData = CreateShainFuyosha(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainFuyoNinzuData = CreateShainFuyoNinzu(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainKyuyoTankaData = CreateShainKyuyoTanka(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainKyuyoShikyuData = CreateShainKyuyoShikyu(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainKyuyoKojoData = CreateShainKyuyoKojo(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainShoyoShikyuData = CreateShainShoyoShikyu(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainShoyoKojoData = CreateShainShoyoKojo(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainHokenData = CreateShainHoken(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainToukyuRirekiData = CreateShainToukyuRireki(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainKanyuRirekiData = CreateShainKanyuRireki(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, komonsakiDs)
        returnData.NkyShainRyoritsuData = CreateShainRyoritsu(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, komonsakiDs)
        returnData.NkyShainJyuminzeiData = CreateShainJyuminzei(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainTsukinTeikiData = CreateShainTsukinTeiki(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)
        returnData.NkyShainFurikomiKozaData = CreateShainFurikomiKoza(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode)

        ' The KoyouKbnID that DataIko derives from pkcode reaches only the Meisai builders from
        ' here down; the master rows above do not carry it.
        returnData.NkyKyuyoMeisaiData = CreateKyuyoMeisai(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId)
        ' returnData is passed in so that this builder can iterate the Kyuyo header rows assigned
        ' on the line above; with twelve header rows, each detail set receives twelve copies of
        ' its template, one per Tsuki.
        returnData.NkyKyuyoMeisaiKintaiData = CreateKyuyoMeisaiKintai(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId, returnData)
        returnData.NkyKyuyoMeisaiTankaData = CreateKyuyoMeisaiTanka(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId, returnData)
        returnData.NkyKyuyoMeisaiShikyuData = CreateKyuyoMeisaiShikyu(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId, returnData)
        returnData.NkyKyuyoMeisaiKojoData = CreateKyuyoMeisaiKojo(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId, returnData)
        returnData.NkyKyuyoMeisaiSonotaData = CreateKyuyoMeisaiSonota(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId, returnData)
        ' The Shoyo headers follow the same scheme with Kai 1 to 5 in place of Tsuki 1 to 12, and
        ' the three Shoyo detail builders below read them back the same way.
        returnData.NkyShoyoMeisaiData = CreateShoyoMeisai(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId)
        returnData.NkyShoyoMeisaiShikyuData = CreateShoyoMeisaiShikyu(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId, returnData)
        returnData.NkyShoyoMeisaiKojoData = CreateShoyoMeisaiKojo(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId, returnData)
        returnData.NkyShoyoMeisaiSonotaData = CreateShoyoMeisaiSonota(usercontext, logic, ifKomonsaki, naibuId, kanriId, pcode, koyouKbnId, returnData)

        Return returnData

    End Function


    ''' <summary>
    ''' Fills NkyBasicInfoData from the KAI rows. Unlike the Buka-style builders, index advances per
    ''' row here, so the template from CreateBasicInfo needs at least as many rows as KAI has, or
    ''' the row indexer throws.
    ''' </summary>
    Private Function CreateBasicInfo(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyBasicInfoData
        Dim returnData As New NkyBasicInfoData
        Dim inputData As NkyBasicInfoData
        inputData = logic.CreateBasicInfo(uc, New NkyBasicInfoData)

        Dim index As Integer = 0
        For Each drKaisha As DataRow In ifs.Tables("KAI").Rows
            inputData.M_NkyBasicInfo(index).NaibuID = naibuId
            inputData.M_NkyBasicInfo(index).KyuyoShimebi = NInt(drKaisha("sShime"))
            inputData.M_NkyBasicInfo(index).KyuyoShiharaiKbn = NStr(drKaisha("sSaito"))
            inputData.M_NkyBasicInfo(index).KyuyoShiharaibi = NInt(drKaisha("sHarai"))
            inputData.M_NkyBasicInfo(index).HokenChoshuKbn = NStr(drKaisha("jgensenckb"))
            inputData.M_NkyBasicInfo(index).ShikyuHasuShori = NStr(drKaisha("shikyuckb"))
            inputData.M_NkyBasicInfo(index).KojoHasuShori = NStr(drKaisha("koujockb"))
            inputData.M_NkyBasicInfo(index).NichiShoteiRoudouJikan = NDec(drKaisha("JikanHH"))
            inputData.M_NkyBasicInfo(index).TsukiShoteiRoudouNissu = NDec(drKaisha("NissuH"))
            inputData.M_NkyBasicInfo(index).TsukiShoteiRoudouJikan = NDec(drKaisha("JikanH"))
            inputData.M_NkyBasicInfo(index).YuukyuFuyoKbn = NBool(drKaisha("kkeikakb2"))
            inputData.M_NkyBasicInfo(index).YuukyuKoushinTsuki = NInt(drKaisha("kkeikakb2"))
            inputData.M_NkyBasicInfo(index).YuukyuKoushinKaishiNen = NInt(drKaisha("khaigukb1"))
            inputData.M_NkyBasicInfo(index).YuukyuMinusKbn = NBool(drKaisha("kkeikakb2"))
            inputData.M_NkyBasicInfo(index).YuukyuKasanNissu = NInt(drKaisha("khaigukb2"))
            inputData.M_NkyBasicInfo(index).YuukyuKurikoshiKbn = NInt(drKaisha("kkeikakb2"))
            inputData.M_NkyBasicInfo(index).YuukyuKurikoshiNissu = NInt(drKaisha("khaigukb2"))
            inputData.M_NkyBasicInfo(index).YuukyuFuyoGendoNissuKei = NInt(drKaisha("khaigukb1"))


            ' ImportRow copies the filled template row, with its current values and row state,
            ' into returnData; the template dataset itself is then discarded.
            returnData.M_NkyBasicInfo.ImportRow(inputData.M_NkyBasicInfo(index))
            index += 1
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Follows the CreateBasicInfo scheme over KAI, with one template row needed per KAI row
    ''' because index advances.
    ''' </summary>
    Private Function CreateHoken(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyHokenData
        Dim returnData As New NkyHokenData
        Dim inputData As NkyHokenData
        inputData = logic.CreateHoken(uc, New NkyHokenData)

        Dim index As Integer = 0
        For Each drKaisha As DataRow In ifs.Tables("KAI").Rows
            inputData.M_NkyHoken(index).NaibuID = naibuId
            inputData.M_NkyHoken(index).KenpoKanyuKbn = NBool(drKaisha("jkenpo"))
            inputData.M_NkyHoken(index).KenpoKbn = NStr(drKaisha("jkenposhu"))
            inputData.M_NkyHoken(index).KenpoJimushoCode = NStr(drKaisha("jkenpoban"))
            inputData.M_NkyHoken(index).KenpoSeiriCode1 = NStr(drKaisha("jkenpoban1"))
            inputData.M_NkyHoken(index).KenpoSeiriCode2 = NStr(drKaisha("jkenpoban2"))
            inputData.M_NkyHoken(index).KenpoHasuShori = NStr(drKaisha("kteirikb1"))
            inputData.M_NkyHoken(index).KounenKanyuKbn = NBool(drKaisha("jnenkin"))
            inputData.M_NkyHoken(index).KounenSeiriCode1 = NStr(drKaisha("jnenkinban1"))
            inputData.M_NkyHoken(index).KounenSeiriCode2 = NStr(drKaisha("jnenkinban2"))
            inputData.M_NkyHoken(index).KounenHasuShori = NStr(drKaisha("kteirikb1"))
            inputData.M_NkyHoken(index).KikinKanyuKbn = NBool(drKaisha("jkikin"))
            inputData.M_NkyHoken(index).KikinCode = NStr(drKaisha("jkikinban1"))
            inputData.M_NkyHoken(index).KikinJimushoCode = NStr(drKaisha("jkikinban2"))
            ' CDate throws for a DBNull or unparsable jkikinymd, and that exception ends the whole
            ' conversion.
            inputData.M_NkyHoken(index).KikinSetsuritsuYmd = CDate(drKaisha("jkikinymd"))
            inputData.M_NkyHoken(index).KikinHasuShori = NStr(drKaisha("kteirikb1"))
            inputData.M_NkyHoken(index).RouhoKanyuKbn = NBool(drKaisha("jkoyoho"))
            inputData.M_NkyHoken(index).RouhoJimushoCode1 = NStr(drKaisha("jkoyohoban"))
            inputData.M_NkyHoken(index).RouhoJimushoCode2 = NStr(drKaisha("jkoyohoban"))
            inputData.M_NkyHoken(index).RouhoJigyoshoKbn = NStr(drKaisha("jkoyoho3"))
            inputData.M_NkyHoken(index).RouhoHasuShori = NStr(drKaisha("kteirikb1"))


            returnData.M_NkyHoken.ImportRow(inputData.M_NkyHoken(index))
            index += 1
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Follows the CreateBasicInfo scheme over KAI, copying the three rate values as decimals into
    ''' one template row per KAI row.
    ''' </summary>
    Private Function CreateRyoritsu(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyRyoritsuData
        Dim returnData As New NkyRyoritsuData
        Dim inputData As NkyRyoritsuData
        inputData = logic.CreateRyoritsu(uc, New NkyRyoritsuData)

        Dim index As Integer = 0
        For Each drKaisha As DataRow In ifs.Tables("KAI").Rows
            inputData.M_NkyRyoritsu(index).NaibuID = naibuId
            inputData.M_NkyRyoritsu(index).ZentaiRyoritsu = NDec(drKaisha("jkoyohor32"))
            inputData.M_NkyRyoritsu(index).Ryoritsu = NDec(drKaisha("jkoyohor31"))
            inputData.M_NkyRyoritsu(index).ShoyoJyogen = NDec(drKaisha("jkikinjogen"))

            returnData.M_NkyRyoritsu.ImportRow(inputData.M_NkyRyoritsu(index))
            index += 1
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Copies the YKB rows into NkyKoyouKbnData with KoyouKbnID taken from kcode; index advances,
    ''' so the template needs a row for each YKB row.
    ''' </summary>
    Private Function CreateKoyouKbn(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyKoyouKbnData
        Dim returnData As New NkyKoyouKbnData
        Dim inputData As NkyKoyouKbnData
        inputData = logic.CreateKoyouKbn(uc, New NkyKoyouKbnData)

        Dim index As Integer = 0
        For Each drKaisha As DataRow In ifs.Tables("YKB").Rows
            inputData.M_NkyKoyouKbn(index).NaibuID = naibuId
            inputData.M_NkyKoyouKbn(index).KoyouKbnID = NInt(drKaisha("kcode"))
            inputData.M_NkyKoyouKbn(index).KoyouKbnName = NStr(drKaisha("kname"))

            returnData.M_NkyKoyouKbn.ImportRow(inputData.M_NkyKoyouKbn(index))
            index += 1
        Next

        Return returnData

    End Function

#End Region

#Region "削ります"
    ''' <summary>
    ''' Buka rows come from ZZSHG when that table has any rows and from ZZTNP otherwise; the two
    ''' sources are never mixed. BukaID is renumbered 1, 2, 3 in source row order, while the source
    ''' code goes to BukaCode.
    ''' </summary>
    Private Function CreateBuka(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyBukaData
        Dim returnData As New NkyBukaData
        Dim inputData As NkyBukaData
        inputData = logic.CreateBuka(uc, New NkyBukaData)

        ' index never moves, so template row 0 serves as a scratch row. Each source row overwrites
        ' it, and ImportRow copies its values at that moment, so returnData still ends with one
        ' row per source row and the template needs only one row.
        Dim index As Integer = 0
        Dim bukaId As Integer = 0
        Dim tName As String
        If ifs.Tables("ZZSHG").Rows.Count > 0 Then
            For Each drKaisha As DataRow In ifs.Tables("ZZSHG").Rows
                inputData.M_NkyBuka(index).NaibuID = naibuId
                bukaId = bukaId + 1
                inputData.M_NkyBuka(index).BukaID = bukaId
                inputData.M_NkyBuka(index).BukaCode = NStr(drKaisha("gcode"))
                tName = NStr(drKaisha("gname")).Trim

                ' LenB counts Shift_JIS bytes, so the limit of 20 is in bytes, not characters. A
                ' name of 12 full-width characters is 24 bytes and is cut with MidB2(…, 1, 20),
                ' while 20 half-width characters pass unchanged.
                If LenB(tName) > 20 Then
                    tName = Strings.MidB2(tName, 1, 20).Value
                End If

                inputData.M_NkyBuka(index).BukaName = tName

                returnData.M_NkyBuka.ImportRow(inputData.M_NkyBuka(index))
            Next

        Else

            For Each drKaisha As DataRow In ifs.Tables("ZZTNP").Rows
                inputData.M_NkyBuka(index).NaibuID = naibuId
                bukaId = bukaId + 1
                inputData.M_NkyBuka(index).BukaID = bukaId
                inputData.M_NkyBuka(index).BukaCode = NStr(drKaisha("tcode"))

                tName = NStr(drKaisha("tname")).Trim

                If LenB(tName) > 20 Then
                    tName = Strings.MidB2(tName, 1, 20).Value
                End If

                inputData.M_NkyBuka(index).BukaName = tName

                returnData.M_NkyBuka.ImportRow(inputData.M_NkyBuka(index))
            Next
        End If

        Return returnData

    End Function

    ''' <summary>
    ''' Yakushoku rows are copied from ZZYSK. Both YakushokuID and YakushokuCode take ycode, so
    ''' unlike Buka the IDs follow the source codes, and row 0 is again reused as scratch.
    ''' </summary>
    Private Function CreateYakushoku(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyYakushokuData
        Dim returnData As New NkyYakushokuData
        Dim inputData As NkyYakushokuData
        inputData = logic.CreateYakushoku(uc, New NkyYakushokuData)

        Dim index As Integer = 0
        Dim yakushokuId As Integer = 0
        Dim tName As String
        For Each drKaisha As DataRow In ifs.Tables("ZZYSK").Rows
            inputData.M_NkyYakushoku(index).NaibuID = naibuId
            yakushokuId = yakushokuId + 1
            inputData.M_NkyYakushoku(index).YakushokuID = NInt(drKaisha("ycode"))
            inputData.M_NkyYakushoku(index).YakushokuCode = NInt(drKaisha("ycode"))
            tName = NStr(drKaisha("yname")).Trim

            If LenB(tName) > 20 Then
                tName = Strings.MidB2(tName, 1, 20).Value
            End If

            inputData.M_NkyYakushoku(index).YakushokuName = tName
            ' The two flags are stored inverted: a ykb1 that NBool reads as True gives
            ' ZangyouKeisanFlg False and the reverse; ykb2 and FushurouKeisanFlg work the same
            ' way.
            inputData.M_NkyYakushoku(index).ZangyouKeisanFlg = Not NBool(drKaisha("ykb1"))
            inputData.M_NkyYakushoku(index).FushurouKeisanFlg = Not NBool(drKaisha("ykb2"))

            returnData.M_NkyYakushoku.ImportRow(inputData.M_NkyYakushoku(index))
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Shichoson rows come from NOF, with ShichosonID renumbered from 1. Each text field is trimmed
    ''' and cut to its own byte limit: 6 for ShichosonCode, 20 for the name and its reading, 10 for
    ''' KozaCode and 15 for ShiteiCode.
    ''' </summary>
    Private Function CreateShichoson(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyShichosonData
        Dim returnData As New NkyShichosonData
        Dim inputData As NkyShichosonData
        inputData = logic.CreateShichoson(uc, New NkyShichosonData)

        Dim index As Integer = 0
        Dim KanriId As Integer = 0
        Dim ShiteiCOde As String
        Dim FuriganaCode As String
        Dim KouzaCode As String
        Dim NameCode As String
        Dim sTempName As String
        For Each drKaisha As DataRow In ifs.Tables("NOF").Rows
            inputData.M_NkyShichoson(index).NaibuID = naibuId
            KanriId += 1
            inputData.M_NkyShichoson(index).ShichosonID = KanriId

            ' nshitei goes to ShichosonCode, while nbangou goes to ShiteiCode further down.
            sTempName = NStr(drKaisha("nshitei")).Trim
            If LenB(sTempName) > 6 Then
                sTempName = Strings.MidB2(sTempName, 1, 6).Value
            End If
            inputData.M_NkyShichoson(index).ShichosonCode = sTempName


            ' The listed strings are removed wherever they occur, not only at the end, and the
            ' name is trimmed afterwards, so the 20-byte limit applies to the shortened name.
            NameCode = NStr(drKaisha("nname")).Replace("役所", "").Replace("役場", "").Trim
            If LenB(NameCode) > 20 Then
                NameCode = Strings.MidB2(NameCode, 1, 20).Value
            End If
            inputData.M_NkyShichoson(index).ShichosonName = NameCode

            ' The reading gets the same treatment with three half-width kana strings removed.
            ' Half-width kana count one byte each in Shift_JIS, so up to 20 of them fit.
            FuriganaCode = NStr(drKaisha("nfuri")).Replace("ﾔｸｼｮ", "").Replace("ﾔｸｼﾖ", "").Replace("ﾔｸﾊﾞ", "").Trim
            If LenB(FuriganaCode) > 20 Then
                FuriganaCode = Strings.MidB2(FuriganaCode, 1, 20).Value
            End If
            inputData.M_NkyShichoson(index).ShichosonNameFurigana = FuriganaCode

            KouzaCode = NStr(drKaisha("nkouza")).Trim
            If LenB(KouzaCode) > 10 Then
                KouzaCode = Strings.MidB2(KouzaCode, 1, 10).Value
            End If
            inputData.M_NkyShichoson(index).KozaCode = KouzaCode

            ShiteiCOde = NStr(drKaisha("nbangou")).Trim
            If LenB(ShiteiCOde) > 15 Then
                ShiteiCOde = Strings.MidB2(ShiteiCOde, 1, 15).Value
            End If
            inputData.M_NkyShichoson(index).ShiteiCode = ShiteiCOde

            returnData.M_NkyShichoson.ImportRow(inputData.M_NkyShichoson(index))
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Bank rows come from JGI and are numbered from 1 into FurikomiBankID. BankCode and ShitenCode
    ''' are zero-padded numbers: gcode 5 gives "0005" and scode 12 gives "012", and a number longer
    ''' than the pattern keeps all its digits.
    ''' </summary>
    Private Function CreateFurikomiBank(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyFurikomiBankData
        Dim returnData As New NkyFurikomiBankData
        Dim inputData As NkyFurikomiBankData
        inputData = logic.CreateFurikomiBank(uc, New NkyFurikomiBankData)

        Dim index As Integer = 0
        Dim tName As String
        Dim tNameFuri As String
        Dim tTenmei As String
        Dim tTenmeiFuri As String
        Dim tKouza As String
        Dim tFBCode As String
        Dim bnkId As Integer = 0
        For Each drKaisha As DataRow In ifs.Tables("JGI").Rows
            inputData.M_NkyFurikomiBank(index).NaibuID = naibuId
            bnkId = bnkId + 1
            inputData.M_NkyFurikomiBank(index).FurikomiBankID = bnkId
            inputData.M_NkyFurikomiBank(index).BankCode = String.Format("{0:0000}", NInt(drKaisha("gcode")))
            inputData.M_NkyFurikomiBank(index).ShitenCode = String.Format("{0:000}", NInt(drKaisha("scode")))

            ' Bank names and their readings allow 100 bytes, branch names and their readings 20
            ' bytes, each measured after Trim.
            tName = NStr(drKaisha("gname")).Trim
            If LenB(tName) > 100 Then
                tName = Strings.MidB2(tName, 1, 100).Value
            End If
            inputData.M_NkyFurikomiBank(index).BankName = tName

            tNameFuri = NStr(drKaisha("gfuri")).Trim
            If LenB(tNameFuri) > 100 Then
                tNameFuri = Strings.MidB2(tNameFuri, 1, 100).Value
            End If
            inputData.M_NkyFurikomiBank(index).BankNameFurigana = tNameFuri

            tTenmei = NStr(drKaisha("sname")).Trim
            If LenB(tTenmei) > 20 Then
                tTenmei = Strings.MidB2(tTenmei, 1, 20).Value
            End If
            inputData.M_NkyFurikomiBank(index).ShitenName = tTenmei

            tTenmeiFuri = NStr(drKaisha("sfuri")).Trim
            If LenB(tTenmeiFuri) > 20 Then
                tTenmeiFuri = Strings.MidB2(tTenmeiFuri, 1, 20).Value
            End If
            inputData.M_NkyFurikomiBank(index).ShitenNameFurigana = tTenmeiFuri

            ' kouzakb 0 maps to "1", 1 to "2" and 2 to "4". Any other value leaves KozaShubetsu
            ' untouched on the reused row 0, so it keeps whatever the template or the previous
            ' source row put there.
            Select Case NInt(drKaisha("kouzakb"))
                Case 0 : inputData.M_NkyFurikomiBank(index).KozaShubetsu = "1"
                Case 1 : inputData.M_NkyFurikomiBank(index).KozaShubetsu = "2"
                Case 2 : inputData.M_NkyFurikomiBank(index).KozaShubetsu = "4"
            End Select


            tKouza = NStr(drKaisha("kouza")).Trim
            If LenB(tKouza) > 10 Then
                tKouza = Strings.MidB2(tKouza, 1, 10).Value
            End If
            inputData.M_NkyFurikomiBank(index).KozaCode = tKouza

            tFBCode = NStr(drKaisha("fbcode")).Trim
            If LenB(tFBCode) > 10 Then
                tFBCode = Strings.MidB2(tFBCode, 1, 10).Value
            End If
            inputData.M_NkyFurikomiBank(index).FBCode = tFBCode

            returnData.M_NkyFurikomiBank.ImportRow(inputData.M_NkyFurikomiBank(index))
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Works like CreateFurikomiBank but reads TEN and fills only the bank and branch codes, names
    ''' and readings, numbering BankShitenID from 1.
    ''' </summary>
    Private Function CreateBankShiten(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyBankShitenData
        Dim returnData As New NkyBankShitenData
        Dim inputData As NkyBankShitenData
        inputData = logic.CreateBankShiten(uc, New NkyBankShitenData)

        Dim index As Integer = 0
        Dim tName As String
        Dim tNameFuri As String
        Dim tTenmei As String
        Dim tTenmeiFuri As String
        Dim bnkId As Integer = 0

        For Each drKaisha As DataRow In ifs.Tables("TEN").Rows
            inputData.M_NkyBankShiten(index).NaibuID = naibuId
            bnkId = bnkId + 1
            inputData.M_NkyBankShiten(index).BankShitenID = bnkId
            inputData.M_NkyBankShiten(index).BankCode = String.Format("{0:0000}", NInt(drKaisha("gcode")))

            tName = NStr(drKaisha("gname")).Trim
            If LenB(tName) > 100 Then
                tName = Strings.MidB2(tName, 1, 100).Value
            End If
            inputData.M_NkyBankShiten(index).BankName = tName

            tNameFuri = NStr(drKaisha("gfuri")).Trim
            If LenB(tNameFuri) > 100 Then
                tNameFuri = Strings.MidB2(tNameFuri, 1, 100).Value
            End If
            inputData.M_NkyBankShiten(index).BankNameFurigana = tNameFuri

            inputData.M_NkyBankShiten(index).ShitenCode = String.Format("{0:000}", NInt(drKaisha("scode")))

            tTenmei = NStr(drKaisha("sname")).Trim
            If LenB(tTenmei) > 20 Then
                tTenmei = Strings.MidB2(tTenmei, 1, 20).Value
            End If
            inputData.M_NkyBankShiten(index).ShitenName = tTenmei

            tTenmeiFuri = NStr(drKaisha("sfuri")).Trim
            If LenB(tTenmeiFuri) > 20 Then
                tTenmeiFuri = Strings.MidB2(tTenmeiFuri, 1, 20).Value
            End If
            inputData.M_NkyBankShiten(index).ShitenNameFurigana = tTenmeiFuri

            returnData.M_NkyBankShiten.ImportRow(inputData.M_NkyBankShiten(index))
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Reads GIN into NkyShiyouBankData, numbering ShiyouBankID from 1 and keeping the four-digit
    ''' BankCode and the name cut to 100 bytes.
    ''' </summary>
    Private Function CreateShiyouBank(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyShiyouBankData
        Dim returnData As New NkyShiyouBankData
        Dim inputData As NkyShiyouBankData
        inputData = logic.CreateShiyouBank(uc, New NkyShiyouBankData)

        Dim index As Integer = 0
        Dim bnkId As Integer = 0
        Dim tName As String
        For Each drKaisha As DataRow In ifs.Tables("GIN").Rows
            inputData.M_NkyShiyouBank(index).NaibuID = naibuId
            bnkId = bnkId + 1
            inputData.M_NkyShiyouBank(index).ShiyouBankID = bnkId
            inputData.M_NkyShiyouBank(index).BankCode = String.Format("{0:0000}", NInt(drKaisha("gcode")))
            tName = NStr(drKaisha("gname")).Trim

            If LenB(tName) > 100 Then
                tName = Strings.MidB2(tName, 1, 100).Value
            End If

            inputData.M_NkyShiyouBank(index).BankName = tName

            returnData.M_NkyShiyouBank.ImportRow(inputData.M_NkyShiyouBank(index))
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Fills the calendar template from KAI; index advances, so the template must have a row for
    ''' every KAI row.
    ''' </summary>
    Private Function CreateCalender(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyCalenderData
        Dim returnData As New NkyCalenderData

        Dim inputData As NkyCalenderData
        inputData = logic.CreateCalender(uc, New NkyCalenderData)

        Dim index As Integer = 0
        For Each drKaisha As DataRow In ifs.Tables("KAI").Rows
            inputData.M_NkyCalender(index).NaibuID = naibuId
            inputData.M_NkyCalender(index).KisanNissu = NInt(drKaisha("kisan12"))
            inputData.M_NkyCalender(index).ShoteiRoudouNissu = NInt(drKaisha("Nissu12"))
            inputData.M_NkyCalender(index).ShoteiRoudouJikan = NDec(drKaisha("Jikan12"))
            inputData.M_NkyCalender(index).ShoteiKyujitsuNissu = NInt(drKaisha("Yasumi12"))

            returnData.M_NkyCalender.ImportRow(inputData.M_NkyCalender(index))
            index += 1
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Tsuki comes from kaisu and Shikyubi from hymdL through CDate, which throws on DBNull. index
    ''' advances, so the template needs a row per SBI row.
    ''' </summary>
    Private Function CreateKyuyoShikyubi(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyKyuyoShikyubiData
        Dim returnData As New NkyKyuyoShikyubiData

        Dim inputData As NkyKyuyoShikyubiData
        inputData = logic.CreateKyuyoShikyubi(uc, New NkyKyuyoShikyubiData)

        Dim index As Integer = 0
        For Each drKaisha As DataRow In ifs.Tables("SBI").Rows
            inputData.M_NkyKyuyoShikyubi(index).NaibuID = naibuId
            inputData.M_NkyKyuyoShikyubi(index).Tsuki = NInt(drKaisha("kaisu"))
            inputData.M_NkyKyuyoShikyubi(index).Shikyubi = CDate(drKaisha("hymdL"))
            inputData.M_NkyKyuyoShikyubi(index).InputFlg = NBool(drKaisha(""))

            returnData.M_NkyKyuyoShikyubi.ImportRow(inputData.M_NkyKyuyoShikyubi(index))
            index += 1
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Reads the same SBI rows as CreateKyuyoShikyubi but fills Kai, Shikyubi and ShoyoName (from
    ''' daimoku) for the Shoyo template.
    ''' </summary>
    Private Function CreateShoyoShikyubi(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyShoyoShikyubiData
        Dim returnData As New NkyShoyoShikyubiData

        Dim inputData As NkyShoyoShikyubiData
        inputData = logic.CreateShoyoShikyubi(uc, New NkyShoyoShikyubiData)

        Dim index As Integer = 0
        For Each drKaisha As DataRow In ifs.Tables("SBI").Rows
            inputData.M_NkyShoyoShikyubi(index).NaibuID = naibuId
            inputData.M_NkyShoyoShikyubi(index).Kai = NInt(drKaisha("kaisu"))
            inputData.M_NkyShoyoShikyubi(index).Shikyubi = CDate(drKaisha("hymdL"))
            inputData.M_NkyShoyoShikyubi(index).ShoyoName = NStr(drKaisha("daimoku"))
            inputData.M_NkyShoyoShikyubi(index).InputFlg = NBool(drKaisha(""))

            returnData.M_NkyShoyoShikyubi.ImportRow(inputData.M_NkyShoyoShikyubi(index))
            index += 1
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Maps each KOM row onto a matching or free item slot in the Kyuyo or Shoyo item templates.
    ''' mkb picks the kind: 1 Kintai, 2 Shikyu, 3 Kojo, 4 Tanka and 6 Sonota on the Kyuyo side, and
    ''' 102, 103 and 106 for Shoyo Shikyu, Kojo and Sonota; rows with any other mkb are skipped. The
    ''' Zokusei and Layout templates are shared across all rows, so attribute codes keep rising from
    ''' item to item.
    ''' </summary>
    Private Sub CreateKyuyoShoyo(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer)
        Dim inputKintai As NkyKyuyoKintaiData = logic.CreateKyuyoKintai(uc, New NkyKyuyoKintaiData)
        Dim inputShikyu As NkyKyuyoShikyuData = logic.CreateKyuyoShikyu(uc, New NkyKyuyoShikyuData)
        Dim inputKojo As NkyKyuyoKojoData = logic.CreateKyuyoKojo(uc, New NkyKyuyoKojoData)
        Dim inputTanka As NkyKyuyoTankaData = logic.CreateKyuyoTanka(uc, New NkyKyuyoTankaData)
        Dim inputSonota As NkyKyuyoSonotaData = logic.CreateKyuyoSonota(uc, New NkyKyuyoSonotaData)


        Dim inputItemShoyoShikyu As NkyShoyoShikyuData = logic.CreateShoyoShikyu(uc, New NkyShoyoShikyuData)
        Dim inputItemShoyoKojo As NkyShoyoKojoData = logic.CreateShoyoKojo(uc, New NkyShoyoKojoData)
        Dim inputItemShoyoSonota As NkyShoyoSonotaData = logic.CreateShoyoSonota(uc, New NkyShoyoSonotaData)
        Dim inputZokuseiKyuyo As NkyKyuyoKoumokuZokuseiData
        inputZokuseiKyuyo = logic.CreateKyuyoKoumokuZokusei(uc, New NkyKyuyoKoumokuZokuseiData)
        Dim inputLayoutKyuyo As NkyKyuyoLayoutData = logic.CreateKyuyoLayout(uc, New NkyKyuyoLayoutData)
        Dim inputZokuseiShoyo As NkyShoyoKoumokuZokuseiData = logic.CreateShoyoKoumokuZokusei(uc, New NkyShoyoKoumokuZokuseiData)
        Dim inputLayoutShoyo As NkyShoyoLayoutData = logic.CreateShoyoLayout(uc, New NkyShoyoLayoutData)

        Dim itemNumber As Integer = 0
        Dim pName As String
        For Each drItem As DataRow In ifs.Tables("KOM").Rows

            ' Only the name used for the slot lookup is normalised; the Create* helpers still
            ' write the raw mname into KoumokuName.
            pName = ConvartItemName(NStr(drItem("mname")))
            Dim mkbKbn As Integer = NInt(drItem("mkb"))

            If mkbKbn = 1 Then '　月給項目の場合はTemp0 = K.KintaiID
                ' items carries "number", the KoumokuID of the slot to fill, and "found", which is
                ' False when a blank slot was taken; a False value makes the helper add a new
                ' attribute code and, for some kinds, a layout entry.
                Dim items As Hashtable = GetNumFromItemName(inputKintai, pName)
                CreateKyuyoKintai(drItem, inputKintai, inputZokuseiKyuyo, inputLayoutKyuyo, naibuId, items)

            ElseIf mkbKbn = 2 Then '　月給項目の場合はTemp0 = K.ShikyuID
                Dim items As Hashtable = GetNumFromItemName(inputShikyu, pName)
                CreateKyuyoShikyu(drItem, inputShikyu, inputZokuseiKyuyo, inputLayoutKyuyo, naibuId, items)

            ElseIf mkbKbn = 3 Then '　月給項目の場合はTemp0 = K.KojoID
                Dim items As Hashtable = GetNumFromItemName(inputKojo, pName)
                CreateKyuyoKojo(drItem, inputKojo, inputZokuseiKyuyo, inputLayoutKyuyo, naibuId, items)

            ElseIf mkbKbn = 4 Then '　月給項目の場合はTemp0 = K.TankaID
                Dim items As Hashtable = GetNumFromItemName(inputTanka, pName)
                CreateKyuyoTanka(drItem, inputTanka, inputZokuseiKyuyo, inputLayoutKyuyo, naibuId, items)

            ElseIf mkbKbn = 6 Then '　月給項目の場合はTemp0 = K.SonotaID
                Dim items As Hashtable = GetNumFromItemName(inputSonota, pName)
                CreateKyuyoSonota(drItem, inputSonota, inputZokuseiKyuyo, inputLayoutKyuyo, naibuId, items)

            ElseIf mkbKbn = 102 Then '　賞与項目の場合はTemp0 = S.ShikyuID
                Dim items As Hashtable = GetNumFromItemName(inputItemShoyoShikyu, pName)
                CreateShoyoShikyu(drItem, inputItemShoyoShikyu, inputZokuseiShoyo, inputLayoutShoyo, naibuId, items)

            ElseIf mkbKbn = 103 Then '　賞与項目の場合はTemp0 = S.KojoID
                Dim items As Hashtable = GetNumFromItemName(inputItemShoyoKojo, pName)
                CreateShoyoKojo(drItem, inputItemShoyoKojo, inputZokuseiShoyo, inputLayoutShoyo, naibuId, items)

            ElseIf mkbKbn = 106 Then '　賞与項目の場合はTemp0 = S.SonotaID
                Dim items As Hashtable = GetNumFromItemName(inputItemShoyoSonota, pName)
                CreateShoyoSonota(drItem, inputItemShoyoSonota, inputZokuseiShoyo, inputLayoutShoyo, naibuId, items)

            End If
        Next
    End Sub

    ''' <summary>
    ''' Two source names are shortened to the forms the templates use, e.g. "欠勤単価" becomes "欠勤".
    ''' These are also the names SetKoumokuKeisanKbn looks for, and any other name comes back only
    ''' trimmed.
    ''' </summary>
    Private Function ConvartItemName(itemName As String) As String
        Dim pName As String = itemName.Trim
        If pName.Equals("不就労単価") Then
            pName = "不就労"
        ElseIf pName.Equals("欠勤単価") Then
            pName = "欠勤"
        End If

        Return pName
    End Function

    ''' <summary>
    ''' Looks for a template row whose KoumokuName equals itemName and returns its KoumokuID with
    ''' found True. Otherwise it takes the blank-named row with the lowest KoumokuID and returns
    ''' found False; if no blank row is left, drNull(0) throws. Example: rows 1 "A", 2 "" and 3 ""
    ''' with itemName "B" give number 2, found False. Because the helper then writes mname into row
    ''' 2, the next unmatched name gets 3.
    ''' </summary>
    Private Function GetNumFromItemName(ds As DataSet, itemName As String) As Hashtable
        Dim returnTable As New Hashtable
        Dim i As Integer = 0
        Dim found As Boolean = False

        Dim drs() As DataRow = ds.Tables(0).Select("KoumokuName='" & itemName & "'")

        If drs.Length > 0 Then
            i = NInt(drs(0)("KoumokuID"))
            found = True

        Else
            Dim drNull() As DataRow = ds.Tables(0).Select("KoumokuName=''", "KoumokuID ASC")
            i = NInt(drNull(0)("KoumokuID"))
        End If

        returnTable.Add("number", NInt(i))
        returnTable.Add("found", NBool(found))

        Return returnTable

    End Function

    ''' <summary>
    ''' Fills the Kintai slot chosen by GetNumFromItemName. The Select by KoumokuID is expected to
    ''' return that slot, and inData(0) throws if the ID is absent.
    ''' </summary>
    Private Sub CreateKyuyoKintai(kom As DataRow, terget As NkyKyuyoKintaiData, zok As NkyKyuyoKoumokuZokuseiData, lay As NkyKyuyoLayoutData, naibuId As Integer, items As Hashtable)
        Dim inData As NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow()
        inData = terget.Tables(0).Select("KoumokuID=" & NStr(items("number")))

        Dim index As Integer = 0
        inData(index).NaibuID = naibuId
        inData(index).KoumokuName = NStr(kom("mname"))
        ' TitlePrintKbn copies mprnkb except that 0 becomes "2": mprnkb 0 gives "2" and 1 gives
        ' "1".
        inData(index).TitlePrintKbn = NStr(kom("mprnkb"))

        If NInt(kom("mprnkb")) = 0 Then
            inData(index).TitlePrintKbn = "2"
        End If

        ' Only a newly taken slot gets an attribute code of KoumokuKbn "1" and a layout entry; a
        ' slot matched by name keeps the ones it already has.
        If NBool(items("found")) = False Then
            inData(index).KoumokuZokuseiCode = CreateKyuyoKoumokuZokusei("1", kom, zok, naibuId, NInt(items("number")))
            CreateKyuyoLayout("1", kom, lay, naibuId, NInt(items("number")))
        End If

    End Sub

    ''' <summary>
    ''' Tanka slots store mtanka in Hikazei and, when new, get a KoumokuKbn "2" attribute code but
    ''' no layout entry.
    ''' </summary>
    Private Sub CreateKyuyoTanka(kom As DataRow, terget As NkyKyuyoTankaData, zok As NkyKyuyoKoumokuZokuseiData, lay As NkyKyuyoLayoutData, naibuId As Integer, items As Hashtable)
        Dim inData As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        inData = terget.Tables(0).Select("KoumokuID=" & NStr(items("number")))

        Dim index As Integer = 0
        inData(index).NaibuID = naibuId
        inData(index).KoumokuName = NStr(kom("mname"))
        inData(index).Hikazei = NDec(kom("mtanka"))

        If NBool(items("found")) = False Then
            inData(index).KoumokuZokuseiCode = CreateKyuyoKoumokuZokusei("2", kom, zok, naibuId, NInt(items("number")))
        End If

    End Sub

    Private Sub CreateKyuyoShikyu(kom As DataRow, terget As NkyKyuyoShikyuData, zok As NkyKyuyoKoumokuZokuseiData, lay As NkyKyuyoLayoutData, naibuId As Integer, items As Hashtable)
        Dim inData As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        inData = terget.Tables(0).Select("KoumokuID=" & NStr(items("number")))

        Dim index As Integer = 0
        inData(index).NaibuID = naibuId
        inData(index).KoumokuName = NStr(kom("mname"))
        ' Not on an Integer is bitwise in Visual Basic: an even mkotkb gives Not 0, which is -1,
        ' and an odd one gives Not 1, which is -2, before NStr turns it into text. mroukb below
        ' works the same way, with 0 giving -1 and 1 giving -2.
        inData(index).KagenKbn = NStr(Not (NInt(kom("mkotkb")) And 1))
        ' KazeiKbn is the inverse of mzeikb as NBool reads it.
        inData(index).KazeiKbn = Not NBool(kom("mzeikb"))
        inData(index).KoteiHendouKbn = NStr(kom("myobi02"))

        inData(index).ChinginShukeiKbn = NStr(Not NInt(kom("mroukb")))
        ' HoushuShukeiKbn shifts mshakb up by one: 0 gives "1" and 1 gives "2".
        inData(index).HoushuShukeiKbn = NStr(NInt(kom("mshakb")) + 1)
        inData(index).TitlePrintKbn = NStr(kom("mprnkb"))
        If NInt(kom("mprnkb")) = 0 Then
            inData(index).TitlePrintKbn = "2"
        End If

        ' mcalkb 0 maps to "3", 1 to "1", 2 to "0" and 3 to "2"; any other value leaves the
        ' template's ShikyuHasuShori in place.
        Select Case NInt(kom("mcalkb"))
            Case 0 : inData(index).ShikyuHasuShori = "3"
            Case 1 : inData(index).ShikyuHasuShori = "1"
            Case 2 : inData(index).ShikyuHasuShori = "0"
            Case 3 : inData(index).ShikyuHasuShori = "2"
        End Select

        ' New Shikyu slots get a KoumokuKbn "3" attribute code and a layout position taken from
        ' the kbn 3 range of GetKoumokuLayoutString.
        If NBool(items("found")) = False Then
            inData(index).KoumokuZokuseiCode = CreateKyuyoKoumokuZokusei("3", kom, zok, naibuId, NInt(items("number")))
            CreateKyuyoLayout("3", kom, lay, naibuId, NInt(items("number")))
        End If

    End Sub

    ''' <summary>
    ''' Kojo slots copy the name and print flag like Kintai, and they take the same mcalkb mapping
    ''' as Shikyu into KojoHasuShori.
    ''' </summary>
    Private Sub CreateKyuyoKojo(kom As DataRow, terget As NkyKyuyoKojoData, zok As NkyKyuyoKoumokuZokuseiData, lay As NkyKyuyoLayoutData, naibuId As Integer, items As Hashtable)
        Dim inData As NkyKyuyoKojoData.M_NkyKyuyoKojoRow()
        inData = terget.Tables(0).Select("KoumokuID=" & NStr(items("number")))

        Dim index As Integer = 0
        inData(index).NaibuID = naibuId
        inData(index).KoumokuName = NStr(kom("mname"))
        inData(index).TitlePrintKbn = NStr(kom("mprnkb"))

        If NInt(kom("mprnkb")) = 0 Then
            inData(index).TitlePrintKbn = "2"
        End If

        Select Case NInt(kom("mcalkb"))
            Case 0 : inData(index).KojoHasuShori = "3"
            Case 1 : inData(index).KojoHasuShori = "1"
            Case 2 : inData(index).KojoHasuShori = "0"
            Case 3 : inData(index).KojoHasuShori = "2"
        End Select

        ' New Kojo slots use KoumokuKbn "4" for both the attribute code and the layout range.
        If NBool(items("found")) = False Then
            inData(index).KoumokuZokuseiCode = CreateKyuyoKoumokuZokusei("4", kom, zok, naibuId, NInt(items("number")))
            CreateKyuyoLayout("4", kom, lay, naibuId, NInt(items("number")))
        End If
    End Sub

    ''' <summary>
    ''' Sonota slots copy the name and print flag and, when new, get a KoumokuKbn "5" attribute
    ''' code; no layout entry is created for them.
    ''' </summary>
    Private Sub CreateKyuyoSonota(kom As DataRow, terget As NkyKyuyoSonotaData, zok As NkyKyuyoKoumokuZokuseiData, lay As NkyKyuyoLayoutData, naibuId As Integer, items As Hashtable)
        Dim inData As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow()
        inData = terget.Tables(0).Select("KoumokuID=" & NStr(items("number")))

        Dim index As Integer = 0
        inData(index).NaibuID = naibuId
        inData(index).KoumokuName = NStr(kom("mname"))
        inData(index).TitlePrintKbn = NStr(kom("mprnkb"))

        If NInt(kom("mprnkb")) = 0 Then
            inData(index).TitlePrintKbn = "2"
        End If

        If NBool(items("found")) = False Then
            inData(index).KoumokuZokuseiCode = CreateKyuyoKoumokuZokusei("5", kom, zok, naibuId, NInt(items("number")))

        End If

    End Sub

    Private Function CreateKyuyoYuukyu(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyKyuyoYuukyuData
        Return Nothing
    End Function

    ''' <summary>
    ''' Appends a new Kyuyo attribute row for KoumokuKbn kbn and returns its code. It reads the
    ''' existing rows of that kbn ordered by KoumokuZokuseiCode descending and uses the first row's
    ''' code plus one; if that row holds "14", the new code is "15". At least one row of that kbn
    ''' must already exist, or zokRows(0) throws.
    ''' </summary>
    Private Function CreateKyuyoKoumokuZokusei(kbn As String, kom As DataRow, terget As NkyKyuyoKoumokuZokuseiData, naibuId As Integer, itemNum As Integer) As String
        Dim zokRows As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow()
        Dim inData As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow
        Dim index As Integer = 0
        zokRows = terget.Tables(0).Select("KoumokuKbn = '" & kbn & "'", "KoumokuZokuseiCode DESC")

        inData = terget.M_NkyKyuyoKoumokuZokusei.NewM_NkyKyuyoKoumokuZokuseiRow
        ' JimushoID and KoumokuKbn are copied from that first existing row rather than taken from
        ' the caller.
        inData.JimushoID = zokRows(index).JimushoID
        inData.NaibuID = naibuId
        inData.KoumokuKbn = zokRows(index).KoumokuKbn
        ' The eight-character bounds sort before and after any other eight-digit text, so the new
        ' attribute is not limited to a period.
        inData.StartYmd = "00000000"
        inData.EndYmd = "99999999"
        inData.SetCommentNull()
        inData.SetRowVersionNull()
        inData.LastUpdateUserID = "e-pap"
        inData.LastUpdateTime = System.DateTime.Now

        inData.KoumokuZokuseiCode = NStr(NInt(zokRows(index).KoumokuZokuseiCode) + 1)
        inData.KoumokuZokuseiName = NStr(kom("mname"))

        ' The row is added to the shared template, so the next call for the same kbn sees it and
        ' numbers after it.
        terget.M_NkyKyuyoKoumokuZokusei.AddM_NkyKyuyoKoumokuZokuseiRow(inData)

        ' The caller stores this code on the item row, which links the item to the attribute just
        ' created.
        Return inData.KoumokuZokuseiCode

    End Function


    ''' <summary>
    ''' Places a new item on the Kyuyo layout. The filter keeps rows of KoumokuKbn kbn inside the
    ''' range from GetKoumokuLayoutString, the lowest KoumokuLayoutID among them is taken, and
    ''' KoumokuID and the display name are written into it. For kbn "3" the filter is "KoumokuKbn=3
    ''' and KoumokuLayoutID &gt;= 202 and KoumokuLayoutID &lt;= 222". If nothing matches, inDatas(0)
    ''' throws.
    ''' </summary>
    Private Sub CreateKyuyoLayout(kbn As String, kom As DataRow, terget As NkyKyuyoLayoutData, naibuId As Integer, itemNum As Integer)

        Dim klstr As String = GetKoumokuLayoutString(1, kbn)
        ' An empty range string adds no clause, so the filter then rests on KoumokuKbn alone.
        If klstr.Trim.Length > 0 Then
            klstr = " and " & klstr
        End If

        Dim inDatas As NkyKyuyoLayoutData.M_NkyKyuyoLayoutRow()
        inDatas = terget.Tables(0).Select("KoumokuKbn=" & kbn & klstr, "KoumokuLayoutID ASC")

        Dim index As Integer = 0
        inDatas(index).NaibuID = naibuId
        inDatas(index).KoumokuID = itemNum
        inDatas(index).KoumokuDisplayName = NStr(kom("mname"))


    End Sub

    ''' <summary>
    ''' Returns the KoumokuLayoutID range clause for a kbn. payKbn 1 covers kbn 1, 3 and 4; any
    ''' other payKbn covers only 3 and 4, with narrower ranges; every other kbn yields an empty
    ''' string.
    ''' </summary>
    Private Function GetKoumokuLayoutString(payKbn As Integer, kbn As String) As String
        Dim klstr As String = ""
        If payKbn = 1 Then

            Select Case NInt(kbn)
                Case 1
                    klstr = "KoumokuLayoutID >= 113 and KoumokuLayoutID <= 119 or KoumokuLayoutID >= 125 and KoumokuLayoutID <= 131"

                Case 3
                    klstr = "KoumokuLayoutID >= 202 and KoumokuLayoutID <= 222"
                Case 4
                    klstr = "KoumokuLayoutID >= 313 and KoumokuLayoutID <= 330"
                Case Else
            End Select

        Else
            Select Case NInt(kbn)
                Case 3
                    klstr = "KoumokuLayoutID >= 202 and KoumokuLayoutID <= 205 or KoumokuLayoutID >= 213 and KoumokuLayoutID <= 217"
                Case 4
                    klstr = "KoumokuLayoutID >= 313 and KoumokuLayoutID <= 318"
                Case Else
            End Select
        End If

        Return klstr

    End Function

    ''' <summary>
    ''' Shoyo Shikyu uses the same field mapping as Kyuyo Shikyu except that KoteiHendouKbn is not
    ''' set, and a newly taken slot gets no attribute code here.
    ''' </summary>
    Private Sub CreateShoyoShikyu(kom As DataRow, terget As NkyShoyoShikyuData, zok As NkyShoyoKoumokuZokuseiData, lay As NkyShoyoLayoutData, naibuId As Integer, items As Hashtable)
        Dim inData As NkyShoyoShikyuData.M_NkyShoyoShikyuRow()
        inData = terget.Tables(0).Select("KoumokuID=" & NStr(items("number")))

        Dim index As Integer = 0
        inData(index).NaibuID = naibuId
        inData(index).KoumokuName = NStr(kom("mname"))
        inData(index).KagenKbn = NStr(Not (NInt(kom("mkotkb")) And 1))
        inData(index).KazeiKbn = Not NBool(kom("mzeikb"))
        inData(index).ChinginShukeiKbn = NStr(Not NInt(kom("mroukb")))
        inData(index).HoushuShukeiKbn = NStr(NInt(kom("mshakb")) + 1)
        inData(index).TitlePrintKbn = NStr(kom("mprnkb"))
        If NInt(kom("mprnkb")) = 0 Then
            inData(index).TitlePrintKbn = "2"
        End If

        Select Case NInt(kom("mcalkb"))
            Case 0 : inData(index).ShikyuHasuShori = "3"
            Case 1 : inData(index).ShikyuHasuShori = "1"
            Case 2 : inData(index).ShikyuHasuShori = "0"
            Case 3 : inData(index).ShikyuHasuShori = "2"
        End Select

        If NBool(items("found")) = False Then
            ' 賞与の項目はレイアウト区分がないので、付与しない
        End If

    End Sub

    ''' <summary>
    ''' Shoyo Kojo mirrors Kyuyo Kojo, including the mcalkb mapping, and a new slot gets no
    ''' attribute code.
    ''' </summary>
    Private Sub CreateShoyoKojo(kom As DataRow, terget As NkyShoyoKojoData, zok As NkyShoyoKoumokuZokuseiData, lay As NkyShoyoLayoutData, naibuId As Integer, items As Hashtable)
        Dim inData As NkyShoyoKojoData.M_NkyShoyoKojoRow()
        inData = terget.Tables(0).Select("KoumokuID=" & NStr(items("number")))

        Dim index As Integer = 0
        inData(index).NaibuID = naibuId
        inData(index).KoumokuName = NStr(kom("mname"))
        inData(index).TitlePrintKbn = NStr(kom("mprnkb"))

        If NInt(kom("mprnkb")) = 0 Then
            inData(index).TitlePrintKbn = "2"
        End If

        Select Case NInt(kom("mcalkb"))
            Case 0 : inData(index).KojoHasuShori = "3"
            Case 1 : inData(index).KojoHasuShori = "1"
            Case 2 : inData(index).KojoHasuShori = "0"
            Case 3 : inData(index).KojoHasuShori = "2"
        End Select

        If NBool(items("found")) = False Then
            ' 賞与の項目はレイアウト区分がないので、付与しない
        End If
    End Sub

    ''' <summary>
    ''' Shoyo Sonota copies only the name and print flag, and a new slot gets no attribute code.
    ''' </summary>
    Private Sub CreateShoyoSonota(kom As DataRow, terget As NkyShoyoSonotaData, zok As NkyShoyoKoumokuZokuseiData, lay As NkyShoyoLayoutData, naibuId As Integer, items As Hashtable)
        Dim inData As NkyShoyoSonotaData.M_NkyShoyoSonotaRow()
        inData = terget.Tables(0).Select("KoumokuID=" & NStr(items("number")))

        Dim index As Integer = 0
        inData(index).NaibuID = naibuId
        inData(index).KoumokuName = NStr(kom("mname"))
        inData(index).TitlePrintKbn = NStr(kom("mprnkb"))

        If NInt(kom("mprnkb")) = 0 Then
            inData(index).TitlePrintKbn = "2"
        End If

        If NBool(items("found")) = False Then
            ' 賞与の項目はレイアウト区分がないので、付与しない
        End If

    End Sub

    ''' <summary>
    ''' Fills one template row per KOM row, with index advancing, so the template needs as many rows
    ''' as KOM has; KoumokuZokuseiName takes mname.
    ''' </summary>
    Private Function CreateShoyoKoumokuZokusei(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyShoyoKoumokuZokuseiData
        Dim returnData As New NkyShoyoKoumokuZokuseiData

        Dim inputData As NkyShoyoKoumokuZokuseiData
        inputData = logic.CreateShoyoKoumokuZokusei(uc, New NkyShoyoKoumokuZokuseiData)

        Dim index As Integer = 0
        For Each drBuka As DataRow In ifs.Tables("KOM").Rows
            inputData.M_NkyShoyoKoumokuZokusei(index).NaibuID = naibuId
            inputData.M_NkyShoyoKoumokuZokusei(index).KoumokuZokuseiCode = NStr(drBuka(""))
            inputData.M_NkyShoyoKoumokuZokusei(index).KoumokuZokuseiName = NStr(drBuka("mname"))

            returnData.M_NkyShoyoKoumokuZokusei.ImportRow(inputData.M_NkyShoyoKoumokuZokusei(index))
            index += 1
        Next

        Return returnData
    End Function

    ''' <summary>
    ''' Uses the same per-row scheme as CreateShoyoKoumokuZokusei for the Shoyo layout template.
    ''' </summary>
    Private Function CreateShoyoLayout(uc As UserContextData, logic As NkyCreateKomonsakiLogic, ifs As DataSet, naibuId As Integer) As NkyShoyoLayoutData
        Dim returnData As New NkyShoyoLayoutData
        Dim inputData As NkyShoyoLayoutData
        inputData = logic.CreateShoyoLayout(uc, New NkyShoyoLayoutData)

        Dim index As Integer = 0
        For Each drKomk As DataRow In ifs.Tables("KOM").Rows
            inputData.M_NkyShoyoLayout(index).NaibuID = naibuId
            inputData.M_NkyShoyoLayout(index).KoumokuID = NInt(drKomk(""))
            inputData.M_NkyShoyoLayout(index).KoumokuDisplayName = NStr(drKomk("mname"))

            returnData.M_NkyShoyoLayout.ImportRow(inputData.M_NkyShoyoLayout(index))
            index += 1
        Next

        Return returnData

    End Function



    '社員
    Private Function CreateShainInfo(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, komonsakiDs As NkyCreateKomonsakiData) As NkyShainInfoData
        ' Builds the NkyShainInfo row for pcode, with the template seeded from
        ' komonsakiDs.NkyBasicInfoData. index stays 0, so if ZZPER held two rows with this pcode,
        ' each would still be imported as its own row from the reused template row.
        Dim returnData As New NkyShainInfoData
        Dim inputData As NkyShainInfoData
        inputData = logic.CreateShainInfo(uc, New NkyShainInfoData, komonsakiDs.NkyBasicInfoData)

        Dim index As Integer = 0
        For Each drShain As DataRow In ifs.Tables("ZZPER").Select("pcode = '" & pcode & "'")
            inputData.M_NkyShainInfo(index).NaibuID = naibuId
            inputData.M_NkyShainInfo(index).KanriID = kanriId
            ' The zero-padded six-character form is the one DataIko matches against when pattern
            ' "2" looks up stored employees.
            inputData.M_NkyShainInfo(index).ShainCode = NStr(drShain("pcode")).PadLeft(6, "0"c)

            ' A zero pscode leaves the template's JigyoshoCode in place.
            If NInt(drShain("pscode")) <> 0 Then
                inputData.M_NkyShainInfo(index).JigyoshoCode = NInt(drShain("pscode"))
            End If

            '部課ｺｰﾄﾞを設定
            If IsDBNull(drShain("pnin02")) Or NStr(drShain("pnin02")).Trim.Equals(String.Empty) Then
                ' With no pnin02, the ptcode value is used unchanged as BukaCode.
                inputData.M_NkyShainInfo(index).BukaCode = NStr(drShain("ptcode"))

            Else

                '入力部課ｺｰﾄﾞがあればそれを設定
                '入力部課ｺｰﾄﾞがない場合在籍部課ｺｰﾄﾞをそのまま設定する
                'ただし、在籍部課ｺｰﾄﾞが3000番台などであればEAXBのコードに変換して設定する
                Dim tCode As Integer = NInt(drShain("pnin02"))
                ' The numeric range of pnin02 decides the result: 1 to 999 is kept as the code,
                ' 1000 to 1099 and 3700 to 9999 leave BukaCode null, and 1100 to 3699 are
                ' converted to a letter plus two digits. A value of 0, below 0 or above 9999
                ' matches no branch, so the template's BukaCode stays.
                If 0 < tCode And tCode <= 999 Then
                    inputData.M_NkyShainInfo(index).BukaCode = NStr(drShain("pnin02"))

                ElseIf 1000 <= tCode And tCode <= 1099 Then
                    '社員毎の上書き入力の対象
                    inputData.M_NkyShainInfo(index).SetBukaCodeNull()       '入力はBukaCode=Nullにする

                ElseIf 1100 <= tCode And tCode <= 3699 Then
                    '要EAXBコード変換 ⇒変換ルールは不明
                    Dim Strkugiri As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"
                    ' The first two digits minus 11 index the alphabet, and digits three and four
                    ' follow. For 1234 that is 12 - 11 = 1, giving "B" then "34", so "B34"; 1100
                    ' gives "A00" and 3699 gives 36 - 11 = 25, so "Z99".
                    inputData.M_NkyShainInfo(index).BukaCode = Strkugiri.Substring(NInt(NStr(tCode).Substring(0, 2)) - 11, 1) & NStr(tCode).Substring(2, 2)

                ElseIf 3700 <= tCode And tCode <= 9999 Then
                    '社員毎の上書き入力の対象
                    inputData.M_NkyShainInfo(index).SetBukaCodeNull()
                End If

            End If

            inputData.M_NkyShainInfo(index).ZenkaiYuukyuFuyoNissu = NInt(drShain("pyzan"))

            returnData.M_NkyShainInfo.ImportRow(inputData.M_NkyShainInfo(index))
        Next
        Return returnData
    End Function
    ''' <summary>
    ''' Nothing from the source is read here; every row the logic creates is imported with only
    ''' KanriID set. CreateShainHoken, ToukyuRireki, Jyuminzei, TsukinTeiki, FurikomiKoza and the
    ''' Kyuyo and Shoyo Tanka, Shikyu and Kojo builders follow the same scheme.
    ''' </summary>
    Private Function CreateShainHaigusha(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainHaigushaData
        Dim returnData As New NkyShainHaigushaData
        Dim inputData As NkyShainHaigushaData
        inputData = logic.CreateShainHaigusha(uc, New NkyShainHaigushaData)

        For Each inData As NkyShainHaigushaData.M_NkyShainHaigushaRow In inputData.M_NkyShainHaigusha.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainHaigusha.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainFuyosha(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainFuyoshaData
        Dim returnData As New NkyShainFuyoshaData
        Dim inputData As NkyShainFuyoshaData
        inputData = logic.CreateShainFuyosha(uc, New NkyShainFuyoshaData)

        Dim index As Integer = 0
        Dim tName As String
        Dim tZokugara As String
        Dim cnt As Integer

        ' FUY rows are taken in fuyono order. Numbers up to 1000 describe one Fuyosha row each,
        ' while 1001 to 1008 are summary rows read by CreateShainFuyoNinzu.
        For Each drFuyosha As DataRow In ifs.Tables("FUY").Select("pcode = '" & pcode & "'", "fuyono ASC")
            If NInt(drFuyosha("fuyono")) <= 1000 Then
                inputData.M_NkyShainFuyosha(index).NaibuID = naibuId
                inputData.M_NkyShainFuyosha(index).KanriID = kanriId

                ' The name is capped at 30 bytes and FuyoZokugara below at 10, both measured in
                ' Shift_JIS after Trim.
                tName = NStr(drFuyosha("fname")).Trim
                If LenB(tName) > 30 Then
                    tName = Strings.MidB2(tName, 1, 30).Value
                End If
                inputData.M_NkyShainFuyosha(index).FuyoName = tName

                tZokugara = NStr(drFuyosha("fzoku")).Trim
                If LenB(tZokugara) > 10 Then
                    tZokugara = Strings.MidB2(tZokugara, 1, 10).Value
                End If
                inputData.M_NkyShainFuyosha(index).FuyoZokugara = tZokugara

                ' CDate throws on a DBNull or unparsable fbirthday, which aborts the run.
                inputData.M_NkyShainFuyosha(index).FuyoBirthday = CDate(drFuyosha("fbirthday"))

                ' fkubun 0 gives FuyoKbn "1", 1 gives "2", and 2 or 3 both give "3"; any other
                ' value keeps the template value.
                If NStr(drFuyosha("fkubun")) = "0" Then
                    inputData.M_NkyShainFuyosha(index).FuyoKbn = "1"
                ElseIf NStr(drFuyosha("fkubun")) = "1" Then
                    inputData.M_NkyShainFuyosha(index).FuyoKbn = "2"
                ElseIf NStr(drFuyosha("fkubun")) = "2" Or NStr(drFuyosha("fkubun")) = "3" Then
                    inputData.M_NkyShainFuyosha(index).FuyoKbn = "3"
                End If

                ' FuyoDokyoKbn depends on fkubun and fdoukyo together. fkubun 2 with fdoukyo 1
                ' gives "2", fkubun 3 with fdoukyo 1 gives "1", fkubun 2 or 3 with any other
                ' fdoukyo gives "3", and every other fkubun gives "0".
                If NStr(drFuyosha("fkubun")) = "2" Or NStr(drFuyosha("fkubun")) = "3" Then
                    If NStr(drFuyosha("fkubun")) = "2" And NStr(drFuyosha("fdoukyo")) = "1" Then
                        inputData.M_NkyShainFuyosha(index).FuyoDokyoKbn = "2"
                    ElseIf NStr(drFuyosha("fkubun")) = "3" And NStr(drFuyosha("fdoukyo")) = "1" Then
                        inputData.M_NkyShainFuyosha(index).FuyoDokyoKbn = "1"
                    Else
                        inputData.M_NkyShainFuyosha(index).FuyoDokyoKbn = "3"
                    End If
                Else
                    inputData.M_NkyShainFuyosha(index).FuyoDokyoKbn = "0"
                End If

                ' shogaiKbn,tokusKbn,doktkKbn
                If NStr(drFuyosha("fshogai")) = "0" Then
                    inputData.M_NkyShainFuyosha(index).FuyoShogaiKbn = "0"
                ElseIf NStr(drFuyosha("fshogai")) = "1" Then
                    inputData.M_NkyShainFuyosha(index).FuyoShogaiKbn = "1"
                ElseIf NStr(drFuyosha("fshogai")) = "2" Then
                    If NStr(drFuyosha("fdoukyo")) = "0" Then
                        inputData.M_NkyShainFuyosha(index).FuyoShogaiKbn = "2"
                    Else
                        inputData.M_NkyShainFuyosha(index).FuyoShogaiKbn = "3"
                    End If
                End If

                returnData.M_NkyShainFuyosha.ImportRow(inputData.M_NkyShainFuyosha(index))
                index += 1
                ' Filling stops once every template row has been used, so further FUY rows for
                ' this employee are dropped.
                If index = inputData.M_NkyShainFuyosha.Count Then
                    Exit For
                End If


            End If

        Next

        ' The remaining rows up to index 9 are imported blank, carrying only NaibuID and KanriID.
        ' For example, three source rows fill rows 0 to 2, and rows 3 to 9 are padded, for ten
        ' rows in total.
        For cnt = index To 9
            inputData.M_NkyShainFuyosha(cnt).NaibuID = naibuId
            inputData.M_NkyShainFuyosha(cnt).KanriID = kanriId
            returnData.M_NkyShainFuyosha.ImportRow(inputData.M_NkyShainFuyosha(cnt))
        Next
        Return returnData
    End Function
    ''' <summary>
    ''' Builds one summary row. Each FUY row whose fuyono is 1001 to 1008 sets one count from fkubun
    ''' and turns on its matching Kbn flag; for example, fuyono 1003 with fkubun 2 sets FuyoRojinsu
    ''' to 2 and FuyoRojinsuKbn to True. Codes absent from FUY leave the template values, and when a
    ''' code appears twice the last row seen wins.
    ''' </summary>
    Private Function CreateShainFuyoNinzu(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainFuyoNinzuData
        Dim returnData As New NkyShainFuyoNinzuData
        Dim inputData As NkyShainFuyoNinzuData
        inputData = logic.CreateShainFuyoNinzu(uc, New NkyShainFuyoNinzuData)

        Dim index As Integer = 0
        inputData.M_NkyShainFuyoNinzu(index).NaibuID = naibuId
        inputData.M_NkyShainFuyoNinzu(index).KanriID = kanriId

        For Each drFuyosha As DataRow In ifs.Tables("FUY").Select("pcode = '" & pcode & "'")
            If NInt(drFuyosha("fuyono")) = 1001 Then
                inputData.M_NkyShainFuyoNinzu(index).FuyoTotal = NInt(drFuyosha("fkubun"))
                inputData.M_NkyShainFuyoNinzu(index).FuyoTotalKbn = True
            ElseIf NInt(drFuyosha("fuyono")) = 1002 Then
                inputData.M_NkyShainFuyoNinzu(index).FuyoTokuteisu = NInt(drFuyosha("fkubun"))
                inputData.M_NkyShainFuyoNinzu(index).FuyoTokuteisuKbn = True
            ElseIf NInt(drFuyosha("fuyono")) = 1003 Then
                inputData.M_NkyShainFuyoNinzu(index).FuyoRojinsu = NInt(drFuyosha("fkubun"))
                inputData.M_NkyShainFuyoNinzu(index).FuyoRojinsuKbn = True
            ElseIf NInt(drFuyosha("fuyono")) = 1004 Then
                inputData.M_NkyShainFuyoNinzu(index).FuyoRoshinsu = NInt(drFuyosha("fkubun"))
                inputData.M_NkyShainFuyoNinzu(index).FuyoRoshinsuKbn = True

            ElseIf NInt(drFuyosha("fuyono")) = 1005 Then
                inputData.M_NkyShainFuyoNinzu(index).FuyoRoshingaisu = NInt(drFuyosha("fkubun"))
                inputData.M_NkyShainFuyoNinzu(index).FuyoRoshingaisuKbn = True

            ElseIf NInt(drFuyosha("fuyono")) = 1006 Then
                inputData.M_NkyShainFuyoNinzu(index).FuyoShogaiTotal = NInt(drFuyosha("fkubun"))
                inputData.M_NkyShainFuyoNinzu(index).FuyoShogaiTotalKbn = True

            ElseIf NInt(drFuyosha("fuyono")) = 1007 Then
                inputData.M_NkyShainFuyoNinzu(index).FuyoShogaiTokuSu = NInt(drFuyosha("fkubun"))
                inputData.M_NkyShainFuyoNinzu(index).FuyoShogaiTokuSuKbn = True

            ElseIf NInt(drFuyosha("fuyono")) = 1008 Then
                inputData.M_NkyShainFuyoNinzu(index).FuyoShogaiDotokuSu = NInt(drFuyosha("fkubun"))
                inputData.M_NkyShainFuyoNinzu(index).FuyoShogaiDotokuSuKbn = True

            End If
        Next
        ' The row is imported once after the loop, even when FUY has nothing for this employee.
        returnData.M_NkyShainFuyoNinzu.ImportRow(inputData.M_NkyShainFuyoNinzu(index))
        Return returnData
    End Function

    Private Function CreateShainHoken(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainHokenData
        Dim returnData As New NkyShainHokenData
        Dim inputData As NkyShainHokenData
        inputData = logic.CreateShainHoken(uc, New NkyShainHokenData)

        For Each inData As NkyShainHokenData.M_NkyShainHokenRow In inputData.M_NkyShainHoken.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainHoken.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainToukyuRireki(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainToukyuRirekiData

        Dim returnData As New NkyShainToukyuRirekiData
        Dim inputData As NkyShainToukyuRirekiData
        inputData = logic.CreateShainToukyuRireki(uc, New NkyShainToukyuRirekiData)

        For Each inData As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow In inputData.M_NkyShainToukyuRireki.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainToukyuRireki.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainKanyuRireki(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, komonsakiDs As NkyCreateKomonsakiData) As NkyShainKanyuRirekiData

        Dim returnData As New NkyShainKanyuRirekiData
        Dim inputData As NkyShainKanyuRirekiData

        ' DataIkoKomonsaki does not set NkyHokenData. When its M_NkyHoken table has no rows, a
        ' dataset built by NkyCreateKomonsakiLogic.CreateHoken stands in, so
        ' CreateShainKanyuRireki is not handed an empty Hoken set.
        Dim dss As NkyHokenData = komonsakiDs.NkyHokenData
        If komonsakiDs.NkyHokenData.M_NkyHoken.Rows.Count = 0 Then
            Dim logicK As New NkyCreateKomonsakiLogic
            dss = logicK.CreateHoken(uc, New NkyHokenData)
        End If

        inputData = logic.CreateShainKanyuRireki(uc, New NkyShainKanyuRirekiData, dss)

        For Each inData As NkyShainKanyuRirekiData.M_NkyShainKanyuRirekiRow In inputData.M_NkyShainKanyuRireki.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainKanyuRireki.ImportRow(inData)
        Next
        Return returnData
    End Function

    Private Function CreateShainRyoritsu(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, komonsakiDs As NkyCreateKomonsakiData) As NkyShainRyoritsuData
        Dim returnData As New NkyShainRyoritsuData
        Dim inputData As NkyShainRyoritsuData
        ' The template is seeded from komonsakiDs.NkyRyoritsuData, which DataIkoKomonsaki does not
        ' assign, and then KanriID is stamped on each row.
        inputData = logic.CreateShainRyoritsu(uc, New NkyShainRyoritsuData, komonsakiDs.NkyRyoritsuData)

        For Each inData As NkyShainRyoritsuData.M_NkyShainRyoritsuRow In inputData.M_NkyShainRyoritsu.Select
            inData.KanriID = kanriId
            returnData.M_NkyShainRyoritsu.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainJyuminzei(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainJyuminzeiData
        Dim returnData As New NkyShainJyuminzeiData
        Dim inputData As NkyShainJyuminzeiData
        inputData = logic.CreateShainJyuminzei(uc, New NkyShainJyuminzeiData)

        For Each inData As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow In inputData.M_NkyShainJyuminzei.Select
            inData.KanriID = kanriId
            returnData.M_NkyShainJyuminzei.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainKyuyoTanka(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainKyuyoTankaData
        Dim returnData As New NkyShainKyuyoTankaData
        Dim inputData As NkyShainKyuyoTankaData
        ' The 12 passed here is the same count as the Tsuki loop in CreateKyuyoMeisai, and the 5
        ' passed by the Shoyo Shikyu and Kojo builders is the same count as the Kai loop in
        ' CreateShoyoMeisai.
        inputData = logic.CreateShainKyuyoTanka(uc, New NkyShainKyuyoTankaData, 12)

        For Each inData As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow In inputData.M_NkyShainKyuyoTanka.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainKyuyoTanka.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainKyuyoShikyu(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainKyuyoShikyuData
        Dim returnData As New NkyShainKyuyoShikyuData
        Dim inputData As NkyShainKyuyoShikyuData
        inputData = logic.CreateShainKyuyoShikyu(uc, New NkyShainKyuyoShikyuData, 12)

        For Each inData As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow In inputData.M_NkyShainKyuyoShikyu.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainKyuyoShikyu.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainKyuyoKojo(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainKyuyoKojoData
        Dim returnData As New NkyShainKyuyoKojoData
        Dim inputData As NkyShainKyuyoKojoData
        inputData = logic.CreateShainKyuyoKojo(uc, New NkyShainKyuyoKojoData, 12)

        For Each inData As NkyShainKyuyoKojoData.M_NkyShainKyuyoKojoRow In inputData.M_NkyShainKyuyoKojo.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainKyuyoKojo.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainShoyoShikyu(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainShoyoShikyuData
        Dim returnData As New NkyShainShoyoShikyuData
        Dim inputData As NkyShainShoyoShikyuData
        inputData = logic.CreateShainShoyoShikyu(uc, New NkyShainShoyoShikyuData, 5)

        For Each inData As NkyShainShoyoShikyuData.M_NkyShainShoyoShikyuRow In inputData.M_NkyShainShoyoShikyu.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainShoyoShikyu.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainShoyoKojo(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainShoyoKojoData
        Dim returnData As New NkyShainShoyoKojoData
        Dim inputData As NkyShainShoyoKojoData
        inputData = logic.CreateShainShoyoKojo(uc, New NkyShainShoyoKojoData, 5)

        For Each inData As NkyShainShoyoKojoData.M_NkyShainShoyoKojoRow In inputData.M_NkyShainShoyoKojo.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainShoyoKojo.ImportRow(inData)
        Next
        Return returnData
    End Function

    Private Function CreateShainTsukinTeiki(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainTsukinTeikiData
        Dim returnData As New NkyShainTsukinTeikiData
        Dim inputData As NkyShainTsukinTeikiData
        inputData = logic.CreateShainTsukinTeiki(uc, New NkyShainTsukinTeikiData)

        For Each inData As NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow In inputData.M_NkyShainTsukinTeiki.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainTsukinTeiki.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainFurikomiKoza(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShainFurikomiKozaData
        Dim returnData As New NkyShainFurikomiKozaData
        Dim inputData As NkyShainFurikomiKozaData
        inputData = logic.CreateShainFurikomiKoza(uc, New NkyShainFurikomiKozaData)

        For Each inData As NkyShainFurikomiKozaData.M_NkyShainFurikomiKozaRow In inputData.M_NkyShainFurikomiKoza.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainFurikomiKoza.ImportRow(inData)
        Next
        Return returnData
    End Function

    Private Function CreateShainKyuyoShikyubi(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, komonsakiDs As NkyCreateKomonsakiData) As NkyShainKyuyoShikyubiData
        Dim returnData As New NkyShainKyuyoShikyubiData
        Dim inputData As NkyShainKyuyoShikyubiData
        ' The employee's Shikyubi rows are seeded from the Komonsaki-level KyuyoShikyubi dataset
        ' in komonsakiDs, and the Shoyo builder below does the same with ShoyoShikyubi.
        inputData = logic.CreateShainKyuyoShikyubi(uc, New NkyShainKyuyoShikyubiData, komonsakiDs.NkyKyuyoShikyubiData)

        For Each inData As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow In inputData.M_NkyShainKyuyoShikyubi.Select

            inData.KanriID = kanriId
            returnData.M_NkyShainKyuyoShikyubi.ImportRow(inData)
        Next
        Return returnData
    End Function
    Private Function CreateShainShoyoShikyubi(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, komonsakiDs As NkyCreateKomonsakiData) As NkyShainShoyoShikyubiData
        Dim returnData As New NkyShainShoyoShikyubiData
        Dim inputData As NkyShainShoyoShikyubiData
        inputData = logic.CreateShainShoyoShikyubi(uc, New NkyShainShoyoShikyubiData, komonsakiDs.NkyShoyoShikyubiData)

        For Each inData As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow In inputData.M_NkyShainShoyoShikyubi.Select
            inData.KanriID = kanriId
            returnData.M_NkyShainShoyoShikyubi.ImportRow(inData)
        Next
        Return returnData
    End Function
    ''' <summary>
    ''' Builds twelve Kyuyo header sets, one per Tsuki. Each month gets a fresh template from logic,
    ''' whose rows are stamped with Tsuki, KanriID and KoyouKbnID, filled from the first SAR row
    ''' with kubun '0' and kaisu equal to the month, and merged into returnData.
    ''' </summary>
    Private Function CreateKyuyoMeisai(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer) As NkyKyuyoMeisaiData
        Dim returnData As New NkyKyuyoMeisaiData
        '給与明細情報

        For itemKaisu As Integer = 1 To 12
            Dim inputData As NkyKyuyoMeisaiData
            inputData = logic.CreateKyuyoMeisai(uc, New NkyKyuyoMeisaiData)

            For Each inData As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In inputData.T_NkyKyuyoMeisai.Select
                ' Only dr(0) is read. A month with no SAR row keeps the template values but is
                ' still stamped and merged.
                Dim dr() As DataRow = ifs.Tables("SAR").Select("pcode = '" & pcode & "' AND kubun = '0' AND kaisu = " & itemKaisu)
                inData.Tsuki = itemKaisu
                inData.KanriID = kanriId
                inData.KoyouKbnID = koyouKbnId
                If dr.Length > 0 Then
                    ' Each sum is written only when both source values are numeric. For example,
                    ' tsukin 10000 and shikin30 2000 give TsukinIkkatsuShikyu 12000, while a blank
                    ' shikin30 leaves the template value.
                    If IsNumeric(dr(0)("tsukin")) AndAlso IsNumeric(dr(0)("shikin30")) Then
                        inData.TsukinIkkatsuShikyu = NDec(dr(0)("tsukin")) + NDec(dr(0)("shikin30"))
                    End If
                End If
                If dr.Length > 0 Then
                    If IsNumeric(dr(0)("fuyo")) Then
                        inData.Fuyosu = NInt(dr(0)("fuyo"))
                    End If
                End If

                If dr.Length > 0 Then
                    If IsNumeric(dr(0)("tsukin")) AndAlso IsNumeric(dr(0)("shikin29")) Then
                        ' JikanTanka is tsukin plus shikin29, and ZenZenWarimashiRitsu below is
                        ' kinkin01 plus kinkin29, each guarded by the same numeric check.
                        inData.JikanTanka = NDec(dr(0)("tsukin")) + NDec(dr(0)("shikin29"))
                    End If
                End If

                If dr.Length > 0 Then
                    If IsNumeric(dr(0)("kinkin01")) AndAlso IsNumeric(dr(0)("kinkin29")) Then
                        inData.ZenZenWarimashiRitsu = NDec(dr(0)("kinkin01")) + NDec(dr(0)("kinkin29"))
                    End If
                End If

                If dr.Length > 0 Then
                    If IsNumeric(dr(0)("kinkin01")) Then
                        inData.ZenWarimashiRitsu1 = NDec(dr(0)("kinkin01"))
                    End If
                End If
                If dr.Length > 0 Then
                    If IsNumeric(dr(0)("kinkin29")) Then
                        inData.WarimashiRitsu = NDec(dr(0)("kinkin29"))
                    End If
                End If


            Next

            ' Merge adds the month's rows to returnData, which the detail builders later read back
            ' as shainDs.NkyKyuyoMeisaiData.
            returnData.Merge(inputData)

        Next

        Return returnData

    End Function
    ''' <summary>
    ''' For each Kyuyo header row, ordered by JimushoID, NaibuID, KanriID and Tsuki, a fresh Kintai
    ''' template is created. Its rows get the header's Tsuki and KanriID plus koyouKbnId and are
    ''' merged, so twelve headers yield twelve copies of the template.
    ''' </summary>
    Private Function CreateKyuyoMeisaiKintai(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer, shainDs As NkyCreateShainData) As NkyKyuyoMeisaiKintaiData
        Dim returnData As New NkyKyuyoMeisaiKintaiData
        Dim inputData As NkyKyuyoMeisaiKintaiData
        For Each tableKyuyoMeisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")

            inputData = logic.CreateKyuyoMeisaiKintai(uc, New NkyKyuyoMeisaiKintaiData)

            For Each tableMeisaiKintai As NkyKyuyoMeisaiKintaiData.T_NkyKyuyoMeisaiKintaiRow In inputData.T_NkyKyuyoMeisaiKintai.Select

                tableMeisaiKintai.Tsuki = tableKyuyoMeisai.Tsuki
                tableMeisaiKintai.KanriID = tableKyuyoMeisai.KanriID
                tableMeisaiKintai.KoyouKbnID = koyouKbnId
            Next
            returnData.Merge(inputData)
        Next

        Return returnData
    End Function
    ''' <summary>
    ''' Uses the same per-header scheme as CreateKyuyoMeisaiKintai, for the Tanka detail rows.
    ''' </summary>
    Private Function CreateKyuyoMeisaiTanka(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer, shainDs As NkyCreateShainData) As NkyKyuyoMeisaiTankaData
        Dim returnData As New NkyKyuyoMeisaiTankaData
        Dim inputData As NkyKyuyoMeisaiTankaData
        For Each tableKyuyoMeisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")

            inputData = logic.CreateKyuyoMeisaiTanka(uc, New NkyKyuyoMeisaiTankaData)

            For Each tableMeisaiTanka As NkyKyuyoMeisaiTankaData.T_NkyKyuyoMeisaiTankaRow In inputData.T_NkyKyuyoMeisaiTanka.Select

                tableMeisaiTanka.Tsuki = tableKyuyoMeisai.Tsuki
                tableMeisaiTanka.KanriID = tableKyuyoMeisai.KanriID
                tableMeisaiTanka.KoyouKbnID = koyouKbnId

            Next
            returnData.Merge(inputData)
        Next

        Return returnData

    End Function
    ''' <summary>
    ''' Uses the same per-header scheme as CreateKyuyoMeisaiKintai, for the Shikyu detail rows.
    ''' </summary>
    Private Function CreateKyuyoMeisaiShikyu(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer, shainDs As NkyCreateShainData) As NkyKyuyoMeisaiShikyuData
        Dim returnData As New NkyKyuyoMeisaiShikyuData
        Dim inputData As NkyKyuyoMeisaiShikyuData
        For Each tableKyuyoMeisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")

            inputData = logic.CreateKyuyoMeisaiShikyu(uc, New NkyKyuyoMeisaiShikyuData)

            For Each tableMeisaiShikyu As NkyKyuyoMeisaiShikyuData.T_NkyKyuyoMeisaiShikyuRow In inputData.T_NkyKyuyoMeisaiShikyu.Select

                tableMeisaiShikyu.Tsuki = tableKyuyoMeisai.Tsuki
                tableMeisaiShikyu.KanriID = tableKyuyoMeisai.KanriID
                tableMeisaiShikyu.KoyouKbnID = koyouKbnId

            Next
            returnData.Merge(inputData)
        Next

        Return returnData
    End Function
    ''' <summary>
    ''' Uses the same per-header scheme as CreateKyuyoMeisaiKintai, for the Kojo detail rows.
    ''' </summary>
    Private Function CreateKyuyoMeisaiKojo(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer, shainDs As NkyCreateShainData) As NkyKyuyoMeisaiKojoData
        Dim returnData As New NkyKyuyoMeisaiKojoData
        Dim inputData As NkyKyuyoMeisaiKojoData
        For Each tableKyuyoMeisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")

            inputData = logic.CreateKyuyoMeisaiKojo(uc, New NkyKyuyoMeisaiKojoData)

            For Each tableMeisaiKojo As NkyKyuyoMeisaiKojoData.T_NkyKyuyoMeisaiKojoRow In inputData.T_NkyKyuyoMeisaiKojo.Select

                tableMeisaiKojo.Tsuki = tableKyuyoMeisai.Tsuki
                tableMeisaiKojo.KanriID = tableKyuyoMeisai.KanriID
                tableMeisaiKojo.KoyouKbnID = koyouKbnId
            Next
            returnData.Merge(inputData)
        Next

        Return returnData
    End Function
    ''' <summary>
    ''' Uses the same per-header scheme as CreateKyuyoMeisaiKintai, for the Sonota detail rows.
    ''' </summary>
    Private Function CreateKyuyoMeisaiSonota(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer, shainDs As NkyCreateShainData) As NkyKyuyoMeisaiSonotaData
        Dim returnData As New NkyKyuyoMeisaiSonotaData
        Dim inputData As NkyKyuyoMeisaiSonotaData
        For Each tableKyuyoMeisai As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow In shainDs.NkyKyuyoMeisaiData.T_NkyKyuyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Tsuki ASC")

            inputData = logic.CreateKyuyoMeisaiSonota(uc, New NkyKyuyoMeisaiSonotaData)

            For Each tableMeisaiSonota As NkyKyuyoMeisaiSonotaData.T_NkyKyuyoMeisaiSonotaRow In inputData.T_NkyKyuyoMeisaiSonota.Select

                tableMeisaiSonota.Tsuki = tableKyuyoMeisai.Tsuki
                tableMeisaiSonota.KanriID = tableKyuyoMeisai.KanriID
                tableMeisaiSonota.KoyouKbnID = koyouKbnId
            Next
            returnData.Merge(inputData)
        Next

        Return returnData
    End Function
    ''' <summary>賞与データコピー先データセットを生成する。</summary>
    ''' <param name="uc">ユーザーコンテキスト</param>
    Private Function CreateShoyoMeisai(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer) As NkyShoyoMeisaiData
        ' Builds five Shoyo header sets, Kai 1 to 5. Each comes from a fresh template filled from
        ' the first SAR row with kubun '1' and kaisu equal to Kai, and is merged even when no SAR
        ' row exists.
        Dim returnData As New NkyShoyoMeisaiData

        '賞与明細情報

        For itemKaisu As Integer = 1 To 5

            Dim inputData As NkyShoyoMeisaiData
            inputData = logic.CreateShoyoMeisai(uc, New NkyShoyoMeisaiData)

            For Each inData As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In inputData.T_NkyShoyoMeisai.Select

                Dim dr() As DataRow = ifs.Tables("SAR").Select("pcode = '" & pcode & "' AND kubun = '1' AND kaisu = " & itemKaisu)
                inData.Kai = itemKaisu
                inData.KanriID = kanriId
                inData.KoyouKbnID = koyouKbnId
                If dr.Length > 0 Then
                    If IsNumeric(dr(0)("fuyo")) Then
                        inData.Fuyosu = NInt(dr(0)("fuyo"))
                    End If
                End If
                ' ShotokuSanshutsuKbn is fixed to "0" for every Kai, with or without source data.
                inData.ShotokuSanshutsuKbn = "0"

                If dr.Length > 0 Then
                    If IsNumeric(dr(0)("zritsu")) Then
                        inData.ShotokuZeiRitsu = NInt(dr(0)("zritsu"))
                    End If
                End If
            Next
            returnData.Merge(inputData)
        Next

        Return returnData

    End Function
    ''' <summary>賞与明細支給データセットを生成する。</summary>
    ''' <param name="uc">ユーザーコンテキスト</param>
    Private Function CreateShoyoMeisaiShikyu(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer, shainDs As NkyCreateShainData) As NkyShoyoMeisaiShikyuData
        ' Uses the Kyuyo per-header scheme keyed by Kai instead of Tsuki, for Shoyo Shikyu rows;
        ' five headers give five template copies.
        Dim returnData As New NkyShoyoMeisaiShikyuData
        Dim inputData As NkyShoyoMeisaiShikyuData

        For Each tableShoyoMeisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In shainDs.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Kai ASC")
            inputData = logic.CreateShoyoMeisaiShikyu(uc, New NkyShoyoMeisaiShikyuData)

            For Each tableMeisaiShikyu As NkyShoyoMeisaiShikyuData.T_NkyShoyoMeisaiShikyuRow In inputData.T_NkyShoyoMeisaiShikyu.Select

                tableMeisaiShikyu.Kai = tableShoyoMeisai.Kai
                tableMeisaiShikyu.KanriID = tableShoyoMeisai.KanriID
                tableMeisaiShikyu.KoyouKbnID = koyouKbnId
            Next
            returnData.Merge(inputData)

        Next

        Return returnData

    End Function
    ''' <summary>賞与明細控除データセットを生成する。</summary>
    ''' <param name="uc">ユーザーコンテキスト</param>
    Private Function CreateShoyoMeisaiKojo(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer, shainDs As NkyCreateShainData) As NkyShoyoMeisaiKojoData
        ' Uses the same per-Kai scheme for the Shoyo Kojo detail rows.
        Dim returnData As New NkyShoyoMeisaiKojoData
        Dim inputData As NkyShoyoMeisaiKojoData
        For Each tableShoyoMeisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In shainDs.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Kai ASC")
            inputData = logic.CreateShoyoMeisaiKojo(uc, New NkyShoyoMeisaiKojoData)

            For Each tableShoyoKojo As NkyShoyoMeisaiKojoData.T_NkyShoyoMeisaiKojoRow In inputData.T_NkyShoyoMeisaiKojo.Select

                tableShoyoKojo.Kai = tableShoyoMeisai.Kai
                tableShoyoKojo.KanriID = tableShoyoMeisai.KanriID
                tableShoyoKojo.KoyouKbnID = koyouKbnId
            Next
            returnData.Merge(inputData)

        Next

        Return returnData

    End Function
    ''' <summary>賞与明細その他データセットを生成する。</summary>
    ''' <param name="uc">ユーザーコンテキスト</param>
    Private Function CreateShoyoMeisaiSonota(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String, koyouKbnId As Integer, shainDs As NkyCreateShainData) As NkyShoyoMeisaiSonotaData
        ' Uses the same per-Kai scheme for the Shoyo Sonota detail rows.
        Dim returnData As New NkyShoyoMeisaiSonotaData
        Dim inputData As NkyShoyoMeisaiSonotaData
        For Each tableShoyoMeisai As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow In shainDs.NkyShoyoMeisaiData.T_NkyShoyoMeisai.Select("", "JimushoID ASC, NaibuID ASC, kanriID ASC, Kai ASC")

            inputData = logic.CreateShoyoMeisaiSonota(uc, New NkyShoyoMeisaiSonotaData)

            For Each TableShoyoSonota As NkyShoyoMeisaiSonotaData.T_NkyShoyoMeisaiSonotaRow In inputData.T_NkyShoyoMeisaiSonota.Select

                TableShoyoSonota.Kai = tableShoyoMeisai.Kai
                TableShoyoSonota.KanriID = tableShoyoMeisai.KanriID
                TableShoyoSonota.KoyouKbnID = koyouKbnId
            Next
            returnData.Merge(inputData)
        Next

        Return returnData

    End Function

    ''' <summary>
    ''' Builds NkyShahoSantei from the SHA rows for pcode, reusing template row 0 as a scratch row
    ''' in the same way as the Buka builders.
    ''' </summary>
    Private Function CreateShahoSantei(uc As NkyUserContextData, logic As NkyCreateShainLogic, ifs As DataSet, naibuId As Integer, kanriId As Integer, pcode As String) As NkyShahoSanteiData
        Dim returnData As New NkyShahoSanteiData
        Dim inputData As NkyShahoSanteiData
        inputData = logic.CreateShahoSantei(uc, New NkyShahoSanteiData)

        Dim index As Integer = 0
        For Each drShasun As DataRow In ifs.Tables("SHA").Select("pcode = '" & pcode & "'")
            inputData.T_NkyShahoSantei(index).NaibuID = naibuId
            inputData.T_NkyShahoSantei(index).KanriID = kanriId
            ' Year and month are padded and joined, so yy 12 and mm 3 give "001203"; tekiyy and
            ' tekimm build TekiyoKaishiYm the same way.
            inputData.T_NkyShahoSantei(index).SanteiKaishiYm = NInt(drShasun("yy")).ToString("0000") & NInt(drShasun("mm")).ToString("00")
            inputData.T_NkyShahoSantei(index).TekiyoKaishiYm = NInt(drShasun("tekiyy")).ToString("0000") & NInt(drShasun("tekimm")).ToString("00")

            ' A hantei of 0 stores a null SanteiKbn; any other value is stored as it is.
            If NInt(drShasun("hantei")) = 0 Then
                inputData.T_NkyShahoSantei(index).SetSanteiKbnNull()
            Else
                inputData.T_NkyShahoSantei(index).SanteiKbn = NInt(drShasun("hantei"))
            End If

            inputData.T_NkyShahoSantei(index).ShahoShubetsu = NStr(drShasun("shubetsu"))
            inputData.T_NkyShahoSantei(index).JyuzenKenpoHoushu = NDec(drShasun("bkenpokyu"))
            inputData.T_NkyShahoSantei(index).JyuzenKounenHoushu = NDec(drShasun("bnenkinkyu"))
            inputData.T_NkyShahoSantei(index).JyuzenKenpoToukyu = NInt(drShasun("bkenpo"))
            inputData.T_NkyShahoSantei(index).JyuzenKounenToukyu = NInt(drShasun("bnenkin"))
            inputData.T_NkyShahoSantei(index).ShiharaiKisoTsuki1 = NInt(drShasun("tsuki01"))
            inputData.T_NkyShahoSantei(index).ShiharaiKisoTsuki2 = NInt(drShasun("tsuki02"))
            inputData.T_NkyShahoSantei(index).ShiharaiKisoTsuki3 = NInt(drShasun("tsuki03"))
            inputData.T_NkyShahoSantei(index).ShiharaiKisoNissu1 = NInt(drShasun("nissu01"))
            inputData.T_NkyShahoSantei(index).ShiharaiKisoNissu2 = NInt(drShasun("nissu02"))
            inputData.T_NkyShahoSantei(index).ShiharaiKisoNissu3 = NInt(drShasun("nissu03"))
            inputData.T_NkyShahoSantei(index).KinsenShiharai1 = NDec(drShasun("kin01"))
            inputData.T_NkyShahoSantei(index).KinsenShiharai2 = NDec(drShasun("kin02"))
            inputData.T_NkyShahoSantei(index).KinsenShiharai3 = NDec(drShasun("kin03"))
            inputData.T_NkyShahoSantei(index).GenbutsuShiharai1 = NDec(drShasun("gen01"))
            inputData.T_NkyShahoSantei(index).GenbutsuShiharai2 = NDec(drShasun("gen02"))
            inputData.T_NkyShahoSantei(index).GenbutsuShiharai3 = NDec(drShasun("gen03"))
            inputData.T_NkyShahoSantei(index).ShikyuHeikin = NDec(drShasun("heikin"))
            inputData.T_NkyShahoSantei(index).ShuseiHeikin = NDec(drShasun("shusei"))
            inputData.T_NkyShahoSantei(index).KetteiKenpoHoushu = NDec(drShasun("nkenpokyu"))
            inputData.T_NkyShahoSantei(index).KetteiKounenHoushu = NDec(drShasun("nnenkinkyu"))
            inputData.T_NkyShahoSantei(index).KetteiKenpoToukyu = NInt(drShasun("nkenpo"))
            inputData.T_NkyShahoSantei(index).KetteiKounenToukyu = NInt(drShasun("nnenkin"))
            inputData.T_NkyShahoSantei(index).SokyuShiharai = NDec(drShasun("sokyukin"))
            inputData.T_NkyShahoSantei(index).ShokoukyuSa = NDec(drShasun("shokyusa"))

            returnData.T_NkyShahoSantei.ImportRow(inputData.T_NkyShahoSantei(index))
        Next

        Return returnData
    End Function

#End Region


    ''' <summary>
    ''' 各項目の計算区分を設定する.
    ''' </summary>
    Private Sub SetKoumokuKeisanKbn(ds As NkyShainKyuyoTankaData, komRows() As DataRow, zzperRow As DataRow)
        ' 職員マスタから計算区分を取得
        If zzperRow("pcalkb") IsNot DBNull.Value Then

            ' 値が設定されていない場合は何もしない
            If zzperRow("pcalkb").Equals(String.Empty) Then
                Exit Sub
            End If

            ' pcalkb holds one character per item position, and the first 20 belong to the Tanka
            ' items; mcode n reads character n - 1, so mcode 1 reads the first. DirectCast
            ' requires the value to be a String, and Substring throws when it has fewer than 20
            ' characters.
            Dim kinds As String = DirectCast(zzperRow("pcalkb"), String).Substring(0, 20)

            ' 計算区分の一覧を設定した配列を作成する
            Dim kindList(1, 8) As String
            ' kindList row 0 holds the nine fixed item names and row 1 their computed values.
            Dim keisanKbn() As String
            ' keisanKbn has eleven slots, indices 0 to 10, which feed KoumokuID 10 to 20 further
            ' down.
            ReDim keisanKbn(10)

            kindList(0, 0) = "日給単価"
            kindList(0, 1) = "時給単価"
            kindList(0, 2) = "平日普通"
            kindList(0, 3) = "平日深夜"
            kindList(0, 4) = "休日普通"
            kindList(0, 5) = "休日深夜"
            kindList(0, 6) = "60超残業"
            kindList(0, 7) = "欠勤"
            kindList(0, 8) = "不就労"

            ' 項目マスタから計算区分を取得する
            Dim isHit As Boolean
            Dim shainRow As DataRow
            For Each shainRow In komRows
                isHit = False
                Dim number As Integer = DirectCast(shainRow("mcode"), Integer)

                ' Character "0" becomes "1" and "1" becomes "2"; any other character gives
                ' Nothing, which leaves the fixed items untouched and takes no keisanKbn slot.
                Dim num As String = kinds.Substring(CInt(number) - 1, 1)

                Select Case num
                    Case "0" : num = "1"
                    Case "1" : num = "2"
                    Case Else : num = Nothing
                End Select

                Dim i As Integer
                For i = 0 To 8
                    If Not shainRow("mname") Is DBNull.Value Then
                        ' A named item stores its value at its fixed position. For example, a KOM
                        ' row named "時給単価" whose character is "1" sets kindList(1, 1) to "2",
                        ' which later goes to KoumokuID 2.
                        If shainRow("mname").Equals(kindList(0, i)) Then
                            kindList(1, i) = num

                            isHit = True
                            Exit For
                        End If
                    End If
                Next

                ' pName is the text after the first ")" in mname, or the whole name when there is
                ' none, because IndexOf then returns -1. An item that matched no fixed name and
                ' whose pName is blank, such as "" or "(12)", appends its value to keisanKbn in
                ' order.
                Dim pName As String = NStr(shainRow("mname")).Substring(NStr(shainRow("mname")).IndexOf(")") + 1)

                If isHit = False AndAlso pName.Trim.Equals(String.Empty) Then
                    Me.Add(keisanKbn, num)
                End If

                ' Rows come sorted by mcode, so processing ends once mcode 20, the last of the 20
                ' characters, has been handled.
                If number = 20 Then
                    Exit For
                End If

            Next

            ' 給与月次データの更新
            Dim j As Integer
            ' Fixed items write only values that are not Nothing: kindList position j updates the
            ' rows with KoumokuID j + 1, that is KoumokuID 1 to 9.
            For j = 0 To 8

                Dim ktrows() As DataRow = ds.M_NkyShainKyuyoTanka.Select("KoumokuID=" & (j + 1))
                Dim kttrow As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow
                Dim k As Integer
                For k = 0 To ktrows.Length - 1
                    kttrow = ktrows(k)
                    If Not kindList(1, j) Is Nothing Then
                        kttrow.KoumokuKeisanKbn = kindList(1, j)
                    End If
                Next
            Next

            ' The appended values go to KoumokuID 10 to 20 in order, with keisanKbn(j) going to
            ' KoumokuID j + 10. Unlike the fixed items, an empty slot is written too.
            For j = 0 To 10

                Dim ktrows() As DataRow = ds.M_NkyShainKyuyoTanka.Select("KoumokuID=" & (j + 9 + 1))
                Dim kttrow As NkyShainKyuyoTankaData.M_NkyShainKyuyoTankaRow
                Dim k As Integer
                For k = 0 To ktrows.Length - 1
                    kttrow = ktrows(k)
                    kttrow.KoumokuKeisanKbn = keisanKbn(j)
                Next
            Next
        End If

    End Sub

    ''' <summary>
    ''' 各項目の計算区分を設定する.
    ''' </summary>
    Private Sub SetKoumokuKeisanKbn(ds As NkyShainKyuyoShikyuData, komRows() As DataRow, zzperRow As DataRow)
        ' 職員マスタから計算区分を取得
        If zzperRow("pcalkb") IsNot DBNull.Value Then

            ' 値が設定されていない場合は何もしない
            If zzperRow("pcalkb").Equals(String.Empty) Then
                Exit Sub
            End If

            ' The Shikyu flags are the 22 characters starting at index 20, directly after the 20
            ' Tanka characters, so pcalkb must have at least 42 characters. mcode n reads
            ' character n - 1 of this slice.
            Dim kinds As String = DirectCast(zzperRow("pcalkb"), String).Substring(20, 22)

            ' 計算区分の一覧を設定した配列を作成する
            Dim kindList(1, 9) As String
            Dim keisanKbn() As String
            ReDim keisanKbn(11)

            kindList(0, 0) = "基本給"
            kindList(0, 1) = "通勤費"
            kindList(0, 2) = "振替手当"
            kindList(0, 3) = "平日普通"
            kindList(0, 4) = "平日深夜"
            kindList(0, 5) = "休日普通"
            kindList(0, 6) = "休日深夜"
            kindList(0, 7) = "60超残業"
            kindList(0, 8) = "欠勤"
            kindList(0, 9) = "不就労"

            ' 項目マスタから計算区分を取得する
            Dim isHit As Boolean
            Dim shainRow As DataRow
            For Each shainRow In komRows
                isHit = False
                Dim number As Integer = DirectCast(shainRow("mcode"), Integer)
                ' Character "0" becomes "2", "1" stays "1" and "2" becomes "3"; any other
                ' character gives Nothing.
                Dim num As String = kinds.Substring(CInt(number) - 1, 1)

                Select Case num           'IFと計上の関係が異なるため、設定値を入れ替える
                    Case "0" : num = "2"
                    Case "1" : num = "1"
                    Case "2" : num = "3"
                    Case Else : num = Nothing
                End Select

                Dim i As Integer
                For i = 0 To 9
                    If Not shainRow("mname") Is DBNull.Value Then
                        If shainRow("mname").Equals(kindList(0, i)) Then
                            ' IIf evaluates both branches, but only the chosen value is stored, so
                            ' a row matching position 0 stores "1" even when its character maps to
                            ' Nothing.
                            kindList(1, i) = NStr(IIf(i = 0, "1", num))       '★基本給は1で固定
                            isHit = True
                            Exit For
                        End If
                    End If
                Next

                Dim pName As String = NStr(shainRow("mname")).Substring(NStr(shainRow("mname")).IndexOf(")") + 1)

                If isHit = False AndAlso pName.Trim.Equals(String.Empty) Then
                    Me.Add(keisanKbn, num)
                End If

                ' Processing ends at mcode 22, the last of the 22 characters in the slice.
                If number = 22 Then
                    Exit For
                End If

            Next

            Dim j As Integer
            ' The ten fixed items map to KoumokuID 1 to 10, and the twelve keisanKbn slots below
            ' map to KoumokuID 11 to 22.
            For j = 0 To 9

                Dim ktrows() As DataRow = ds.M_NkyShainKyuyoShikyu.Select("KoumokuID=" & (j + 1))
                Dim kttrow As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow
                Dim k As Integer
                For k = 0 To ktrows.Length - 1
                    kttrow = ktrows(k)
                    If Not kindList(1, j) Is Nothing Then
                        kttrow.KoumokuKeisanKbn = kindList(1, j)
                    End If
                Next
            Next

            For j = 0 To 11

                Dim ktrows() As DataRow = ds.M_NkyShainKyuyoShikyu.Select("KoumokuID=" & (j + 10 + 1))
                Dim kttrow As NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyuRow
                Dim k As Integer
                For k = 0 To ktrows.Length - 1
                    kttrow = ktrows(k)
                    kttrow.KoumokuKeisanKbn = keisanKbn(j)
                Next
            Next
        End If

    End Sub
    ''' <summary>
    ''' Counts bytes in Shift_JIS, the unit all the truncations in this class use: "ABC" counts 3, a
    ''' full-width character counts 2 and a half-width katakana counts 1.
    ''' </summary>
    Private Shared Function LenB(stTarget As String) As Integer
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function

    ''' <summary>
    '''与えられた配列の中で最初にヌル値が設定されている場所に値を設定する.
    ''' </summary>
    ''' <param name="array">配列.</param>
    ''' <param name="val">設定値.</param>
    Private Sub Add(ByVal array As String(), ByVal val As String)

        ' A Nothing value is ignored, so characters mapped to Nothing take no slot and the next
        ' real value fills the same position.
        If val Is Nothing Then
            Exit Sub
        End If

        ' 配列の最後の項目にすでに値が設定されていれば、それ以上追加できないものとして処理を終了する
        If array(array.Length - 1) IsNot Nothing Then
            Exit Sub
        End If

        Dim i As Integer
        ' The value goes into the first empty slot, so with slots 0 to 2 filled it lands in slot
        ' 3.
        For i = 0 To array.Length - 1
            If array(i) Is Nothing Then
                array(i) = val
                Exit For
            End If
        Next

    End Sub



End Class
