' Reads and restores the year-end-adjustment link data (the Rendo tables) for the client held in
' the user context, and recreates employees from saved restore data. Each reading method first
' builds the Nky context with SetNkyUserContext. It then calls data-access SelectInfo methods
' keyed by office ID, internal ID and the business date as yyyyMMdd, and copies each named result
' table into a new DataSet. Writing methods open one connection and one transaction, hand both to
' every data-access and helper call, commit once at the end and roll back on any exception. The
' restore flow runs the private SetModoshiData with "0" for the current year; SetNextNaibuID then
' switches the shared context to next year's internal ID, and a second pass runs with "1". Two
' methods reach another assembly through reflection, using the name constants.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.1")>
Public Class NkyNenchoRendoLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase
    ''' <summary>
    ''' Composite-format pattern for that assembly's file name. {0} is filled with
    ''' nenUserContext.SubSystemVersion, so each subsystem version loads its own assembly at run
    ''' time.
    ''' </summary>
    Private Const NenBLDLLName As String = "Nen.BusinessLogic{0}.dll"
    ''' <summary>
    ''' Class created inside that assembly by InstanceUtil.CreateInstance. It is referenced only by
    ''' this string, so a rename on the other side fails at run time rather than at build time.
    ''' </summary>
    Private Const NenInyoClass As String = "NenKyuyoInyoLogic"
    ''' <summary>
    ''' Method names invoked by reflection through InstanceUtil.ExcuteInstanceMethod. The parameter
    ''' arrays built in UpdateNenShainCode and DeleteNenShainDataByShainCode must match the order
    ''' and types of the target methods' parameters.
    ''' </summary>
    Private Const UpdateShainCodeMethod As String = "UpdateShainCode"
    Private Const DeleteShainDataByShainCodeMethod As String = "DeleteShainDataByShainCode"

    ''' <summary>
    ''' 年調連動基本情報の取得
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNkyRendoBasicInfo(ByVal UserContext As UserContextData) As DataSet
        ' Returns a new DataSet holding one table, C_NKyRendoBasicInfo, copied from the
        ' data-access result. There is no Catch, so any data-access exception reaches the caller
        ' unchanged after the Finally block runs.
        Dim daNkyNenchoRendoBasicInfo As NkyNenchoRendoBasicInfoDac
        Dim ResultDs As DataSet = Nothing
        Dim ds As DataSet = Nothing
        Try
            ResultDs = New DataSet
            ' The context is rebuilt on every call. Besides the caller's office and client, it
            ' carries GyomuDate, which is the latest entered salary payment date or, when none
            ' exists, the business-year start date. The query date therefore depends on what has
            ' already been entered.
            Dim nkyUserContext As NkyUserContextData = SetNkyUserContext(UserContext)

            daNkyNenchoRendoBasicInfo = New NkyNenchoRendoBasicInfoDac
            '基本情報取得
            ds = daNkyNenchoRendoBasicInfo.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), Nothing, Nothing, 0)
            ' Copy is required because a DataTable can belong to only one DataSet; adding the
            ' table straight from ds would throw. If the result lacks a table of this name, Tables
            ' returns Nothing and Copy throws a NullReferenceException.
            ResultDs.Tables.Add(ds.Tables("C_NKyRendoBasicInfo").Copy)

            Return ResultDs

        Finally
            daNkyNenchoRendoBasicInfo = Nothing
            ' The source DataSet is disposed once its table has been copied; the copy added to
            ' ResultDs is a separate table with its own rows.
            If Not ds Is Nothing Then ds.Dispose()
            If Not ResultDs Is Nothing Then ResultDs.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' 年調連動共通情報（社員部署）の取得
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <param name="IkoShain">異動社員を含むかどうか</param>
    ''' <param name="FuyoInfo">扶養情報を出力するかどうか</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNkyRendoShainInfo(ByVal UserContext As UserContextData, ByVal IkoShain As String, ByVal FuyoInfo As Boolean, Optional ByVal ShainFrom As String = "", Optional ByVal ShainTo As String = "", Optional ByVal BukaFrom As String = "", Optional ByVal BukaTo As String = "") As DataSet
        ' Returns department rows and employee rows chosen by the same filters, as tables
        ' C_NKyRendoBuka and C_NKyRendoShainInfo in that order. The optional code ranges default
        ' to empty strings and are passed on unchanged, so the data-access classes decide what an
        ' empty bound means.
        Dim daNKyNenchoRendoBuka As NKyNenchoRendoBukaDac
        Dim daNkyNenchoRendoShainInfo As NkyNenchoRendoShainInfoDac
        Dim ResultDs As DataSet = Nothing
        Dim dsNKyNenchoRendoBuka As DataSet = Nothing
        Dim dsNkyNenchoRendoShainInfo As DataSet = Nothing
        Try
            ResultDs = New DataSet
            Dim nkyUserContext As NkyUserContextData = SetNkyUserContext(UserContext)

            '部課取得
            daNKyNenchoRendoBuka = New NKyNenchoRendoBukaDac
            ' IkoShain and the four range bounds go to both queries in the same order, so the
            ' department list and the employee list are filtered by the same criteria.
            dsNKyNenchoRendoBuka = daNKyNenchoRendoBuka.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), IkoShain, ShainFrom, ShainTo, BukaFrom, BukaTo, Nothing, Nothing, 0)
            ResultDs.Tables.Add(dsNKyNenchoRendoBuka.Tables("C_NKyRendoBuka").Copy)

            daNkyNenchoRendoShainInfo = New NkyNenchoRendoShainInfoDac
            '年調連動_社員情報取得
            dsNkyNenchoRendoShainInfo = daNkyNenchoRendoShainInfo.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), IkoShain, ShainFrom, ShainTo, BukaFrom, BukaTo, FuyoInfo, Nothing, Nothing, 0)
            ResultDs.Tables.Add(dsNkyNenchoRendoShainInfo.Tables("C_NKyRendoShainInfo").Copy)

            Return ResultDs

        Finally
            daNkyNenchoRendoShainInfo = Nothing
            daNKyNenchoRendoBuka = Nothing
            If Not dsNkyNenchoRendoShainInfo Is Nothing Then dsNkyNenchoRendoShainInfo.Dispose()
            If Not dsNKyNenchoRendoBuka Is Nothing Then dsNKyNenchoRendoBuka.Dispose()
            If Not ResultDs Is Nothing Then ResultDs.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' 年調連動その他情報の取得
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <param name="IkoShain"></param>
    ''' <param name="ShainFrom"></param>
    ''' <param name="ShainTo"></param>
    ''' <param name="BukaFrom"></param>
    ''' <param name="BukaTo"></param>
    ''' <param name="KojinInfo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNkyRendoOtherInfo(ByVal UserContext As UserContextData, ByVal IkoShain As String, ByVal ShainFrom As String, ByVal ShainTo As String, ByVal BukaFrom As String, ByVal BukaTo As String, ByVal KojinInfo As Boolean, ByVal FuyoInfo As Boolean, ByVal Keikatsuki As Boolean, ByVal KyuyoFrom As Integer, ByVal KyuyoTo As Integer, ByVal ShoyoFrom As Integer, ByVal ShoyoTo As Integer, ByVal SaisyuKbn As Boolean, ByVal SaisyuShikyu As Integer, ByVal SaisyuIko As Boolean) As DataSet
        ' Returns six tables in a fixed order: payment dates, municipalities, retirement info,
        ' spouses, dependant details and continuation-period details. The last four are either
        ' queried or created empty from their typed DataSet schema, so the caller finds all six
        ' table names whatever flags are passed. The Boolean switches work in the negative sense:
        ' False means the data is read, True means an empty table is returned.
        Dim nkyNenchoRendoShainFuyosha As NkyNenchoRendoShainFuyoshaDac
        Dim daNKyNenchoRendoShainHaigusha As NkyNenchoRendoShainHaigushaDac
        Dim daNkyNenchoRendoKeikatsukiMeisai As NkyNenchoRendoKeikatsukiMeisaiDac
        Dim nkuNenchoRendoKyuyoShoyoShikyubiDac As NkyNenchoRendoKyuyoShoyoShikyubiDac
        Dim daNkyNenchoRendoShichoson As NkyNenchoRendoShichosonDac
        Dim daNkyNenchoRendoShainTaishoku As NkyNenchoRendoShainTaishokuDac
        Dim ResultDs As DataSet = Nothing
        Dim dsNkyNenchoRendoShainFuyosha As DataSet = Nothing
        Dim dsNKyNenchoRendoShainHaigusha As DataSet = Nothing
        Dim dsNkyNenchoRendoKeikatsukiMeisai As DataSet = Nothing
        Dim dsNkuNenchoRendoKyuyoShoyoShikyubi As DataSet = Nothing
        Dim dsNkyNenchoRendoShichoson As DataSet = Nothing
        Dim dsNkyNenchoRendoShainTaishoku As DataSet = Nothing
        Try
            ResultDs = New DataSet
            Dim nkyUserContext As NkyUserContextData = SetNkyUserContext(UserContext)

            ' Payment dates and municipalities are read for the whole client; IkoShain and the
            ' employee and department ranges do not limit them.
            nkuNenchoRendoKyuyoShoyoShikyubiDac = New NkyNenchoRendoKyuyoShoyoShikyubiDac
            '年調連動_給与・賞与支給日取得
            dsNkuNenchoRendoKyuyoShoyoShikyubi = nkuNenchoRendoKyuyoShoyoShikyubiDac.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), Nothing, Nothing, 0)
            ResultDs.Tables.Add(dsNkuNenchoRendoKyuyoShoyoShikyubi.Tables("C_NKyRendoKyuyoDate").Copy)

            daNkyNenchoRendoShichoson = New NkyNenchoRendoShichosonDac
            '年調連動_市町村取得
            dsNkyNenchoRendoShichoson = daNkyNenchoRendoShichoson.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), Nothing, Nothing, 0)
            ResultDs.Tables.Add(dsNkyNenchoRendoShichoson.Tables("C_NKyRendoShichoson").Copy)

            ' When KojinInfo is False, retirement and spouse rows are read with the employee
            ' filters. When it is True, the Else branch adds empty retirement, spouse and
            ' dependant-detail tables, so FuyoInfo has no effect in that case.
            If KojinInfo = False Then

                daNkyNenchoRendoShainTaishoku = New NkyNenchoRendoShainTaishokuDac
                '年調連動_社員退職取得
                dsNkyNenchoRendoShainTaishoku = daNkyNenchoRendoShainTaishoku.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), IkoShain, ShainFrom, ShainTo, BukaFrom, BukaTo, Nothing, Nothing, 0)
                ResultDs.Tables.Add(dsNkyNenchoRendoShainTaishoku.Tables("C_NKyRendoTaishokuInfo").Copy)

                '年調連動_社員配偶者取得
                daNKyNenchoRendoShainHaigusha = New NkyNenchoRendoShainHaigushaDac
                dsNKyNenchoRendoShainHaigusha = daNKyNenchoRendoShainHaigusha.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), IkoShain, ShainFrom, ShainTo, BukaFrom, BukaTo, Nothing, Nothing, 0)
                ResultDs.Tables.Add(dsNKyNenchoRendoShainHaigusha.Tables("C_NKyRendoHaigusha").Copy)

                '扶養親族明細を表示しない場合
                If FuyoInfo = False Then

                    ' Dependant details are read only when FuyoInfo is False, using the same
                    ' filters as the spouse query above.
                    nkyNenchoRendoShainFuyosha = New NkyNenchoRendoShainFuyoshaDac
                    '年調連動_社員扶養者取得
                    dsNkyNenchoRendoShainFuyosha = nkyNenchoRendoShainFuyosha.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), IkoShain, ShainFrom, ShainTo, BukaFrom, BukaTo, Nothing, Nothing, 0)
                    ResultDs.Tables.Add(dsNkyNenchoRendoShainFuyosha.Tables("C_NKyRendoFuyoshaMeisai").Copy)
                Else
                    ' An empty table from a new typed DataSet keeps the schema and the name
                    ' C_NKyRendoFuyoshaMeisai, so callers can read its columns without checking
                    ' whether it was filled.
                    ResultDs.Tables.Add((New NKyRendoFuyoshaMeisaiData).C_NKyRendoFuyoshaMeisai.Copy)
                End If
            Else
                '退職者、配偶者及び扶養親族のデータを０行作成する
                ResultDs.Tables.Add((New NKyRendoTaishokuInfoData).C_NKyRendoTaishokuInfo.Copy)
                ResultDs.Tables.Add((New NKyRendoHaigushaData).C_NKyRendoHaigusha.Copy)
                ResultDs.Tables.Add((New NKyRendoFuyoshaMeisaiData).C_NKyRendoFuyoshaMeisai.Copy)
            End If

            '継続期間データを出力しない場合
            If Keikatsuki = False Then
                '年調連動_継続期間明細
                daNkyNenchoRendoKeikatsukiMeisai = New NkyNenchoRendoKeikatsukiMeisaiDac
                ' Only this query receives, besides the employee filters, the salary and bonus
                ' ranges (KyuyoFrom/KyuyoTo, ShoyoFrom/ShoyoTo) and the three Saisyu arguments.
                ' They are passed through without checks here, so a From value greater than its To
                ' value is left to the data-access class.
                dsNkyNenchoRendoKeikatsukiMeisai = daNkyNenchoRendoKeikatsukiMeisai.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, nkyUserContext.GyomuDate.ToString("yyyyMMdd"), IkoShain, ShainFrom, ShainTo, BukaFrom, BukaTo, KyuyoFrom, KyuyoTo, ShoyoFrom, ShoyoTo, SaisyuKbn, SaisyuShikyu, SaisyuIko, Nothing, Nothing, 0)
                ResultDs.Tables.Add(dsNkyNenchoRendoKeikatsukiMeisai.Tables("C_NKyRendoKeikatsukiMeisai").Copy)
            Else
                ' When Keikatsuki is True, an empty continuation-period table with the normal
                ' schema takes the place of the query.
                ResultDs.Tables.Add((New NKyRendoKeikatsukiMeisaiData).C_NKyRendoKeikatsukiMeisai.Copy)
            End If

            Return ResultDs

        Finally
            ' References are cleared and each source DataSet that was created is disposed. The Is
            ' Nothing checks matter because skipped branches leave their DataSets unset.
            daNkyNenchoRendoKeikatsukiMeisai = Nothing
            nkyNenchoRendoShainFuyosha = Nothing
            daNKyNenchoRendoShainHaigusha = Nothing
            daNkyNenchoRendoShainTaishoku = Nothing
            daNkyNenchoRendoShichoson = Nothing
            nkuNenchoRendoKyuyoShoyoShikyubiDac = Nothing
            If Not dsNkyNenchoRendoKeikatsukiMeisai Is Nothing Then dsNkyNenchoRendoKeikatsukiMeisai.Dispose()
            If Not dsNkyNenchoRendoShainFuyosha Is Nothing Then dsNkyNenchoRendoShainFuyosha.Dispose()
            If Not dsNKyNenchoRendoShainHaigusha Is Nothing Then dsNKyNenchoRendoShainHaigusha.Dispose()
            If Not dsNkyNenchoRendoShainTaishoku Is Nothing Then dsNkyNenchoRendoShainTaishoku.Dispose()
            If Not dsNkyNenchoRendoShichoson Is Nothing Then dsNkyNenchoRendoShichoson.Dispose()
            If Not dsNkuNenchoRendoKyuyoShoyoShikyubi Is Nothing Then dsNkuNenchoRendoKyuyoShoyoShikyubi.Dispose()
            If Not ResultDs Is Nothing Then ResultDs.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' 年調連動タブのモドシデータ再取得処理、兼モドシ指示書本紙自動連動。
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <param name="ModoshiShiji"></param>
    ''' <param name="ChoseiKomoku"></param>
    ''' <param name="ChoseiHouhou"></param>
    ''' <param name="NameKbn"></param>
    ''' <param name="SeibetsuKbn"></param>
    ''' <param name="BukaCodeKbn"></param>
    ''' <param name="KojoTaishoKbn"></param>
    ''' <param name="BirthdayKbn"></param>
    ''' <param name="AddressKbn"></param>
    ''' <param name="ShichosonKbn"></param>
    ''' <param name="ZeigakuhyoKbn"></param>
    ''' <param name="ds"></param>
    ''' <remarks></remarks>
    Public Sub SetModoshiData(ByVal UserContext As UserContextData, ByVal ModoshiShiji As Boolean, ByVal ChoseiKomoku As Boolean, ByVal ChoseiHouhou As Boolean _
                    , ByVal NameKbn As Boolean, ByVal SeibetsuKbn As Boolean, ByVal BukaCodeKbn As Boolean, ByVal KojoTaishoKbn As Boolean, ByVal BirthdayKbn As Boolean, ByVal AddressKbn As Boolean, ByVal ShichosonKbn As Boolean, ByVal ZeigakuhyoKbn As Boolean, ds As DataSet)
        ' Runs the restore inside one transaction: the current-year pass only when ModoshiShiji is
        ' True, the next-year pass whenever a next-year internal ID exists, and then the
        ' basic-info update. A False Kbn flag means that item is restored from ds; a True flag
        ' leaves it as it is. All writes share con and trans, so a failure in any step undoes the
        ' ones before it.
        Dim con As SqlClient.SqlConnection = Nothing
        Dim nkyUserContext As NkyUserContextData
        Dim ReturnCode As Integer = 0
        Dim trans As SqlClient.SqlTransaction = Nothing

        Try
            ' The context is built before the connection opens, so a failure here needs no
            ' rollback: trans is still Nothing and the Catch skips Rollback.
            nkyUserContext = SetNkyUserContext(UserContext)
            con = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
            con.Open()
            trans = con.BeginTransaction()
            '本年モドシ
            If ModoshiShiji = True Then
                '作成指示は本年本人
                SetModoshiData(nkyUserContext, "0", ChoseiKomoku, ChoseiHouhou, NameKbn, SeibetsuKbn, BukaCodeKbn, KojoTaishoKbn, BirthdayKbn, AddressKbn, ShichosonKbn, ZeigakuhyoKbn, ds, con, trans)
            End If

            ' SetNextNaibuID overwrites nkyUserContext.Komonsaki.NaibuID, so it must run after the
            ' current-year pass, which needs the original ID. When no next-year ID is found, it
            ' returns False, the context keeps the current ID, and only the current-year pass has
            ' run.
            Dim continueFlg As Boolean = SetNextNaibuID(nkyUserContext)
            '翌年モドシ
            If continueFlg Then
                '作成指示は翌年本人
                SetModoshiData(nkyUserContext, "1", ChoseiKomoku, ChoseiHouhou, NameKbn, SeibetsuKbn, BukaCodeKbn, KojoTaishoKbn, BirthdayKbn, AddressKbn, ShichosonKbn, ZeigakuhyoKbn, ds, con, trans)
            End If
            '30行目（本年成否）を成とする
            Dim daBasicInfo As New NkyBasicInfoDac
            ' This call receives the context after SetNextNaibuID, so when a next-year ID was
            ' found, it runs with that ID rather than the current one. It comes before Commit, so
            ' it belongs to the same transaction.
            daBasicInfo.UpdateGyoseikuCheckKbn(nkyUserContext, False, con, trans)
            trans.Commit()
        Catch e As Exception
            ' Rollback undoes both passes and any other writes made on trans before the exception
            ' is rethrown to the caller.
            If Not trans Is Nothing Then trans.Rollback()
            Throw e
        Finally
            If Not trans Is Nothing Then trans.Dispose()
            If Not con Is Nothing Then
                con.Close()
                con.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' 年調連動タブのモドシデータ再取得処理、兼モドシ指示書本紙自動連動。
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <param name="modoshiShiji">本年モドシか翌年モドシかを表し</param>
    ''' <param name="choseiKomoku"></param>
    ''' <param name="choseiHouhou"></param>
    ''' <param name="nameKbn"></param>
    ''' <param name="seibetsuKbn"></param>
    ''' <param name="bukaCodeKbn"></param>
    ''' <param name="kojoTaishoKbn"></param>
    ''' <param name="birthdayKbn"></param>
    ''' <param name="addressKbn"></param>
    ''' <param name="shichosonKbn"></param>
    ''' <param name="zeigakuhyoKbn"></param>
    ''' <param name="ds"></param>
    ''' <remarks></remarks>
    Public Sub SetModoshiDataAutoRendo(ByVal userContext As UserContextData, ByVal modoshiShiji As Boolean, ByVal choseiKomoku As Boolean, ByVal choseiHouhou As Boolean _
                        , ByVal nameKbn As Boolean, ByVal seibetsuKbn As Boolean, ByVal bukaCodeKbn As Boolean, ByVal kojoTaishoKbn As Boolean, ByVal birthdayKbn As Boolean, ByVal addressKbn As Boolean, ByVal shichosonKbn As Boolean, ByVal zeigakuhyoKbn As Boolean, ds As DataSet)
        ' Follows the same flow as SetModoshiData, but passes zeigakuUpdate as False to both
        ' passes and does not make the basic-info update at the end.
        Dim con As SqlClient.SqlConnection = Nothing
        Dim nkyUserContext As NkyUserContextData
        Dim returnCode As Integer = 0
        Dim trans As SqlClient.SqlTransaction = Nothing
        ' zeigakuUpdate is never set to True in this method. GetsujigenzeiModoshi therefore
        ' returns at once in both passes, and the employee-info update receives False.
        Dim zeigakuUpdate As Boolean = False
        Try
            nkyUserContext = SetNkyUserContext(userContext)
            con = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
            con.Open()
            trans = con.BeginTransaction()

            '本年モドシ
            If modoshiShiji = True Then
                '作成指示は本年本人
                SetModoshiData(nkyUserContext, "0", choseiKomoku, choseiHouhou, nameKbn, seibetsuKbn _
                                , bukaCodeKbn, kojoTaishoKbn, birthdayKbn, addressKbn, shichosonKbn, zeigakuhyoKbn, ds, con, trans, zeigakuUpdate)
            End If

            ' As in SetModoshiData, this switches the shared context to next year's internal ID
            ' before the second pass, and must stay after the first pass.
            Dim continueFlg As Boolean = SetNextNaibuID(nkyUserContext)
            '翌年モドシ
            If continueFlg Then
                '作成指示は翌年本人
                SetModoshiData(nkyUserContext, "1", choseiKomoku, choseiHouhou, nameKbn, seibetsuKbn _
                                , bukaCodeKbn, kojoTaishoKbn, birthdayKbn, addressKbn, shichosonKbn, zeigakuhyoKbn, ds, con, trans, zeigakuUpdate)
            End If
            ' Only the restore writes are committed on this path; UpdateGyoseikuCheckKbn is not
            ' called.
            trans.Commit()
        Catch e As Exception
            If Not trans Is Nothing Then trans.Rollback()
            Throw e
        Finally
            If Not trans Is Nothing Then trans.Dispose()
            If Not con Is Nothing Then
                con.Close()
                con.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Applies one year's restore on the caller's connection and transaction. SeisanYearResultKbn
    ''' "0" is the current-year pass and "1" the next-year pass, and the context's NaibuID must
    ''' already point at that year. The steps run in a fixed order: monthly tax-reduction restore,
    ''' department, municipality and employee info, then spouse and dependants, the calculation
    ''' table and finally the insurance dates. Errors are not caught here; they reach the public
    ''' caller, which rolls back.
    ''' </summary>
    Private Function SetModoshiData(ByVal NkyUserContext As NkyUserContextData, ByVal SeisanYearResultKbn As String, ByVal ChoseiKomoku As Boolean, ByVal ChoseiHouhou As Boolean _
                    , ByVal NameKbn As Boolean, ByVal SeibetsuKbn As Boolean, ByVal BukaCodeKbn As Boolean, ByVal KojoTaishoKbn As Boolean, ByVal BirthdayKbn As Boolean, ByVal AddressKbn As Boolean, ByVal ShichosonKbn As Boolean, ByVal ZeigakuhyoKbn As Boolean _
                    , ByVal ds As DataSet, con As SqlClient.SqlConnection, trans As SqlClient.SqlTransaction, Optional ByVal zeigakuUpdate As Boolean = True) As Integer

        Dim basicInfoData As NkyBasicInfoData = Nothing
        Dim daBuka As NKyNenchoRendoBukaDac
        Dim daCalc As NkyNenchoRendoCalcDac
        Dim daFuyoNinzu As NKyNenchoRendoShainFuyoNinzuDac
        Dim daFuyosha As NkyNenchoRendoShainFuyoshaDac
        Dim daHaigusha As NkyNenchoRendoShainHaigushaDac
        Dim daShainInfo As NkyNenchoRendoShainInfoDac
        Dim daShichoson As NkyNenchoRendoShichosonDac
        Dim data As DataSet = Nothing
        Dim ReturnCode As Integer = 0

        Try
            ' Runs first, before the employee rows are updated from ds, and reads only
            ' ds.Tables("C_NenModoshiShainInfo"). Through its own guards it does nothing on the
            ' next-year pass or when zeigakuUpdate is False.
            Call GetsujigenzeiModoshi(NkyUserContext, SeisanYearResultKbn, ChoseiKomoku, ds.Tables("C_NenModoshiShainInfo"), zeigakuUpdate, con, trans)

            '作成指示に従って社員の更新処理を行う

            '部課の更新
            If BukaCodeKbn = False Then
                ' Departments are restored only when BukaCodeKbn is False. In that case ds must
                ' contain C_NenModoshiBuka.
                daBuka = New NKyNenchoRendoBukaDac
                ReturnCode += daBuka.UpdateInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID,
                                                            NkyUserContext.GyomuDate.ToString("yyyyMMdd"), NkyUserContext.User.UserID,
                                                            ds.Tables("C_NenModoshiBuka"), con, trans, NkyUserContext.SubSystemVersion)
            End If

            ' Municipalities follow the same rule, with ShichosonKbn and C_NenModoshiShichoson.
            If ShichosonKbn = False Then
                '市町村の更新
                daShichoson = New NkyNenchoRendoShichosonDac
                ReturnCode += daShichoson.UpdateInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID,
                                                            NkyUserContext.GyomuDate.ToString("yyyyMMdd"), NkyUserContext.User.UserID,
                                                            ds.Tables("C_NenModoshiShichoson"), con, trans, NkyUserContext.SubSystemVersion)
            End If

            Dim yokunendoFlg As String
            '基本情報の住民税徴収開始区分を取得する
            Dim daBasicInfo As New NkyBasicInfoDac
            ' The basic info is read for the internal ID currently in the context, so on the
            ' next-year pass it is next year's record. DirectCast throws InvalidCastException if
            ' the result is not an NkyBasicInfoData.
            basicInfoData = DirectCast(daBasicInfo.SelectInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyBasicInfoData)
            ' Row 0 of M_NkyBasicInfo must exist; with no basic-info row, this indexing throws.
            ' The resident-tax collection start value read here is passed to the employee-info
            ' update as ChangeKbn.
            Dim ChangeKbn As String = basicInfoData.M_NkyBasicInfo(0).JyuminzeiChoshuStartKbn

            '社員情報の更新
            daShainInfo = New NkyNenchoRendoShainInfoDac
            ' Every Kbn flag, the pass value and zeigakuUpdate go to the data-access class, which
            ' decides column by column what to take from C_NenModoshiShainInfo.
            ReturnCode += daShainInfo.UpdateInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID,
                                                              NkyUserContext.GyomuDate.ToString("yyyyMMdd"), SeisanYearResultKbn,
                                                              ChoseiKomoku, ChoseiHouhou, NameKbn, BukaCodeKbn, SeibetsuKbn, KojoTaishoKbn, BirthdayKbn, AddressKbn, ShichosonKbn, ZeigakuhyoKbn,
                                                              NkyUserContext.User.UserID, ds.Tables("C_NenModoshiShainInfo"), ChangeKbn, con, trans, NkyUserContext.SubSystemVersion, zeigakuUpdate)

            '控除対象を戻す場合、社員配偶者と扶養者と扶養人数をモドシデータで更新する。
            If KojoTaishoKbn = False Then
                ' The year for the spouse update comes from the business-year start date. For a
                ' start year N, the current-year pass sends N and the next-year pass sends N + 1.
                Dim nendo As Integer = NkyUserContext.Komonsaki.FromJigyoNendo.Year
                If SeisanYearResultKbn.Equals("1") Then
                    '翌年なら年度を一つ増やす
                    nendo += 1
                End If
                '配偶者更新
                daHaigusha = New NkyNenchoRendoShainHaigushaDac
                ' Only the spouse update receives nendo; the dependant and dependant-count updates
                ' get the date string and their saved tables.
                ReturnCode += daHaigusha.UpdateInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID,
                                            NkyUserContext.GyomuDate.ToString("yyyyMMdd"), NkyUserContext.User.UserID, nendo, ds.Tables("C_NenModoshiShainHaigusha"), con, trans, NkyUserContext.SubSystemVersion)
                '扶養親族更新
                daFuyosha = New NkyNenchoRendoShainFuyoshaDac
                ReturnCode += daFuyosha.UpdateInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID,
                                            NkyUserContext.GyomuDate.ToString("yyyyMMdd"), NkyUserContext.User.UserID, ds.Tables("C_NenModoshiShainFuyosha"), con, trans, NkyUserContext.SubSystemVersion)
                '扶養人数更新
                daFuyoNinzu = New NKyNenchoRendoShainFuyoNinzuDac
                ReturnCode += daFuyoNinzu.UpdateInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID,
                                            NkyUserContext.GyomuDate.ToString("yyyyMMdd"), NkyUserContext.User.UserID, ds.Tables("C_NenModoshiShainFuyoNinzu"), con, trans, NkyUserContext.SubSystemVersion)
            End If

            ' yokunendoFlg is the date handed to the calculation update: the business date
            ' unchanged on the current-year pass, and the same date one year later on the
            ' next-year pass. DateTime.AddYears maps February 29 to February 28 when the target
            ' year is not a leap year.
            If SeisanYearResultKbn = "0" Then
                yokunendoFlg = NkyUserContext.GyomuDate.ToString("yyyyMMdd")
            Else
                yokunendoFlg = NkyUserContext.GyomuDate.AddYears(1).ToString("yyyyMMdd")
            End If

            '計算情報の更新
            daCalc = New NkyNenchoRendoCalcDac
            ReturnCode += daCalc.UpdateInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID,
                                                          yokunendoFlg, NkyUserContext.User.UserID, con, trans, NkyUserContext.SubSystemVersion)

            '誕生日を戻す場合、法定取得喪失日を再計算する
            If BirthdayKbn = False Then
                ' The rows are read back on con and trans, so they include what UpdateInfo just
                ' wrote in this transaction. This read uses the unshifted GyomuDate string on both
                ' passes, not yokunendoFlg.
                data = daCalc.SelectInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID, NkyUserContext.GyomuDate.ToString("yyyyMMdd"), con, trans, NkyUserContext.SubSystemVersion)
                '法定取得喪失日を計算してセット
                SetHokenShutokuSoshitsuYmd(NkyUserContext, data.Tables("C_NKyRendoCalc"), NkyUserContext.GyomuDate.ToString("yyyyMMdd"), NkyUserContext.User.UserID)
                ' The recalculated insurance dates are written with the overload that takes the
                ' changed DataTable itself.
                ReturnCode += daCalc.UpdateInfo(data.Tables("C_NKyRendoCalc"), con, trans, NkyUserContext.SubSystemVersion)
            End If

        Finally
            daCalc = Nothing
            daFuyoNinzu = Nothing
            daFuyosha = Nothing
            daHaigusha = Nothing
            daShainInfo = Nothing
            daShichoson = Nothing
            daBuka = Nothing
            ' Only the two DataSets are disposed; data is still Nothing unless the birthday branch
            ' ran.
            If Not data Is Nothing Then data.Dispose()
            If Not basicInfoData Is Nothing Then basicInfoData.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' 名寄せチェック確認
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns>エラー有無</returns>
    ''' <remarks></remarks>
    Public Function IsMNBCheckErr(ByVal userContext As UserContextData) As Boolean
        ' Resets the name-matching flags for the current client in a transaction of its own. The
        ' function returns False on every path that completes; any failure surfaces as a rethrown
        ' exception, never as a True result.
        Try

            Dim nkyUserContext As NkyUserContextData = SetNkyUserContext(userContext)

            '名寄せフラグをリセットする
            Dim con As SqlClient.SqlConnection = Nothing
            Dim trans As SqlClient.SqlTransaction = Nothing

            Try
                ' This method opens its own connection and does not join any caller's transaction.
                con = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
                con.Open()
                trans = con.BeginTransaction()

                Dim mnbLogic As NkyToMnbBusinessLogic
                Try
                    ' NkyResetFlg takes an array of internal IDs; here the array holds one
                    ' element, the client's current NaibuID.
                    Dim m_naibuID(0) As Integer
                    m_naibuID(0) = nkyUserContext.Komonsaki.NaibuID
                    mnbLogic = New NkyToMnbBusinessLogic
                    mnbLogic.NkyResetFlg(nkyUserContext, False, m_naibuID, con, trans)
                    trans.Commit()
                Catch ex As Exception
                    ' Rollback runs in the inner Catch. The outer Catch then rethrows, and the
                    ' outer Finally disposes trans and closes the connection.
                    trans.Rollback()
                    Throw ex
                Finally
                    mnbLogic = Nothing
                End Try
            Catch exConnection As Exception
                Throw exConnection
            Finally
                If Not trans Is Nothing Then trans.Dispose()
                If Not con Is Nothing Then
                    con.Close()
                    con.Dispose()
                End If
            End Try
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' 法定取得日・喪失日をセット
    ''' </summary>
    ''' <param name="NkyUserContext"></param>
    ''' <param name="dt"></param>
    ''' <remarks></remarks>
    Private Sub SetHokenShutokuSoshitsuYmd(ByVal NkyUserContext As NkyUserContextData, ByVal dt As DataTable, ByVal GyomuDate As String, ByVal UserID As String)
        ' For each calculation row, asks NkyDataIkoKomonsakiLogic for the statutory acquisition
        ' and loss dates derived from birthday, hire date and retirement date. It writes the ten
        ' date columns back into the same DataTable in memory; the caller saves the table
        ' afterwards.
        Dim ikoKomonsakiLogic As NkyDataIkoKomonsakiLogic
        Dim WorkData As Hashtable
        Dim ShutokuData As Hashtable
        Try
            ikoKomonsakiLogic = New NkyDataIkoKomonsakiLogic
            Dim i As Integer
            ' A table with no rows is left unchanged. dt must contain the three input columns, all
            ' ten output columns and LastUpdateUserID, or the column indexers throw.
            For i = 0 To dt.Rows.Count - 1
                WorkData = New Hashtable
                ShutokuData = New Hashtable
                ' Values are copied as they are, DBNull included; GetShahoTokusouInfo decides how
                ' a missing date is treated.
                WorkData.Add("Birthday", dt.Rows(i)("Birthday"))
                WorkData.Add("NyushaYmd", dt.Rows(i)("NyushaYmd"))
                WorkData.Add("TaishokuYmd", dt.Rows(i)("TaishokuYmd"))
                '法定取得喪失日を取得する
                ShutokuData = ikoKomonsakiLogic.GetShahoTokusouInfo(NkyUserContext, WorkData)
                ' A Hashtable returns Nothing for a key it does not hold, so a date the logic did
                ' not supply is stored as DBNull. A value that is present goes through CDate,
                ' which throws InvalidCastException if it cannot be read as a date.
                If ShutokuData("KenpoShutokuYmd") Is Nothing Then
                    dt.Rows(i)("KenpoShutokuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KenpoShutokuYmd") = CDate(ShutokuData("KenpoShutokuYmd"))
                End If
                If ShutokuData("KenpoSoshitsuYmd") Is Nothing Then
                    dt.Rows(i)("KenpoSoshitsuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KenpoSoshitsuYmd") = CDate(ShutokuData("KenpoSoshitsuYmd"))
                End If
                If ShutokuData("KaigoShutokuYmd") Is Nothing Then
                    dt.Rows(i)("KaigoShutokuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KaigoShutokuYmd") = CDate(ShutokuData("KaigoShutokuYmd"))
                End If

                If ShutokuData("KaigoSoshitsuYmd") Is Nothing Then
                    dt.Rows(i)("KaigoSoshitsuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KaigoSoshitsuYmd") = CDate(ShutokuData("KaigoSoshitsuYmd"))
                End If

                If ShutokuData("KounenShutokuYmd") Is Nothing Then
                    dt.Rows(i)("KounenShutokuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KounenShutokuYmd") = CDate(ShutokuData("KounenShutokuYmd"))
                End If

                If ShutokuData("KounenSoshitsuYmd") Is Nothing Then
                    dt.Rows(i)("KounenSoshitsuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KounenSoshitsuYmd") = CDate(ShutokuData("KounenSoshitsuYmd"))
                End If

                If ShutokuData("KikinShutokuYmd") Is Nothing Then
                    dt.Rows(i)("KikinShutokuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KikinShutokuYmd") = CDate(ShutokuData("KikinShutokuYmd"))
                End If

                If ShutokuData("KikinSoshitsuYmd") Is Nothing Then
                    dt.Rows(i)("KikinSoshitsuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KikinSoshitsuYmd") = CDate(ShutokuData("KikinSoshitsuYmd"))
                End If

                If ShutokuData("KoyouShutokuYmd") Is Nothing Then
                    dt.Rows(i)("KoyouShutokuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KoyouShutokuYmd") = CDate(ShutokuData("KoyouShutokuYmd"))
                End If

                If ShutokuData("KoyouSoshitsuYmd") Is Nothing Then
                    dt.Rows(i)("KoyouSoshitsuYmd") = DBNull.Value
                Else
                    dt.Rows(i)("KoyouSoshitsuYmd") = CDate(ShutokuData("KoyouSoshitsuYmd"))
                End If
                ' Every processed row is stamped with the caller's user ID, even when none of its
                ' dates changed.
                dt.Rows(i)("LastUpdateUserID") = UserID

            Next

        Finally
            ShutokuData = Nothing
            WorkData = Nothing
            ikoKomonsakiLogic = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 次年度の内部IDを取得し、NkyUserContext.Komonsaki.NaibuIDに格納する
    ''' </summary>
    ''' <param name="NkyUserContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetNextNaibuID(ByVal NkyUserContext As NkyUserContextData) As Boolean
        ' Looks up the next year's internal ID for this office and client. On success, it writes
        ' that ID into NkyUserContext.Komonsaki.NaibuID and returns True; callers rely on this
        ' change to the shared context for their next-year steps. When the lookup yields Nothing,
        ' it returns False and leaves the context untouched.
        Dim daNkyNenchoRendoKomonsakiInfo As NKyNenchoRendoKomonsakiInfoDac
        Dim obj As Object
        Try
            daNkyNenchoRendoKomonsakiInfo = New NKyNenchoRendoKomonsakiInfoDac
            obj = daNkyNenchoRendoKomonsakiInfo.ScalarInfo(NkyUserContext.JimushoID, NkyUserContext.Komonsaki.NaibuID, Nothing, Nothing, 0)
            If obj Is Nothing Then Return False
            ' NullReplace.NInt converts the returned object to Integer before it replaces the
            ' current ID.
            NkyUserContext.Komonsaki.NaibuID = NullReplace.NInt(obj)

            Return True
        Finally
            obj = Nothing
            daNkyNenchoRendoKomonsakiInfo = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Moves each employee's monthly tax-reduction amount back into the remaining balance, for the
    ''' month or bonus round recorded in the saved employee rows. It also clears the reduction in
    ''' the employee sequence data. The detail tables are loaded once for the client, changed in
    ''' memory inside the loop and written at the end.
    ''' </summary>
    Private Sub GetsujigenzeiModoshi(ByVal userContext As NkyUserContextData, ByVal seisanYearResultKbn As String, ByVal choseiKomoku As Boolean, ByVal dt As DataTable, ByVal zeigakuUpdate As Boolean, con As SqlClient.SqlConnection, trans As SqlClient.SqlTransaction)
        ' Three guards return before any data is read. The business-year start year must equal the
        ' single year named here, the pass must be the current-year one ("0"), and zeigakuUpdate
        ' must be True. SetModoshiDataAutoRendo always passes False, so this work happens only
        ' through SetModoshiData.
        If userContext.Komonsaki.FromJigyoNendo.Year <> 2024 Then
            Return
        End If
        If seisanYearResultKbn = "1" Then
            Return
        End If
        If Not zeigakuUpdate Then
            Return
        End If
        Dim daKyuyoMeisai As New NkyKyuyoMeisaiDac()
        Dim daKyuyoMeisaiKojo As New NkyKyuyoMeisaiKojoDac()
        Dim daShoyoMeisai As New NkyShoyoMeisaiDac()
        Dim daShoyoMeisaiKojo As New NkyShoyoMeisaiKojoDac()
        Dim shainInfoInputLogic As New NkyShainInfoInputBusinessLogic()
        Dim dsKyuyoMeisai As NkyKyuyoMeisaiData = Nothing
        Dim dsKyuyoMeisaiKojo As NkyKyuyoMeisaiKojoData = Nothing
        Dim dsShoyoMeisai As NkyShoyoMeisaiData = Nothing
        Dim dsShoyoMeisaiKojo As NkyShoyoMeisaiKojoData = Nothing
        Dim shainInfoData As NkyShainInfoInputResultData = Nothing
        Try
            ' All four detail tables are read for the whole client, not for one employee, so the
            ' matching below is done with LINQ over rows in memory.
            dsKyuyoMeisai = DirectCast(daKyuyoMeisai.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyKyuyoMeisaiData)
            dsKyuyoMeisaiKojo = DirectCast(daKyuyoMeisaiKojo.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyKyuyoMeisaiKojoData)
            dsShoyoMeisai = DirectCast(daShoyoMeisai.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyShoyoMeisaiData)
            dsShoyoMeisaiKojo = DirectCast(daShoyoMeisaiKojo.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0), NkyShoyoMeisaiKojoData)
            ' Only saved rows whose own SeisanYearResultKbn is "0" are processed; any other rows
            ' in the table are skipped.
            For Each row As DataRow In dt.AsEnumerable().Where(Function(r) NullReplace.NStr(r("SeisanYearResultKbn")) = "0")
                Dim dr As NkyKyuyoMeisaiData.T_NkyKyuyoMeisaiRow = Nothing
                Dim rowKojo As DataRow = Nothing
                Dim drShoyo As NkyShoyoMeisaiData.T_NkyShoyoMeisaiRow = Nothing
                Dim rowShoyoKojo As DataRow = Nothing
                ' When ChoseiTsukiResultKbn is "0", ChoseiTsukiKaiResult is matched against Tsuki
                ' in the salary details, with Kai fixed at 1. Otherwise it is matched against Kai
                ' in the bonus details, with Tsuki fixed at 0.
                If NullReplace.NStr(row("ChoseiTsukiResultKbn")) = "0" Then
                    '給与（計算結果が月別）
                    dr = dsKyuyoMeisai.T_NkyKyuyoMeisai.Where(Function(r) r.JimushoID = userContext.JimushoID AndAlso r.NaibuID = userContext.Komonsaki.NaibuID _
                                                        AndAlso r.Tsuki = NullReplace.NInt(row("ChoseiTsukiKaiResult")) AndAlso r.Kai = 1 AndAlso r.ShainCode = NullReplace.NStr(row("ShainCode"))).FirstOrDefault
                    ' A missing detail row, or a reduction of zero or less, skips the employee.
                    ' With a reduction of 30000 and a remaining balance of 10000, the balance
                    ' becomes 40000 and the reduction 0; a second run finds 0 and adds nothing.
                    If Not dr Is Nothing AndAlso 0 < dr.GetsujiGenzeiGaku Then
                        dr.GetsujiGenzeiZan += dr.GetsujiGenzeiGaku
                        dr.GetsujiGenzeiGaku = 0
                        'シーケンス画面用BLを取得
                        shainInfoData = shainInfoInputLogic.GetData(userContext, enumShainInfoInputType.EnumSequence, dr.KanriID)
                        'シーケンスの社員月次減税金額を0クリア
                        Dim drShainKyuyoShikyubi As NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubiRow = shainInfoData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Where(Function(rs) rs.JimushoID = userContext.JimushoID _
                                                                        AndAlso rs.NaibuID = userContext.Komonsaki.NaibuID _
                                                                        AndAlso rs.Tsuki = dr.Tsuki AndAlso rs.Kai = 1 AndAlso rs.KanriID = dr.KanriID).FirstOrDefault()
                        ' The sequence row for the same month, the first payment and this KanriID
                        ' must exist in the data GetData returned. Otherwise FirstOrDefault gives
                        ' Nothing and this assignment throws.
                        drShainKyuyoShikyubi.Genzeigaku = 0

                        ' When choseiKomoku is True, the matching deduction row for the same
                        ' month, payment and KanriID, with KoumokuKbn "4" and attribute code
                        ' "007", gets KoumokuSetteichiKbn set to True. Such a row must exist for
                        ' the assignment to succeed.
                        If choseiKomoku Then
                            '本月分月間給与所得金額（減税後）
                            rowKojo = dsKyuyoMeisaiKojo.T_NkyKyuyoMeisaiKojo.AsEnumerable().Where(Function(rk) NullReplace.NStr(rk("JimushoID")) = userContext.JimushoID AndAlso NullReplace.NInt(rk("NaibuID")) = userContext.Komonsaki.NaibuID _
                                                        AndAlso NullReplace.NInt(rk("Tsuki")) = dr.Tsuki AndAlso NullReplace.NInt(rk("Kai")) = 1 AndAlso NullReplace.NInt(rk("KanriID")) = dr.KanriID _
                                                        AndAlso NullReplace.NStr(rk("KoumokuKbn")) = "4" AndAlso NullReplace.NStr(rk("KoumokuZokuseiCode")) = "007").FirstOrDefault()
                            '調整項目設定区分ONに
                            rowKojo("KoumokuSetteichiKbn") = True
                        End If
                        '登録
                        shainInfoInputLogic.SetData(userContext, shainInfoData, dr.KanriID, False)
                    End If
                Else
                    '賞与（計算結果が賞与回数別）
                    drShoyo = dsShoyoMeisai.T_NkyShoyoMeisai.Where(Function(r) r.JimushoID = userContext.JimushoID AndAlso r.NaibuID = userContext.Komonsaki.NaibuID _
                                                        AndAlso r.Tsuki = 0 AndAlso r.Kai = NullReplace.NInt(row("ChoseiTsukiKaiResult")) AndAlso r.ShainCode = NullReplace.NStr(row("ShainCode"))).FirstOrDefault
                    ' Bonus branch: the same rule as for salary, applied to the bonus detail row
                    ' of the round, so a reduction of 30000 over a balance of 10000 again gives
                    ' 40000 and 0.
                    If Not drShoyo Is Nothing AndAlso 0 < drShoyo.GetsujiGenzeiGaku Then
                        drShoyo.GetsujiGenzeiZan += drShoyo.GetsujiGenzeiGaku
                        drShoyo.GetsujiGenzeiGaku = 0
                        'シーケンス画面用BLを取得
                        shainInfoData = shainInfoInputLogic.GetData(userContext, enumShainInfoInputType.EnumSequence, drShoyo.KanriID)
                        'シーケンスの社員月次減税金額を0クリア
                        Dim drShainShoyoShikyubi As NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubiRow = shainInfoData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Where(Function(rsh) rsh.JimushoID = userContext.JimushoID _
                                                                        AndAlso rsh.NaibuID = userContext.Komonsaki.NaibuID _
                                                                        AndAlso rsh.Tsuki = 0 AndAlso rsh.Kai = drShoyo.Kai AndAlso rsh.KanriID = drShoyo.KanriID).FirstOrDefault()
                        ' The sequence bonus row is matched on Tsuki 0, the detail row's Kai and
                        ' its KanriID. As in the salary branch, it must exist.
                        drShainShoyoShikyubi.Genzeigaku = 0
                        ' The same deduction-flag step, applied to the bonus deduction row of this
                        ' round.
                        If choseiKomoku Then
                            '本月分賞与所得金額（減税後）
                            rowShoyoKojo = dsShoyoMeisaiKojo.T_NkyShoyoMeisaiKojo.AsEnumerable().Where(Function(rk) NullReplace.NStr(rk("JimushoID")) = userContext.JimushoID AndAlso NullReplace.NInt(rk("NaibuID")) = userContext.Komonsaki.NaibuID _
                                                        AndAlso NullReplace.NInt(rk("Tsuki")) = 0 AndAlso NullReplace.NInt(rk("Kai")) = drShoyo.Kai AndAlso NullReplace.NInt(rk("KanriID")) = drShoyo.KanriID _
                                                        AndAlso NullReplace.NStr(rk("KoumokuKbn")) = "4" AndAlso NullReplace.NStr(rk("KoumokuZokuseiCode")) = "007").FirstOrDefault()
                            '調整項目設定区分ONに
                            rowShoyoKojo("KoumokuSetteichiKbn") = True
                        End If
                        '登録
                        shainInfoInputLogic.SetData(userContext, shainInfoData, drShoyo.KanriID, False)
                    End If
                End If
            Next
            ' The detail and deduction tables were only changed in memory inside the loop. These
            ' four writes store them after every employee has been handled, on the caller's
            ' transaction, so a later failing restore step rolls them back. An exception inside
            ' the loop skips all four writes, but SetData calls already made for earlier employees
            ' have still run.
            daKyuyoMeisai.UpdateInfo(dsKyuyoMeisai, con, trans, 0, userContext.User.UserID)
            daKyuyoMeisaiKojo.UpdateInfo(dsKyuyoMeisaiKojo, con, trans, 0, userContext.User.UserID)
            daShoyoMeisai.UpdateInfo(dsShoyoMeisai, con, trans, 0, userContext.User.UserID)
            daShoyoMeisaiKojo.UpdateInfo(dsShoyoMeisaiKojo, con, trans, 0, userContext.User.UserID)

        Catch ex As Exception
            Throw ex
        Finally
            ' The Finally block only clears local references; none of these objects is disposed
            ' here.
            If daKyuyoMeisai IsNot Nothing Then daKyuyoMeisai = Nothing
            If dsKyuyoMeisai IsNot Nothing Then dsKyuyoMeisai = Nothing
            If daKyuyoMeisaiKojo IsNot Nothing Then daKyuyoMeisaiKojo = Nothing
            If dsKyuyoMeisaiKojo IsNot Nothing Then dsKyuyoMeisaiKojo = Nothing
            If daShoyoMeisai IsNot Nothing Then daShoyoMeisai = Nothing
            If dsShoyoMeisai IsNot Nothing Then dsShoyoMeisai = Nothing
            If daShoyoMeisaiKojo IsNot Nothing Then daShoyoMeisaiKojo = Nothing
            If dsShoyoMeisaiKojo IsNot Nothing Then dsShoyoMeisaiKojo = Nothing
            If shainInfoInputLogic IsNot Nothing Then shainInfoInputLogic = Nothing
            If shainInfoData IsNot Nothing Then shainInfoData = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 社員情報の追加
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <param name="ShainKbn"></param>
    ''' <param name="ds"></param>
    ''' <remarks></remarks>
    Public Sub AddShainInfoNew(ByVal UserContext As UserContextData, ByVal ShainKbn As String, ByVal ds As DataSet)
        ' Recreates employees from the saved restore tables in ds inside one transaction. It
        ' writes departments and municipalities first, then one new employee per saved row built
        ' on a template, then the calculation data, insurance dates and social-insurance step. Any
        ' exception rolls everything back. The caller's ds is disposed in Finally, so the caller
        ' must not use it after this call.
        Dim con As SqlClient.SqlConnection = Nothing
        Dim trans As SqlClient.SqlTransaction = Nothing
        Dim ReturnCode As Integer = 0
        Dim dsRefresh As DataSet = Nothing

        Dim logic As NkyCreateShainLogic

        Dim info As NkyShainInfoInputResultData
        Dim shainCode As String
        ' shainNo becomes the KanriID of each created employee, counting up from 1 in the order of
        ' the C_NenModoshiShainInfo rows. Three saved rows produce KanriID 1, 2 and 3.
        Dim shainNo As Integer = 1
        Dim resultData As NkyShainInfoInputResultData
        Dim row As DataRow
        Dim nkyNenchoRendoBuka As NKyNenchoRendoBukaDac
        Dim nkyNenchoRendoCalc As NkyNenchoRendoCalcDac
        Dim nkyNenchoRendoShichoson As NkyNenchoRendoShichosonDac

        Try

            '本年度情報をセットする
            Dim nkyUserContext As NkyUserContextData = SetNkyUserContext(UserContext)

            logic = New NkyCreateShainLogic

            '新規社員を作成する
            con = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
            con.Open()
            trans = con.BeginTransaction

            '部課の更新
            nkyNenchoRendoBuka = New NKyNenchoRendoBukaDac
            ' Unlike the restore path, this method always writes departments and municipalities;
            ' there are no Kbn flags.
            ReturnCode += nkyNenchoRendoBuka.UpdateInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID,
                                                        nkyUserContext.GyomuDate.ToString("yyyyMMdd"), nkyUserContext.User.UserID,
                                                        ds.Tables("C_NenModoshiBuka"), con, trans, nkyUserContext.SubSystemVersion)

            '市町村の更新
            nkyNenchoRendoShichoson = New NkyNenchoRendoShichosonDac
            ReturnCode += nkyNenchoRendoShichoson.UpdateInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID,
                                                        nkyUserContext.GyomuDate.ToString("yyyyMMdd"), nkyUserContext.User.UserID,
                                                        ds.Tables("C_NenModoshiShichoson"), con, trans, nkyUserContext.SubSystemVersion)


            nkyNenchoRendoCalc = New NkyNenchoRendoCalcDac
            ' GetData reads the current calculation data on con and trans. CreateShain then turns
            ' it into the template employee data that SetShainInfo copies from.
            resultData = nkyNenchoRendoCalc.GetData(nkyUserContext, con, trans)


            '部課・市町村のコードで対象の社員を探してから、それらの情報を複製して作成する。
            '1.まず、最新の名称で社員を作成する
            '2.次に、複数の情報を更新する

            resultData = logic.CreateShain(nkyUserContext, resultData)

            ' Each saved employee row produces one employee, written at once by SetData on the
            ' same transaction. A duplicate ShainCode produces a second employee with the next
            ' KanriID but the same copied values, because SetShainInfo always takes the first
            ' match.
            For Each row In ds.Tables("C_NenModoshiShainInfo").Rows
                info = New NkyShainInfoInputResultData
                shainCode = NullReplace.NStr(row("ShainCode"))
                ' A new, empty result object is filled by SetShainInfo, which returns that same
                ' object. It is disposed right after SetData, so each iteration starts from an
                ' empty one.
                info = SetShainInfo(nkyUserContext, resultData, info, ds, shainCode, shainNo)
                shainNo += 1
                nkyNenchoRendoCalc.SetData(nkyUserContext, info, con, trans)
                info.Dispose()
                info = Nothing
            Next
            '社員区分をセットする。
            resultData.NkyBasicInfoData.M_NkyBasicInfo.Rows(0).Item("ShainKbn") = ShainKbn
            ' Just before this, the caller's ShainKbn is written into row 0 of the template's
            ' basic info, which must exist; SetBasicInfo then saves it.
            nkyNenchoRendoCalc.SetBasicInfo(nkyUserContext, resultData, con, trans)

            ' The template is not used after SetBasicInfo, so it is disposed here, before the
            ' remaining steps.
            resultData.Dispose()
            ReturnCode += nkyNenchoRendoCalc.UpdateInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID,
                                                        nkyUserContext.GyomuDate.ToString("yyyyMMdd"), nkyUserContext.User.UserID,
                                                        con, trans, nkyUserContext.SubSystemVersion)
            ' The calculation rows are read back on the same transaction after UpdateInfo, so the
            ' insurance-date step sees the newly created employees.
            dsRefresh = nkyNenchoRendoCalc.SelectInfo(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID,
                                            nkyUserContext.GyomuDate.ToString("yyyyMMdd"), con, trans, nkyUserContext.SubSystemVersion)
            '法定取得喪失日を計算してセット
            SetHokenShutokuSoshitsuYmd(nkyUserContext, dsRefresh.Tables("C_NKyRendoCalc"), nkyUserContext.GyomuDate.ToString("yyyyMMdd"), nkyUserContext.User.UserID)
            ReturnCode += nkyNenchoRendoCalc.UpdateInfo(dsRefresh.Tables("C_NKyRendoCalc"), con, trans, nkyUserContext.SubSystemVersion)


            ' shahoCalc runs after the insurance dates have been written, on the same transaction.
            nkyNenchoRendoCalc.shahoCalc(nkyUserContext, con, trans)

            '30行目（本年成否）を成とする
            Dim daBasicInfo As New NkyBasicInfoDac
            ' As in SetModoshiData, the basic-info flag update is the last write before Commit.
            daBasicInfo.UpdateGyoseikuCheckKbn(nkyUserContext, False, con, trans)

            trans.Commit()
        Catch ex As Exception
            If Not trans Is Nothing Then trans.Rollback()
            Throw (ex)
        Finally
            If Not trans Is Nothing Then trans.Dispose()
            If Not con Is Nothing Then
                con.Close()
                con.Dispose()

            End If
            If Not dsRefresh Is Nothing Then dsRefresh.Dispose()
            ' The DataSet passed in by the caller is disposed here on success and on failure
            ' alike.
            If Not ds Is Nothing Then ds.Dispose()

            logic = Nothing
            nkyNenchoRendoBuka = Nothing
            nkyNenchoRendoShichoson = Nothing
        End Try

    End Sub


    ''' <summary>
    ''' 新規社員データを作成し、返す
    ''' </summary>
    ''' <param name="ShainInfo">追加元社員情報</param>
    ''' <param name="resultData">作成する社員情報</param>
    ''' <param name="ds">収集した元情報</param>
    ''' <param name="ShainCode">社員コード</param>
    ''' <param name="KanriID">管理ID</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetShainInfo(ByVal usercontext As NkyUserContextData, ByVal ShainInfo As NkyShainInfoInputResultData, ByVal resultData As NkyShainInfoInputResultData, ByVal ds As DataSet, ByVal ShainCode As String, ByVal KanriID As Integer) As NkyShainInfoInputResultData
        ' Fills resultData with one complete employee. The template ShainInfo supplies every
        ' table's column values, KanriID is replaced by the given number, and the fields saved in
        ' ds for ShainCode overwrite the template. The returned object is the same resultData that
        ' was passed in. For this ShainCode, ds must hold at least one row in
        ' C_NenModoshiShainInfo, C_NenModoshiShainHaigusha and C_NenModoshiShainFuyoNinzu, or
        ' tmpArry(0) throws.
        Dim row As DataRow
        Dim tmpArry As DataRow()
        Dim strWhere As String

        ' Single quotes are doubled for the DataTable.Select filter syntax, so ShainCode A'1
        ' becomes ShainCode = 'A''1'. The same filter is reused for every saved table below.
        strWhere = "ShainCode = '" & Replace(ShainCode, "'", "''") & "'"

        '社員情報の同じ社員codeを抽出
        tmpArry = ds.Tables("C_NenModoshiShainInfo").Select(strWhere)

        ' NewM_NkyShainInfoRow creates a detached row with resultData's schema. Assigning
        ' ItemArray from template row 0 requires both tables to have the same column order and
        ' count.
        row = resultData.NkyShainInfoData.M_NkyShainInfo.NewM_NkyShainInfoRow
        row.ItemArray = ShainInfo.NkyShainInfoData.M_NkyShainInfo.Rows(0).ItemArray
        row("KanriID") = KanriID
        row("ShainCode") = ShainCode
        row("ShainName") = tmpArry(0)("ShainName")
        row("ShainNameFurigana") = tmpArry(0)("ShainNameFurigana")
        ' Seibetsu alone is converted with NullReplace.NStr; every other field is copied as
        ' stored, DBNull included.
        row("Seibetsu") = NullReplace.NStr(tmpArry(0)("Seibetsu"))
        row("Birthday") = tmpArry(0)("Birthday")
        row("ZipCode") = tmpArry(0)("ZipCode")
        row("Address1") = tmpArry(0)("Address1")
        row("Address2") = tmpArry(0)("Address2")
        row("BukaCode") = tmpArry(0)("BukaCode")
        row("HonShogaiKbn") = tmpArry(0)("HonShogaiKbn")
        row("HonKafuKbn") = tmpArry(0)("HonKafuKbn")
        row("HonGakuseiKbn") = tmpArry(0)("HonGakuseiKbn")
        row("ZeigakuhyoKbn") = tmpArry(0)("ZeigakuhyoKbn")
        '2024年度の場合、社員特別控除額を復元
        If usercontext.Komonsaki.FromJigyoNendo.Year = 2024 Then
            ' Columns.Contains lets saved DataSets made without newer columns still be restored;
            ' the template's value stays in any column the saved table lacks.
            If ds.Tables("C_NenModoshiShainInfo").Columns.Contains("SpecialKojoGaku") Then
                row("SpecialKojoGaku") = tmpArry(0)("SpecialKojoGaku")
            End If
        End If
        If ds.Tables("C_NenModoshiShainInfo").Columns.Contains("ShainMyNumberID") Then
            row("ShainMyNumberID") = tmpArry(0)("ShainMyNumberID")
        End If
        resultData.NkyShainInfoData.M_NkyShainInfo.Rows.Add(row)
        row = Nothing

        '住民税の市町村を復元
        row = resultData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.NewM_NkyShainJyuminzeiRow
        ' Only the municipality code is restored in the resident-tax row; every other value comes
        ' from the template.
        row.ItemArray = ShainInfo.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows(0).ItemArray
        row("KanriID") = KanriID
        row("ShichosonCode") = tmpArry(0)("ShichosonCode")
        resultData.NkyShainJyuminzeiData.M_NkyShainJyuminzei.Rows.Add(row)
        row = Nothing

        ''配偶者復元
        '社員情報の同じ社員codeを抽出
        tmpArry = Nothing
        ' The spouse row is built the same way, from template row 0 plus the saved spouse fields
        ' for this ShainCode.
        tmpArry = ds.Tables("C_NenModoshiShainHaigusha").Select(strWhere)
        row = resultData.NkyShainHaigushaData.M_NkyShainHaigusha.NewM_NkyShainHaigushaRow
        row.ItemArray = ShainInfo.NkyShainHaigushaData.M_NkyShainHaigusha.Rows(0).ItemArray
        row("KanriID") = KanriID
        row("HaiKbn") = tmpArry(0)("HaiKbn")
        row("HaiName") = tmpArry(0)("HaiName")
        If ds.Tables("C_NenModoshiShainHaigusha").Columns.Contains("HaiNameFurigana") Then
            row("HaiNameFurigana") = tmpArry(0)("HaiNameFurigana")
        End If
        row("HaiBirthday") = tmpArry(0)("HaiBirthday")
        row("HaiKojoKbn") = tmpArry(0)("HaiKojoKbn")
        row("HaiRojinKbn") = tmpArry(0)("HaiRojinKbn")
        row("HaiShogaiKbn") = tmpArry(0)("HaiShogaiKbn")
        If ds.Tables("C_NenModoshiShainHaigusha").Columns.Contains("HaiMyNumberID") Then
            row("HaiMyNumberID") = tmpArry(0)("HaiMyNumberID")
        End If
        If ds.Tables("C_NenModoshiShainHaigusha").Columns.Contains("HaiKokugaiFuyoKbn") Then
            row("HaiKokugaiFuyoKbn") = tmpArry(0)("HaiKokugaiFuyoKbn")
        End If
        If ds.Tables("C_NenModoshiShainHaigusha").Columns.Contains("HaiDoitsuSeikeiKbn") Then
            row("HaiDoitsuSeikeiKbn") = tmpArry(0)("HaiDoitsuSeikeiKbn")
        End If
        resultData.NkyShainHaigushaData.M_NkyShainHaigusha.Rows.Add(row)
        row = Nothing

        ''扶養親族復元
        '社員情報の同じ社員codeを抽出し、扶養者番号の順番で並び替え
        tmpArry = Nothing
        ' Sorting by FuyoID keeps the saved dependants in ascending ID order, so the Nth row built
        ' takes the Nth saved dependant together with template row N.
        tmpArry = ds.Tables("C_NenModoshiShainFuyosha").Select(strWhere, "FuyoID")
        Dim fuyoshaIndex As Integer = 0
        ' The body runs before the test, so exactly ten dependant rows are always created, for
        ' fuyoshaIndex 0 to 9. ShainInfo's dependant table and the saved rows for this ShainCode
        ' both need at least ten rows; otherwise Rows(fuyoshaIndex) or tmpArry(fuyoshaIndex) throws.
        Do
            row = resultData.NkyShainFuyoshaData.M_NkyShainFuyosha.NewM_NkyShainFuyoshaRow
            row.ItemArray = ShainInfo.NkyShainFuyoshaData.M_NkyShainFuyosha.Rows(fuyoshaIndex).ItemArray
            row("KanriID") = KanriID
            row("FuyoID") = tmpArry(fuyoshaIndex)("FuyoID")
            row("FuyoName") = tmpArry(fuyoshaIndex)("FuyoName")
            If ds.Tables("C_NenModoshiShainFuyosha").Columns.Contains("FuyoNameFurigana") Then
                row("FuyoNameFurigana") = tmpArry(fuyoshaIndex)("FuyoNameFurigana")
            End If
            row("FuyoZokugara") = tmpArry(fuyoshaIndex)("FuyoZokugara")
            row("FuyoBirthday") = tmpArry(fuyoshaIndex)("FuyoBirthday")
            row("FuyoKbn") = tmpArry(fuyoshaIndex)("FuyoKbn")
            row("FuyoDokyoKbn") = tmpArry(fuyoshaIndex)("FuyoDokyoKbn")
            row("FuyoShogaiKbn") = tmpArry(fuyoshaIndex)("FuyoShogaiKbn")
            If ds.Tables("C_NenModoshiShainFuyosha").Columns.Contains("FuyoMyNumberID") Then
                row("FuyoMyNumberID") = tmpArry(fuyoshaIndex)("FuyoMyNumberID")
            End If
            If ds.Tables("C_NenModoshiShainFuyosha").Columns.Contains("FuyoKokugaiFuyoKbn") Then
                row("FuyoKokugaiFuyoKbn") = tmpArry(fuyoshaIndex)("FuyoKokugaiFuyoKbn")
            End If
            If ds.Tables("C_NenModoshiShainFuyosha").Columns.Contains("TokushinGensenKbn") Then
                ' The saved column TokushinGensenKbn is stored in the employee column
                ' FuyoTokuteiSpecialKojoKbn. Because the names differ, a rename on either side
                ' must keep this pairing.
                row("FuyoTokuteiSpecialKojoKbn") = tmpArry(fuyoshaIndex)("TokushinGensenKbn")   'TokushinGensenKbn<-->FuyoTokuteiSpecialKojoKbn
            End If
            resultData.NkyShainFuyoshaData.M_NkyShainFuyosha.Rows.Add(row)
            row = Nothing
            fuyoshaIndex += 1
        Loop While fuyoshaIndex <= 9
        ''扶養人数復元
        '社員情報の同じ社員codeを抽出
        tmpArry = Nothing
        ' The dependant-count row is restored field by field. There is no Columns.Contains check
        ' here, so every listed column must exist in the saved table.
        tmpArry = ds.Tables("C_NenModoshiShainFuyoNinzu").Select(strWhere)
        row = resultData.NkyShainFuyoNinzuData.M_NkyShainFuyoNinzu.NewM_NkyShainFuyoNinzuRow
        row.ItemArray = ShainInfo.NkyShainFuyoNinzuData.M_NkyShainFuyoNinzu.Rows(0).ItemArray
        row("KanriID") = KanriID
        row("FuyoTotal") = tmpArry(0)("FuyoTotal")
        row("FuyoTotalKbn") = tmpArry(0)("FuyoTotalKbn")
        row("FuyoTokuteisu") = tmpArry(0)("FuyoTokuteisu")
        row("FuyoTokuteisuKbn") = tmpArry(0)("FuyoTokuteisuKbn")
        row("FuyoRojinsu") = tmpArry(0)("FuyoRojinsu")
        row("FuyoRojinsuKbn") = tmpArry(0)("FuyoRojinsuKbn")
        row("FuyoRoshinsu") = tmpArry(0)("FuyoRoshinsu")
        row("FuyoRoshinsuKbn") = tmpArry(0)("FuyoRoshinsuKbn")
        row("FuyoRoshingaisu") = tmpArry(0)("FuyoRoshingaisu")
        row("FuyoRoshingaisuKbn") = tmpArry(0)("FuyoRoshingaisuKbn")
        row("FuyoShogaiTotal") = tmpArry(0)("FuyoShogaiTotal")
        row("FuyoShogaiTotalKbn") = tmpArry(0)("FuyoShogaiTotalKbn")
        row("FuyoShogaiTokuSu") = tmpArry(0)("FuyoShogaiTokuSu")
        row("FuyoShogaiTokuSuKbn") = tmpArry(0)("FuyoShogaiTokuSuKbn")
        row("FuyoShogaiDotokuSu") = tmpArry(0)("FuyoShogaiDotokuSu")
        row("FuyoShogaiDotokuSuKbn") = tmpArry(0)("FuyoShogaiDotokuSuKbn")
        resultData.NkyShainFuyoNinzuData.M_NkyShainFuyoNinzu.Rows.Add(row)
        row = Nothing

        ''自由項目データを複製
        tmpArry = Nothing
        Dim freeKoumokuIndex As Integer = 0
        ' This loop and the ones after it copy every template row of a child table and change only
        ' KanriID. The new employee therefore gets the template's free items, payment dates,
        ' rates, insurance history and bank details, not saved values. An empty template table
        ' adds no rows.
        Do While (freeKoumokuIndex <= ShainInfo.NkyShainFreeKoumokuData.M_NkyShainFreeKoumoku.Rows.Count - 1)
            row = resultData.NkyShainFreeKoumokuData.M_NkyShainFreeKoumoku.NewM_NkyShainFreeKoumokuRow
            row.ItemArray = ShainInfo.NkyShainFreeKoumokuData.M_NkyShainFreeKoumoku.Rows(freeKoumokuIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainFreeKoumokuData.M_NkyShainFreeKoumoku.Rows.Add(row)
            row = Nothing
            freeKoumokuIndex += 1
        Loop

        ''給与支給日属性
        Dim kyuyoShikyubiIndex As Integer = 0
        Do While (kyuyoShikyubiIndex <= ShainInfo.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Rows.Count - 1)
            row = resultData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.NewM_NkyShainKyuyoShikyubiRow
            row.ItemArray = ShainInfo.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Rows(kyuyoShikyubiIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainKyuyoShikyubiData.M_NkyShainKyuyoShikyubi.Rows.Add(row)
            row = Nothing
            kyuyoShikyubiIndex += 1
        Loop

        ''賞与支給日属性
        Dim shoyoShikyubiIndex As Integer = 0
        Do While (shoyoShikyubiIndex <= ShainInfo.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Rows.Count - 1)
            row = resultData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.NewM_NkyShainShoyoShikyubiRow
            row.ItemArray = ShainInfo.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Rows(shoyoShikyubiIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainShoyoShikyubiData.M_NkyShainShoyoShikyubi.Rows.Add(row)
            row = Nothing
            shoyoShikyubiIndex += 1
        Loop

        ''年調用_社員情報_給与変動項目単価
        Dim kyuyoTankaIndex As Integer = 0
        Do While (kyuyoTankaIndex <= ShainInfo.NkyShainKyuyoTankaData.M_NkyShainKyuyoTanka.Rows.Count - 1)
            row = resultData.NkyShainKyuyoTankaData.M_NkyShainKyuyoTanka.NewM_NkyShainKyuyoTankaRow
            row.ItemArray = ShainInfo.NkyShainKyuyoTankaData.M_NkyShainKyuyoTanka.Rows(kyuyoTankaIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainKyuyoTankaData.M_NkyShainKyuyoTanka.Rows.Add(row)
            row = Nothing
            kyuyoTankaIndex += 1
        Loop

        ''年調用_社員情報_給与変動項目支給額
        Dim kyuyoShikyuIndex As Integer = 0
        Do While (kyuyoShikyuIndex <= ShainInfo.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Rows.Count - 1)
            row = resultData.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.NewM_NkyShainKyuyoShikyuRow
            row.ItemArray = ShainInfo.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Rows(kyuyoShikyuIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainKyuyoShikyuData.M_NkyShainKyuyoShikyu.Rows.Add(row)
            row = Nothing
            kyuyoShikyuIndex += 1
        Loop

        ''給与控除項目
        Dim kyuyoKojoIndex As Integer = 0
        Do While (kyuyoKojoIndex <= ShainInfo.NkyShainKyuyoKojoData.M_NkyShainKyuyoKojo.Rows.Count - 1)
            row = resultData.NkyShainKyuyoKojoData.M_NkyShainKyuyoKojo.NewM_NkyShainKyuyoKojoRow
            row.ItemArray = ShainInfo.NkyShainKyuyoKojoData.M_NkyShainKyuyoKojo.Rows(kyuyoKojoIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainKyuyoKojoData.M_NkyShainKyuyoKojo.Rows.Add(row)
            row = Nothing
            kyuyoKojoIndex += 1
        Loop

        ''賞与変動項目支給額
        Dim shoyoShikyuIndex As Integer = 0
        Do While (shoyoShikyuIndex <= ShainInfo.NkyShainShoyoShikyuData.M_NkyShainShoyoShikyu.Rows.Count - 1)
            row = resultData.NkyShainShoyoShikyuData.M_NkyShainShoyoShikyu.NewM_NkyShainShoyoShikyuRow
            row.ItemArray = ShainInfo.NkyShainShoyoShikyuData.M_NkyShainShoyoShikyu.Rows(shoyoShikyuIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainShoyoShikyuData.M_NkyShainShoyoShikyu.Rows.Add(row)
            row = Nothing
            shoyoShikyuIndex += 1
        Loop

        ''賞与控除項目
        Dim shoyoKojoIndex As Integer = 0
        Do While (shoyoKojoIndex <= ShainInfo.NkyShainShoyoKojoData.M_NkyShainShoyoKojo.Rows.Count - 1)
            row = resultData.NkyShainShoyoKojoData.M_NkyShainShoyoKojo.NewM_NkyShainShoyoKojoRow
            row.ItemArray = ShainInfo.NkyShainShoyoKojoData.M_NkyShainShoyoKojo.Rows(shoyoKojoIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainShoyoKojoData.M_NkyShainShoyoKojo.Rows.Add(row)
            row = Nothing
            shoyoKojoIndex += 1
        Loop

        ''社員保険情報
        Dim hokenIndex As Integer = 0
        Do While (hokenIndex <= ShainInfo.NkyShainHokenData.M_NkyShainHoken.Rows.Count - 1)
            row = resultData.NkyShainHokenData.M_NkyShainHoken.NewM_NkyShainHokenRow
            row.ItemArray = ShainInfo.NkyShainHokenData.M_NkyShainHoken.Rows(hokenIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainHokenData.M_NkyShainHoken.Rows.Add(row)
            row = Nothing
            hokenIndex += 1
        Loop

        ''社員等級履歴
        Dim toukyuRirekiIndex As Integer = 0
        Do While (toukyuRirekiIndex <= ShainInfo.NkyShainToukyuRirekiData.M_NkyShainToukyuRireki.Rows.Count - 1)
            row = resultData.NkyShainToukyuRirekiData.M_NkyShainToukyuRireki.NewM_NkyShainToukyuRirekiRow
            row.ItemArray = ShainInfo.NkyShainToukyuRirekiData.M_NkyShainToukyuRireki.Rows(toukyuRirekiIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainToukyuRirekiData.M_NkyShainToukyuRireki.Rows.Add(row)
            row = Nothing
            toukyuRirekiIndex += 1
        Loop

        ''社員加入履歴
        Dim kanyuRirekiIndex As Integer = 0
        Do While (kanyuRirekiIndex <= ShainInfo.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki.Rows.Count - 1)
            row = resultData.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki.NewM_NkyShainKanyuRirekiRow
            row.ItemArray = ShainInfo.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki.Rows(kanyuRirekiIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainKanyuRirekiData.M_NkyShainKanyuRireki.Rows.Add(row)
            row = Nothing
            kanyuRirekiIndex += 1
        Loop

        ''料率
        Dim ryoritsuIndex As Integer = 0
        Do While (ryoritsuIndex <= ShainInfo.NkyShainRyoritsuData.M_NkyShainRyoritsu.Rows.Count - 1)
            row = resultData.NkyShainRyoritsuData.M_NkyShainRyoritsu.NewM_NkyShainRyoritsuRow
            row.ItemArray = ShainInfo.NkyShainRyoritsuData.M_NkyShainRyoritsu.Rows(ryoritsuIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainRyoritsuData.M_NkyShainRyoritsu.Rows.Add(row)
            row = Nothing
            ryoritsuIndex += 1
        Loop

        ''通勤定期代
        Dim tsukinTeikiIndex As Integer = 0
        Do While (tsukinTeikiIndex <= ShainInfo.NkyShainTsukinTeikiData.M_NkyShainTsukinTeiki.Rows.Count - 1)
            row = resultData.NkyShainTsukinTeikiData.M_NkyShainTsukinTeiki.NewM_NkyShainTsukinTeikiRow
            row.ItemArray = ShainInfo.NkyShainTsukinTeikiData.M_NkyShainTsukinTeiki.Rows(tsukinTeikiIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainTsukinTeikiData.M_NkyShainTsukinTeiki.Rows.Add(row)
            row = Nothing
            tsukinTeikiIndex += 1
        Loop

        ''振込口座
        Dim furikomiKozaIndex As Integer = 0
        Do While (furikomiKozaIndex <= ShainInfo.NkyShainFurikomiKozaData.M_NkyShainFurikomiKoza.Rows.Count - 1)
            row = resultData.NkyShainFurikomiKozaData.M_NkyShainFurikomiKoza.NewM_NkyShainFurikomiKozaRow
            row.ItemArray = ShainInfo.NkyShainFurikomiKozaData.M_NkyShainFurikomiKoza.Rows(furikomiKozaIndex).ItemArray
            row("KanriID") = KanriID
            resultData.NkyShainFurikomiKozaData.M_NkyShainFurikomiKoza.Rows.Add(row)
            row = Nothing
            furikomiKozaIndex += 1
        Loop

        ''源泉徴収データを作成する
        row = resultData.NkyGensenData.M_NkyGensen.NewM_NkyGensenRow
        ' The withholding table gets exactly one row, copied from template row 0, which must
        ' exist.
        row.ItemArray = ShainInfo.NkyGensenData.M_NkyGensen.Rows(0).ItemArray
        row("KanriID") = KanriID
        resultData.NkyGensenData.M_NkyGensen.Rows.Add(row)
        row = Nothing

        Return resultData
    End Function

    ''' <summary>
    ''' 年調用のユーザーコンテキストを作成する
    ''' </summary>
    ''' <param name="UserContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SetNkyUserContext(ByVal UserContext As UserContextData) As NkyUserContextData

        ' Builds the year-end-adjustment context from the plain user context and the menu data. It
        ' sets the subsystem ID, the business-year start as yyyyMMdd, the business date, the
        ' client's address and phone, and the internal IDs of the previous two years. Most public
        ' methods call this first, and its GyomuDate feeds every date-keyed query.
        Dim menuLogic As NkyMenuBusinessLogic
        Dim filter As String
        Dim row As NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow()
        Dim nkyUserContext As New NkyUserContextData
        nkyUserContext.SetUserContext(UserContext)

        menuLogic = New NkyMenuBusinessLogic
        Dim result As NkyMenuResultData = menuLogic.GetData(UserContext)
        nkyUserContext.SubSystemID = "Nky"

        '事業年度開始日を取得
        nkyUserContext.JigyoStartYmd = nkyUserContext.Komonsaki.FromJigyoNendo.ToString("yyyyMMdd")

        '入力済みの最新の給与支給日を取得する
        filter = "ShikyuKbnID = '0' AND InputFlg = True"
        ' Rows with ShikyuKbnID '0' and InputFlg True are sorted by Tsuki in descending order, so
        ' the row with the highest month number wins. With months 3 and 12 entered, month 12's
        ' Shikyubi becomes GyomuDate.
        row = DirectCast(result.NkyKyuyoShikyubiData.M_NkyKyuyoShikyubi.Select(filter, "Tsuki DESC"), NkyKyuyoShikyubiData.M_NkyKyuyoShikyubiRow())
        ' When no row matches, or the chosen row's Shikyubi is null, GyomuDate falls back to the
        ' business-year start date.
        If row.Length > 0 AndAlso Not row(0).IsShikyubiNull Then
            nkyUserContext.GyomuDate = row(0).Shikyubi
        Else
            '取得できなかった時、事業年度開始日を渡す
            nkyUserContext.GyomuDate = nkyUserContext.Komonsaki.FromJigyoNendo
        End If

        ' Without a client record, the address and phone fields are set to empty strings rather
        ' than left unset.
        If result.CmmKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then
            Dim dr As CmmKomonsakiInfoData.M_CmmKomonsakiInfoRow = result.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0)
            nkyUserContext.KomonsakiZipCode = dr.ZipCode
            nkyUserContext.KomonsakiAddress1 = dr.Address1
            nkyUserContext.KomonsakiAddress2 = dr.Address2
            nkyUserContext.KomonsakiTel1 = dr.Tel1
            dr = Nothing
        Else
            nkyUserContext.KomonsakiZipCode = ""
            nkyUserContext.KomonsakiAddress1 = ""
            nkyUserContext.KomonsakiAddress2 = ""
            nkyUserContext.KomonsakiTel1 = ""
        End If
        ' A missing previous-year or two-years-back client record gives an internal ID of 0.
        If result.CmmZenKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then
            nkyUserContext.ZennenNaibuID = result.CmmZenKomonsakiInfoData.M_CmmKomonsakiInfo(0).NaibuID
        Else
            '前年内部IDが取得できない場合、0
            nkyUserContext.ZennenNaibuID = 0
        End If
        If result.CmmZenZenKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then
            nkyUserContext.ZenZennenNaibuID = result.CmmZenZenKomonsakiInfoData.M_CmmKomonsakiInfo(0).NaibuID
        Else
            '前々年内部IDが取得できない場合、0
            nkyUserContext.ZenZennenNaibuID = 0
        End If

        Return nkyUserContext
    End Function

    ''' <summary>
    ''' 指定した社員の年調連動対象区分を更新します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="nenchoRendoTaishoKbn"></param>
    ''' <param name="kanriIDList">対象社員の管理ID</param>
    ''' <remarks></remarks>
    Public Sub UpdateNenchoRendoTaishoKbn(userContext As UserContextData, nenchoRendoTaishoKbn As Boolean, kanriIDList As List(Of Integer))

        ' Unlike the other write methods, this one uses the plain user context's office, internal
        ' ID and subsystem version directly, without SetNkyUserContext. The connection is created
        ' before the outer Try, so if Create fails there is nothing to dispose.
        Dim trans As SqlClient.SqlTransaction = Nothing
        Dim con As SqlClient.SqlConnection = Jalnorex.Ixvorio.Framework.DataAccess.Connection.Create("Pap05DB")
        Try
            con.Open()
            Try
                trans = con.BeginTransaction()
                Dim daNkyNenchoRendoShainInfo As New NkyNenchoRendoShainInfoDac
                ' Every KanriID in kanriIDList is set to nenchoRendoTaishoKbn in a single
                ' data-access call on the transaction.
                daNkyNenchoRendoShainInfo.UpdateNenchoRendoTaishoKbn(userContext.JimushoID, userContext.Komonsaki.NaibuID,
                    nenchoRendoTaishoKbn, kanriIDList, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
                trans.Commit()
            Catch ex As Exception
                trans.Rollback()
                Throw ex
            Finally
                ' The inner Finally closes the connection on both success and failure; the outer
                ' Finally then disposes it.
                con.Close()
            End Try
        Finally
            If con IsNot Nothing Then con.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' 翌年度の給与か賞与に明細があればtrueを返します
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function IsKyuyoOrShoyoMeisaiAri(userContext As UserContextData) As Boolean

        ' Switches a fresh context to next year's internal ID and returns True if that year has at
        ' least one salary detail or, failing that, at least one bonus detail. With no next-year
        ' ID, it returns False without counting anything.
        Try
            Dim nkyUserContext As NkyUserContextData = SetNkyUserContext(userContext)
            If SetNextNaibuID(nkyUserContext) Then
                Dim daNkyKyuyoMeisai As New NkyKyuyoMeisaiDac
                ' The salary count is checked first; a positive count returns at once, and the
                ' bonus count is not queried.
                Dim kyuyoMeisaiCount As Integer = daNkyKyuyoMeisai.GetKyuyoMeisaiCountByNaibuID(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, Nothing, Nothing, 0)
                If 0 < kyuyoMeisaiCount Then
                    Return True
                End If
                Dim daNkyShoyoMeisai As New NkyShoyoMeisaiDac
                Dim shoyoMeisaiCount As Integer = daNkyShoyoMeisai.GetShoyoMeisaiCountByNaibuID(nkyUserContext.JimushoID, nkyUserContext.Komonsaki.NaibuID, Nothing, Nothing, 0)
                If 0 < shoyoMeisaiCount Then
                    Return True
                End If
            End If
            Return False
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Forwards a shain code change to the class loaded from the other assembly. nenUserContext
    ''' selects the assembly version and is passed on, and the caller's con and trans go with it, so
    ''' the change runs on the caller's transaction. Errors are logged with their message and
    ''' rethrown with Throw, which keeps the original stack trace.
    ''' </summary>
    Public Sub UpdateNenShainCode(ByVal userContext As UserContextData, ByVal nenUserContext As UserContextData, ByVal shainKbn As String, ByVal changeCodeArray As System.Collections.Generic.Dictionary(Of String, String), ByVal con As System.Data.SqlClient.SqlConnection, ByVal trans As System.Data.SqlClient.SqlTransaction)
        Try
            Dim obj As Object
            ' Five elements, index 0 to 4, in the order nenUserContext, shainKbn, changeCodeArray,
            ' con, trans that UpdateShainCode receives.
            Dim paramList(4) As Object
            paramList(0) = nenUserContext
            paramList(1) = shainKbn
            paramList(2) = changeCodeArray
            paramList(3) = con
            paramList(4) = trans
            ' The assembly file name is the pattern with the subsystem version placed between
            ' BusinessLogic and .dll; an instance is created on each call.
            obj = InstanceUtil.CreateInstance(String.Format(NenBLDLLName, nenUserContext.SubSystemVersion), NenInyoClass)
            InstanceUtil.ExcuteInstanceMethod(obj, UpdateShainCodeMethod, paramList)
            obj = Nothing
        Catch ex As Exception
            Logger.Instance.WriteLine(LogLevel.[Error], ex.Message)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Deletes data for the given shain codes through the same reflected class. Only nenUserContext
    ''' and the code list are passed, so no connection or transaction from a caller is involved at
    ''' this level.
    ''' </summary>
    Public Sub DeleteNenShainDataByShainCode(ByVal userContext As UserContextData, ByVal nenUserContext As UserContextData, ByVal shainCodeArray As System.Collections.Generic.List(Of String))
        Try
            Dim obj As Object
            ' Two elements, index 0 and 1, in the order DeleteShainDataByShainCode receives them.
            Dim paramList(1) As Object
            paramList(0) = nenUserContext
            paramList(1) = shainCodeArray
            obj = InstanceUtil.CreateInstance(String.Format(NenBLDLLName, nenUserContext.SubSystemVersion), NenInyoClass)
            InstanceUtil.ExcuteInstanceMethod(obj, DeleteShainDataByShainCodeMethod, paramList)
            obj = Nothing
        Catch ex As Exception
            Logger.Instance.WriteLine(LogLevel.[Error], ex.Message)
            Throw
        End Try
    End Sub

End Class
