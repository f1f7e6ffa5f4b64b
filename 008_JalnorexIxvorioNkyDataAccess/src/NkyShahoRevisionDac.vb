' Reads and writes data for the social-insurance recalculation run on SQL Server through DacBase.
' SelectSanteiData lists the employees for one office and inner ID at a business date who have
' enrollment-history rows with HokenShubetsu 1 and 3. It joins each with its stored calculation
' row for a start month. UpdateInsertShainToukyuRireki writes each decided grade into the grade
' history: it updates the row that starts that month and queues an insert when the update changes
' nothing. UpdateBasicInfo stamps the basic-info row with the newest start month and the run time.
' Each public method runs on its own when no connection is given, or on the caller's connection
' and transaction.
Imports System.Text
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' Data-access class over DacBase; every statement here takes its values from a
''' DacBase.ParameterCollection and runs through the base ExecSelect or ExecUpdate.
''' </summary>
<ClassVersion("10.1.0")> _
Public Class NkyShahoRevisionDac
    Inherits DacBase

#Region " Methods "

    '--------------------------------------------------------------------------------
    '　機能：社保再計算処理の対象者リストを取得する
    '　引数：Connection
    '--------------------------------------------------------------------------------

    ''' <summary>
    ''' 社保再計算処理の対象者リストを取得する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部者コード</param>
    ''' <param name="GyomuDate1">業務日付１(月末日)</param>
    ''' <param name="GyomuDate2">業務日付２(月初日)</param>
    ''' <param name="SanteiKaishiYm">算定基礎開始年月</param>
    ''' <returns>社保定時改定処理リスト用データセット</returns>
    Public Function SelectSanteiData(ByVal JimushoID As String, _
                                     ByVal NaibuID As Integer, _
                                     ByVal GyomuDate1 As String, _
                                     ByVal GyomuDate2 As String, _
                                     ByVal SanteiKaishiYm As String, _
                                     Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                     Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                     Optional ByVal DataVersion As Integer = 0 _
                                    ) As DataSet

        Dim prmList As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' The prefixed aliases (shain_, shainHoken_, jigyosho_, buka_) keep the employee,
        ' insurance, site and section values apart from the same-named ss columns such as
        ' ShainCode, ShainName, JigyoshoCode, BukaCode, KenpoCode and Birthday, which come from
        ' the stored calculation row and are null when there is none.
        sql.Append("	select 	 ")
        sql.Append("     s.JimushoID As shain_JimushoID, ")
        sql.Append("     s.NaibuID As shain_NaibuID, ")
        sql.Append("     s.KanriID As shain_KanriID,")
        sql.Append("		s.ShainCode As shain_ShainCode, ")
        sql.Append("		s.ShainName As shain_ShainName, ")
        sql.Append("		s.Birthday As shain_Birthday,	 ")
        sql.Append("		s.Seibetsu As shain_Seibetsu, ")
        sql.Append("		s.KounaiinKbn As shain_KounaiinKbn, ")
        sql.Append("		s.ShortTimeWorkKbn As shain_ShortTimeWorkKbn,")
        sql.Append("		s.NyushaYmd As shain_NyushaYmd, ")
        sql.Append("		h.KenpoCode As shainHoken_KenpoCode,	 ")
        sql.Append("		h.KenpoShutokuYmd As shainHoken_KenpoShutokuYmd,	 ")
        sql.Append("		h.KenpoSoshitsuYmd As shainHoken_KenpoSoshitsuYmd,	 ")
        sql.Append("		h.KounenShutokuYmd As shainHoken_KounenShutokuYmd,	 ")
        sql.Append("		h.KounenSoshitsuYmd As shainHoken_KounenSoshitsuYmd,	 ")
        sql.Append("		j.JigyoshoCode As jigyosho_JigyoshoCode,	 ")
        sql.Append("		j.JigyoshoName As jigyosho_JigyoshoName,	 ")
        sql.Append("		b.BukaCode As buka_BukaCode,	 ")
        sql.Append("		b.BukaName As buka_BukaName,	 ")
        sql.Append("		ss.SanteiKaishiYm,	 ")
        sql.Append("		ss.TekiyoKaishiYm,	 ")
        sql.Append("		ss.ShainCode,	 ")
        sql.Append("		ss.ShainName,	 ")
        sql.Append("		ss.JigyoshoCode,	 ")
        sql.Append("		ss.JigyoshoName,	 ")
        sql.Append("		ss.BukaCode,	 ")
        sql.Append("		ss.BukaName,	 ")
        sql.Append("		ss.KenpoCode,	 ")
        sql.Append("		ss.Birthday,	 ")
        sql.Append("		ss.SanteiKbn,	 ")
        sql.Append("		ss.ShahoShubetsu,	 ")
        sql.Append("		ss.HokenshaSanteiKbn,	 ")
        sql.Append("		ss.KenpoToukyuKekka,	 ")
        sql.Append("		ss.KounenToukyuKekka,	 ")
        sql.Append("		ss.SaiSanteiTaishoKbn,	 ")
        sql.Append("		ss.JyuzenKaiteiTsuki,	 ")
        sql.Append("		ss.JyuzenKenpoHoushu,	 ")
        sql.Append("		ss.JyuzenKounenHoushu,	 ")
        sql.Append("		ss.JyuzenKenpoToukyu,	 ")
        sql.Append("		ss.JyuzenKounenToukyu,	 ")
        sql.Append("		ss.ShiharaiKisoTsuki1,	 ")
        sql.Append("		ss.ShiharaiKisoTsuki2,	 ")
        sql.Append("		ss.ShiharaiKisoTsuki3,	 ")
        sql.Append("		ss.ShiharaiKisoNissu1,	 ")
        sql.Append("		ss.ShiharaiKisoNissu1Kbn,	 ")
        sql.Append("		ss.ShiharaiKisoNissu2,	 ")
        sql.Append("		ss.ShiharaiKisoNissu2Kbn,	 ")
        sql.Append("		ss.ShiharaiKisoNissu3,	 ")
        sql.Append("		ss.ShiharaiKisoNissu3Kbn,	 ")
        sql.Append("		ss.KinsenShiharai1,	 ")
        sql.Append("		ss.KinsenShiharai1Kbn,	 ")
        sql.Append("		ss.KinsenShiharai2,	 ")
        sql.Append("		ss.KinsenShiharai2Kbn,	 ")
        sql.Append("		ss.KinsenShiharai3,	 ")
        sql.Append("		ss.KinsenShiharai3Kbn,	 ")
        sql.Append("		ss.GenbutsuShiharai1,	 ")
        sql.Append("		ss.GenbutsuShiharai1Kbn,	 ")
        sql.Append("		ss.GenbutsuShiharai2,	 ")
        sql.Append("		ss.GenbutsuShiharai2Kbn,	 ")
        sql.Append("		ss.GenbutsuShiharai3,	 ")
        sql.Append("		ss.GenbutsuShiharai3Kbn,	 ")
        sql.Append("		ss.ShiharaiGakuKei1,	 ")
        sql.Append("		ss.ShiharaiGakuKei2,	 ")
        sql.Append("		ss.ShiharaiGakuKei3,	 ")
        sql.Append("		ss.ShikyuGoukei,	 ")
        sql.Append("		ss.ShikyuHeikin,	 ")
        sql.Append("		ss.ShuseiHeikin,	 ")
        sql.Append("		ss.KetteiKenpoHoushu,	 ")
        sql.Append("		ss.KetteiKounenHoushu,	 ")
        sql.Append("		ss.KetteiKenpoToukyu,	 ")
        sql.Append("		ss.KetteiKounenToukyu,	 ")
        sql.Append("		ss.KenpoToukyuSa,	 ")
        sql.Append("		ss.KounenToukyuSa,	 ")
        sql.Append("		ss.SokyuShiharai,	 ")
        sql.Append("		ss.ShokoukyuKbn,	 ")
        sql.Append("		ss.ShokoukyuSa,	 ")
        sql.Append("		ss.ShokoukyuYm,	 ")
        sql.Append("		ss.Riyu,	 ")
        sql.Append("		ss.KoteikyuHendouKbn,	 ")
        sql.Append("		ss.KoteikyuHendouKbnChangeKbn,	 ")
        sql.Append("		s.ZennenKanriID, ")
        sql.Append("		h.SanteiAge70, ")
        sql.Append("		h.GeppenAge70 ")
        sql.Append("	from  ")
        sql.Append("		M_nkyShainInfo s ")
        sql.Append("		inner join  ")
        ' DISTINCT over the six listed columns stops exact repeat history rows from multiplying
        ' the employee row. Because both derived tables are inner joins, an employee appears only
        ' with at least one history row of HokenShubetsu 1 and one of HokenShubetsu 3.
        sql.Append("		    ( select ")
        sql.Append("		        distinct JimushoID, NaibuID, kanriID, HokenShubetsu, HihokenshaKbn, ShikakuShutokuKbn ")
        sql.Append("		    from ")
        sql.Append("		        M_NkyShainKanyuRireki ")
        sql.Append("		    where ")
        sql.Append("		        HokenShubetsu = 1 ")
        sql.Append("		    ) as krkenpo on ")
        sql.Append("		        s.jimushoId = krkenpo.JimushoID  ")
        sql.Append("		        and s.naibuId = krkenpo.NaibuID  ")
        sql.Append("		        and s.kanriId = krkenpo.KanriID  ")
        sql.Append("		inner join  ")
        sql.Append("		    ( select ")
        sql.Append("		        distinct JimushoID, NaibuID, kanriID, HokenShubetsu, HihokenshaKbn, ShikakuShutokuKbn ")
        sql.Append("		    from ")
        sql.Append("		        M_NkyShainKanyuRireki ")
        sql.Append("		    where ")
        sql.Append("		        HokenShubetsu = 3 ")
        sql.Append("		    ) as krkounen on ")
        sql.Append("		        s.jimushoId = krkounen.JimushoID  ")
        sql.Append("		        and s.naibuId = krkounen.NaibuID  ")
        sql.Append("		        and s.kanriId = krkounen.KanriID  ")
        sql.Append("		inner join M_NkyShainHoken h on	 ")
        sql.Append("			s.JimushoID = h.JimushoID  ")
        sql.Append("			and s.naibuID = h.naibuId  ")
        sql.Append("			and s.kanriID = h.kanriID  ")
        ' The insurance row passes one of two tests. In the first, the kind-1 history row has
        ' HihokenshaKbn 1, ShikakuShutokuKbn 1 or 2, Kenpo acquisition on or before @GyomuDate1
        ' and Kenpo loss after @GyomuDate2, with null meaning open. In the second, the kind-3 row
        ' has the same flags, and either the Kounen dates pass the same test or SanteiAge70 or
        ' GeppenAge70 is 1.
        sql.Append("		and (((krkenpo.HokenShubetsu = 1 and krkenpo.HihokenshaKbn = 1 and (krkenpo.ShikakuShutokuKbn = 1 or krkenpo.ShikakuShutokuKbn = 2 ))	")
        ' CONVERT style 112 turns a date into an eight-character yyyymmdd string, so these are
        ' text comparisons and the date parameters must be in that same form; an acquisition on
        ' the 15th with @GyomuDate1 as the 30th of that month gives the smaller string and passes.
        sql.Append("		and (h.KenpoShutokuYmd is null or CONVERT(char(8), h.KenpoShutokuYmd, 112) <= @GyomuDate1 )	")
        ' Loss must be strictly after @GyomuDate2: with @GyomuDate2 the first of the month, a loss
        ' dated on the first fails and one dated on the second passes.
        sql.Append("		and (h.KenpoSoshitsuYmd is null or CONVERT(char(8), h.KenpoSoshitsuYmd, 112) > @GyomuDate2))    ")
        sql.Append("		or ((krkounen.HokenShubetsu = 3 and krkounen.HihokenshaKbn = 1 and (krkounen.ShikakuShutokuKbn = 1 or krkounen.ShikakuShutokuKbn = 2 ))	")
        sql.Append("		and (((h.KounenShutokuYmd is null or  CONVERT(char(8), h.KounenShutokuYmd, 112) <= @GyomuDate1)	")
        sql.Append("		and (h.KounenSoshitsuYmd is null or CONVERT(char(8), h.KounenSoshitsuYmd, 112) > @GyomuDate2)) ")
        sql.Append("     or  (h.SanteiAge70 = 1 or h.GeppenAge70 = 1))))")
        ' Of the insurance rows for the employee, only the one whose StartYmd to EndYmd span
        ' contains @GyomuDate1 can match.
        sql.Append("		and @GyomuDate1 between h.StartYmd and h.EndYmd ")
        ' The site, section and calculation joins are left joins, so a site or section not valid
        ' at @GyomuDate1, or no calculation row for @SanteiKaishiYm, leaves those columns null
        ' instead of dropping the employee.
        sql.Append("		left join M_nkyJigyosho j on ")
        sql.Append("			s.jimushoId = j.jimushoID and ")
        sql.Append("			s.naibuId = j.naibuId and ")
        sql.Append("			s.jigyoshoCode = j.jigyoshoCode and ")
        sql.Append("			@GyomuDate1 between j.StartYmd and j.EndYmd ")
        sql.Append("		left join M_nkyBuka b on ")
        sql.Append("			s.jimushoId = b.jimushoId and ")
        sql.Append("			s.naibuId = b.naibuId and ")
        sql.Append("			s.bukacode = b.bukacode and ")
        sql.Append("			@GyomuDate1 between b.StartYmd and b.EndYmd ")
        sql.Append("		left join t_nkyShahoSantei ss on ")
        sql.Append("			s.jimushoId = ss.jimushoId and ")
        sql.Append("			s.naibuId = ss.naibuId and ")
        sql.Append("			s.kanriId = ss.kanriId and ")
        sql.Append("			ss.santeikaishiYm = @SanteiKaishiYm ")
        sql.Append(" WHERE ")
        sql.Append("     s.JimushoID = @JimushoID ")
        sql.Append("     and s.NaibuID = @NaibuID ")
        ' The employee row must be valid at @GyomuDate1. A person who left is kept while
        ' TaishokuYmd, as yyyymmdd, is on or after @GyomuDate2, so with @GyomuDate2 the first of
        ' the month, someone who left on that first day is still listed.
        sql.Append("		and	@GyomuDate1 between s.StartYmd and s.EndYmd ")
        sql.Append("		and	(TaishokuYmd is null or CONVERT(char(8),TaishokuYmd,112) >= @GyomuDate2) ")
        ' Health-insurance codes not of digits alone sort as 0, ahead of the others, which sort
        ' by value, so "9" comes before "10".
        sql.Append("	order by j.JigyoshoCode, case when IsNumeric(h.KenpoCode) = 1 and LTRIM(RTRIM(h.KenpoCode)) not like '%[^0-9]%' then cast(h.KenpoCode as int) else 0 end ASC ")

        Dim sqlString As String
        sqlString = sql.ToString()

        ' Each name added here must match an @ placeholder in the text above; @GyomuDate1 and
        ' @GyomuDate2 appear in several places but are supplied once each.
        prmList.Add("@JimushoID", JimushoID)
        prmList.Add("@NaibuID", NaibuID)
        If Not GyomuDate1.Equals(String.Empty) Then
            prmList.Add("@GyomuDate1", GyomuDate1)
        End If
        prmList.Add("@GyomuDate2", GyomuDate2)
        prmList.Add("@SanteiKaishiYm", SanteiKaishiYm)

        ' Without a connection the connection-less ExecSelect overload runs the query; otherwise
        ' it runs on con within trans, so it reads the caller's uncommitted changes. Both branches
        ' pass GetNkyShahoRevision by delegate.
        If con Is Nothing Then
            Return ExecSelect(sqlString, _
                              prmList, _
                              AddressOf GetNkyShahoRevision, _
                              DataVersion _
                             )
        Else
            Return ExecSelect(con, _
                              trans, _
                              sqlString, _
                              prmList, _
                              AddressOf GetNkyShahoRevision, _
                              DataVersion _
                             )
        End If
    End Function

    ''' <summary>
    ''' Supplies the DataSet passed to ExecSelect by delegate: empty, with a single table named
    ''' NkyShahoRevision and no columns defined here.
    ''' </summary>
    Private Function GetNkyShahoRevision() As DataSet

        Dim ds As New DataSet
        ds.Tables.Add("NkyShahoRevision")

        Return ds

    End Function

    '--------------------------------------------------------------------------------
    '　機能：社員等級履歴を追加する
    '　引数：Connection
    '--------------------------------------------------------------------------------

    ''' <summary>
    ''' 社員等級履歴を追加する
    ''' </summary>
    ''' <param name="resultData">データセット</param>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="SanteiKaishiYm">算定基礎開始年月</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserID">ユーザーID</param>
    Public Sub UpdateInsertShainToukyuRireki(ByVal resultData As NkyShahoSanteiData, _
                                             ByVal userContext As NkyUserContextData, _
                                             ByVal SanteiKaishiYm As String, _
                                             Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                             Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                             Optional ByVal DataVersion As Integer = 0, _
                                             Optional ByVal UserID As String = "" _
                                            )

        Dim sqlString As String = String.Empty
        Dim tablename As String = String.Empty
        Dim rtn As Integer

        Dim dacToukyuRireki As NkyShainToukyuRirekiDac
        Dim dataToukyuRireki As New NkyShainToukyuRirekiData
        Dim rowToukyuRireki As NkyShainToukyuRirekiData.M_NkyShainToukyuRirekiRow

        Dim prmList As DacBase.ParameterCollection

        ' The UPDATE text is the same for every row, so it is built once; only the parameter
        ' collection is rebuilt per row.
        sqlString = CreateUpdSql()

        ' Each calculation row is written in two steps. First comes an UPDATE of the grade-history
        ' row that starts on the first day of SanteiKaishiYm. When that changes nothing, a new row
        ' is queued in dataToukyuRireki for a single InsertInfo call after the loop.
        For Each row As DataRow In resultData.T_NkyShahoSantei.Rows

            Dim r As NkyShahoSanteiData.T_NkyShahoSanteiRow
            r = DirectCast(row, NkyShahoSanteiData.T_NkyShahoSanteiRow)

            ' A fresh collection per row keeps one row's values out of the next. JimushoID and
            ' NaibuID come from userContext, not from the calculation row, so every row is written
            ' under the context's office and inner ID.
            prmList = New DacBase.ParameterCollection
            prmList.Add("@JimushoID", userContext.JimushoID)
            prmList.Add("@NaibuID", userContext.Komonsaki.NaibuID)
            prmList.Add("@KanriID", r.NKanriID)
            ' StartYmd is the six-character year-month with "01" appended, an eight-character
            ' first-of-month key. The insert below uses the same value, so a later run for the
            ' same month updates that row instead of inserting again.
            prmList.Add("@StartYmd", SanteiKaishiYm & "01")

            prmList.Add("@KenpoHoushu", r.NKetteiKenpoHoushu)
            prmList.Add("@KounenHoushu", r.NKetteiKounenHoushu)
            prmList.Add("@KenpoToukyu", r.NKetteiKenpoToukyu)
            prmList.Add("@KounenToukyu", r.NKetteiKounenToukyu)
            prmList.Add("@HeikinHoushu", r.NShikyuHeikin)
            prmList.Add("@RirekiUpdateKbn", "1")
            prmList.Add("@LastUpdateUserID", userContext.User.UserID)

            If con Is Nothing Then
                rtn = ExecUpdate(sqlString, prmList, DataVersion)
            Else
                rtn = ExecUpdate(con, trans, sqlString, prmList, DataVersion)
            End If
            ' rtn is the ExecUpdate result; 0 sends the row down the insert path, any other value
            ' skips it.
            If rtn = 0 Then

                rowToukyuRireki = dataToukyuRireki.M_NkyShainToukyuRireki.NewM_NkyShainToukyuRirekiRow()
                rowToukyuRireki.JimushoID = userContext.JimushoID
                rowToukyuRireki.NaibuID = userContext.Komonsaki.NaibuID
                ' Values pass through NullReplace before being set on the typed row, while the
                ' UPDATE above passes the calculation row's values as they are.
                rowToukyuRireki.KanriID = NullReplace.NInt(r.NKanriID)
                rowToukyuRireki.StartYmd = SanteiKaishiYm & "01"

                ' EndYmd 99999999 leaves the new span open-ended; as text it sorts after any real
                ' yyyymmdd end date, so BETWEEN checks on later dates still find it.
                rowToukyuRireki.EndYmd = "99999999"
                rowToukyuRireki.KenpoHoushu = NullReplace.NDec(r.NKetteiKenpoHoushu)
                rowToukyuRireki.KounenHoushu = NullReplace.NDec(r.NKetteiKounenHoushu)
                rowToukyuRireki.KenpoToukyu = NullReplace.NInt(r.NKetteiKenpoToukyu)
                rowToukyuRireki.KounenToukyu = NullReplace.NInt(r.NKetteiKounenToukyu)
                rowToukyuRireki.HeikinHoushu = NullReplace.NDec(r.NShikyuHeikin)
                ' RirekiUpdateKbn is "1" on both paths, matching the @RirekiUpdateKbn value in the
                ' UPDATE.
                rowToukyuRireki.RirekiUpdateKbn = "1"
                rowToukyuRireki.LastUpdateUserID = userContext.User.UserID
                dataToukyuRireki.M_NkyShainToukyuRireki.AddM_NkyShainToukyuRirekiRow(rowToukyuRireki)
            End If

            r = Nothing
        Next


        ' InsertInfo runs only when at least one row was queued. It gets the same con and trans as
        ' the updates, data version 0 and the context's user ID.
        If dataToukyuRireki.M_NkyShainToukyuRireki.Rows.Count > 0 Then
            dacToukyuRireki = New NkyShainToukyuRirekiDac
            dacToukyuRireki.InsertInfo(dataToukyuRireki, con, trans, 0, userContext.User.UserID)
        End If

    End Sub

    '--------------------------------------------------------------------------------
    '　機能：SQL（UPDATE）を作成する
    '　引数：なし
    '--------------------------------------------------------------------------------

    ''' <summary>
    ''' SQL（UPDATE）の作成
    ''' </summary>
    Private Function CreateUpdSql() As String

        Dim sql As New StringBuilder

        ' The four WHERE columns are the same four key fields set on inserted rows. LastUpdateTime
        ' comes from GETDATE on the database server, not from a parameter.
        sql.Append("UPDATE M_NkyShainToukyuRireki ")
        sql.Append("     SET ")
        sql.Append("         KenpoHoushu = @KenpoHoushu, ")
        sql.Append("         KounenHoushu = @KounenHoushu, ")
        sql.Append("         KenpoToukyu = @KenpoToukyu, ")
        sql.Append("         KounenToukyu = @KounenToukyu, ")
        sql.Append("         HeikinHoushu = @HeikinHoushu, ")
        sql.Append("         RirekiUpdateKbn = @RirekiUpdateKbn, ")
        sql.Append("         LastUpdateUserID = @LastUpdateUserID, ")
        sql.Append("         LastUpdateTime = GETDATE() ")
        sql.Append("     WHERE ")
        sql.Append("         JimushoID = @JimushoID ")
        sql.Append("         AND NaibuID = @NaibuID ")
        sql.Append("	        AND KanriID = @KanriID ")
        sql.Append("	        AND StartYmd = @StartYmd ")

        Return sql.ToString()

    End Function

    '--------------------------------------------------------------------------------
    '　機能：社保最終実行年月を更新する
    '　引数：Connection
    '--------------------------------------------------------------------------------

    ''' <summary>
    ''' 社保最終実行年月を更新する
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部者コード</param>
    ''' <param name="GyomuDate">業務日付</param>
    ''' <param name="ShahoSaishinKaishiYm">社保最新開始年月</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <returns>更新件数</returns>
    Public Function UpdateBasicInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal GyomuDate As String, _
                                ByVal ShahoSaishinKaishiYm As String, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0, _
                                Optional ByVal UserID As String = "" _
                            ) As Integer


        Dim prmList As New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' Updates the basic-info row for the office and inner ID whose StartYmd to EndYmd span
        ' contains @GyomuYmd. ShahoSaishuJikkouYmd and LastUpdateTime both take the server time
        ' from GETDATE.
        sql.Append("UPDATE M_NkyBasicInfo ")
        sql.Append("     SET ")
        sql.Append("         ShahoSaishinKaishiYm = @ShahoSaishinKaishiYm, ")
        sql.Append("         ShahoSaishuJikkouYmd = GETDATE(), ")
        sql.Append("         LastUpdateUserID = @LastUpdateUserID, ")
        sql.Append("         LastUpdateTime = GETDATE() ")
        sql.Append("     WHERE ")
        sql.Append("         JimushoID = @JimushoID ")
        sql.Append("         AND NaibuID = @NaibuID ")
        sql.Append("	        AND @GyomuYmd BETWEEN StartYmd AND EndYmd ")

        Dim sqlString As String
        sqlString = sql.ToString()

        ' Here the update user is the UserID argument, not a user context as in
        ' UpdateInsertShainToukyuRireki.
        prmList.Add("@JimushoID", JimushoID)
        prmList.Add("@NaibuID", NaibuID)
        prmList.Add("@GyomuYmd", GyomuDate)
        prmList.Add("@ShahoSaishinKaishiYm", ShahoSaishinKaishiYm)
        prmList.Add("@LastUpdateUserID", UserID)

        ' Returns ExecUpdate's result, which the summary gives as the number of rows updated, so 0
        ' means no basic-info row for this office and inner ID covers GyomuDate.
        If con Is Nothing Then
            Return ExecUpdate(sqlString, prmList, DataVersion)
        Else
            Return ExecUpdate(con, trans, sqlString, prmList, DataVersion)
        End If

    End Function

#End Region

End Class
