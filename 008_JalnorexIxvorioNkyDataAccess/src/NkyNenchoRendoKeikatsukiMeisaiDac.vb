' Reads a fixed grid of payroll detail lines for each employee valid on the business date. There
' is one line per month 1–12 from salary details and one line per bonus round 1–5 from bonus
' details. Two SELECTs over M_NkyShainInfo build these lines: each is cross-joined with a number
' list and left-joined to detail and deduction tables, and the two are combined with UNION ALL. As
' a result, an employee gets every line before filtering even where no detail exists. Range
' filters on month, bonus round, employee code and department code, and an employee-status choice,
' are appended to both halves in the same way.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports System.Data.SqlClient

''' <summary>年調連動結果（前月以前月次記入）情報Dac</summary>
<ClassVersion("1.0.42")> _
Public Class NkyNenchoRendoKeikatsukiMeisaiDac
    Inherits DacBase

#Region "年調連動結果（前月以前月次記入）データ取得SQL"
    ''' <summary>年調連動結果（前月以前月次記入）情報テーブルからのSELECT文</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務処理日付</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">SQLトランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>年調連動結果（前月以前月次記入）情報データセット</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuDate As String, _
                               ByVal IkoShain As String, _
                               ByVal ShainFrom As String, _
                               ByVal ShainTo As String, _
                               ByVal BukaFrom As String, _
                               ByVal BukaTo As String, _
                               ByVal KyuyoFrom As Integer, _
                               ByVal KyuyoTo As Integer, _
                               ByVal ShoyoFrom As Integer, _
                               ByVal ShoyoTo As Integer, _
                               ByVal SaisyuKbn As Boolean, _
                               ByVal SaisyuShikyu As Integer, _
                               ByVal SaisyuIko As Boolean, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                               ) As DataSet

        ' The DataSet created here is replaced by the one ExecSelect returns.
        Dim dataSet As New DataSet
        Dim paramList As New ParameterCollection
        Dim sql As StringBuilder = New StringBuilder

        sql.Append("(select  ")
        sql.Append("     s.ShainCode      as ShainCode,  ")
        ' Month lines use the month number 1–12 as MeisaiID, while bonus lines below use round +
        ' 24, giving 25–29. The two kinds therefore never share an ID for one employee.
        sql.Append("     X.Tsuki         as MeisaiID,  ")
        ' KyuyoShoyoKbn is 0 only when a salary detail exists for that month. A month without a
        ' detail still appears through the cross join, but every detail column, this one included,
        ' is NULL.
        sql.Append("     case when Km.Tsuki is null then null else 0 end       as KyuyoShoyoKbn,  ")
        sql.Append("     km.Tsuki         as KyuyoTsukiKaiKbn,  ")
        ' Style 112 formats Shikyubi as yyyymmdd text, so characters 5–6 are the month and 7–8 the
        ' day. For example, text ending in 0925 gives '09' and '25'. A NULL Shikyubi yields NULL
        ' for both.
        sql.Append("     substring(convert(varchar,km.Shikyubi, 112),5,2)      as ShiKyuMonth,  ")
        sql.Append("     substring(convert(varchar,km.Shikyubi, 112),7,2)      as ShiKyuDay,  ")
        sql.Append("     km.KazeiTaisho   as Soshikyu,  ")
        sql.Append("     km.ShahoKei      as ShahoKojo,  ")
        sql.Append("     km.Fuyosu        as Fuyosu,  ")
        sql.Append("     km.GetsujiGenzeiGaku        as Genzeigaku,  ")
        sql.Append("   case  ")
        ' The month's deduction value is replaced by NULL only when @SaisyuKbn is 1, @SaisyuIko is
        ' 0 and the month equals @SaisyuShikyu. For example, with SaisyuKbn True, SaisyuIko False
        ' and SaisyuShikyu 12, only the month-12 line gets NULL. The bonus half tests @SaisyuKbn =
        ' 0 instead, so there the same SaisyuShikyu value targets a bonus round.
        sql.Append("     when (@SaisyuKbn = 1) and (@SaisyuIko = 0) and (@SaisyuShikyu = kk.Tsuki) then  ")
        sql.Append("        NULL  ")
        sql.Append("     else kk.KoumokuSetteichi  ")
        sql.Append("   end as Zeigaku,  ")
        sql.Append("     NULL             as ShoyoZeiritsu  ")
        sql.Append("from  ")
        sql.Append("		M_NkyShainInfo s  ")
        ' The inline list 1–12 is cross-joined with each employee so every month produces a line.
        ' The left joins attach that month's Kai = 1 salary detail and its deduction row with
        ' KoumokuID 7 when they exist.
        sql.Append("   cross join (select 1 as tsuki  ")
        sql.Append("     union select 2 as tsuki  ")
        sql.Append("     union select 3 as tsuki  ")
        sql.Append("     union select 4 as tsuki  ")
        sql.Append("     union select 5 as tsuki  ")
        sql.Append("     union select 6 as tsuki  ")
        sql.Append("     union select 7 as tsuki  ")
        sql.Append("     union select 8 as tsuki  ")
        sql.Append("     union select 9 as tsuki  ")
        sql.Append("     union select 10 as tsuki  ")
        sql.Append("     union select 11 as tsuki  ")
        sql.Append("     union select 12 as tsuki)  ")
        sql.Append("   as X  ")
        sql.Append("   left join T_NkyKyuyoMeisai km on  ")
        sql.Append("	  	s.JimushoID = km.JimushoID and  ")
        sql.Append("		s.NaibuID = km.NaibuID and  ")
        sql.Append("		km.Tsuki = X.Tsuki and  ")
        sql.Append("		km.Kai = 1 and  ")
        sql.Append("		s.KanriID = km.KanriID  ")
        sql.Append("   left join T_NkyKyuyoMeisaiKojo kk on  ")
        sql.Append("	  	s.JimushoID = kk.JimushoID and  ")
        sql.Append("		s.NaibuID = kk.NaibuID and  ")
        sql.Append("		kk.Tsuki = X.Tsuki and ")
        sql.Append("		kk.Kai = 1 and ")
        sql.Append("		s.KanriID = kk.KanriID and  ")
        sql.Append("		kk.KoumokuID = 7  ")
        sql.Append("where  ")
        sql.Append("     s.JimushoID = @JimushoID and  ")
        sql.Append("     s.NaibuID = @NaibuID and  ")
        sql.Append("	    (@GyomuDate between s.StartYmd and s.EndYmd)  ")
        ' The month bounds compare against the generated month number, so they limit which of the
        ' 12 lines are returned.
        If Not String.Empty.Equals(KyuyoFrom) Then
            sql.Append("   and @KyuyoFrom <= X.Tsuki  ")
        End If
        If Not String.Empty.Equals(KyuyoTo) Then
            sql.Append("   and X.Tsuki <= @KyuyoTo  ")
        End If

        ' IkoShain "0" adds no filter, "1" excludes employees with ShainStatus 3, "2" keeps only
        ' those, and "3" keeps employees with NenchoRendoTaishoKbn = 1. Any other value adds no
        ' filter either. The same choice is repeated in the bonus half so both halves cover the
        ' same employees.
        Select Case IkoShain
            Case "0"
            Case "1"
                ' 移行以外の者
                sql.Append("   and s.ShainStatus not in(3)  ")
            Case "2"
                ' 移行の者
                sql.Append("   and s.ShainStatus = 3  ")
            Case "3"
                ' 年調連動対象者
                sql.Append("   and s.NenchoRendoTaishoKbn = 1  ")
        End Select

        ' Employee and department code bounds are inclusive and are appended only for non-empty
        ' strings. The matching parameters are added under the same conditions further down, so
        ' each placeholder in the text gets a value.
        If Not String.Empty.Equals(ShainFrom) Then
            sql.Append("   and @ShainFrom <= s.ShainCode  ")
        End If
        If Not String.Empty.Equals(ShainTo) Then
            sql.Append("   and s.ShainCode <= @ShainTo  ")
        End If
        If Not String.Empty.Equals(BukaFrom) Then
            sql.Append("   and @BukaFrom <= s.BukaCode  ")
        End If
        If Not String.Empty.Equals(BukaTo) Then
            sql.Append("   and s.BukaCode <= @BukaTo  ")
        End If
        sql.Append(" ) ")
        ' UNION ALL keeps every line from both halves. Both SELECTs must list the same columns in
        ' the same order, which is why the salary half supplies NULL for ShoyoZeiritsu.
        sql.Append("UNION ALL ")
        sql.Append("(select  ")
        sql.Append("     s.ShainCode      as ShainCode,  ")
        ' Bonus lines get MeisaiID = round + 24, so round 2 becomes 26.
        sql.Append("     X.Kai + 24      as MeisaiID,  ")
        ' KyuyoShoyoKbn is 1 when a bonus detail exists for that round and NULL otherwise.
        sql.Append("     case when sm.Kai is null then null else 1 end         as KyuyoShoyoKbn,  ")
        sql.Append("     sm.Kai           as KyuyoTsukiKaiKbn,  ")
        sql.Append("     substring(convert(varchar,sm.Shikyubi, 112),5,2)      as ShiKyuMonth,  ")
        sql.Append("     substring(convert(varchar,sm.Shikyubi, 112),7,2)      as ShiKyuDay,  ")
        sql.Append("     sm.KazeiTaisho   as Soshikyu,  ")
        sql.Append("     sm.ShahoKei      as ShahoKojo,  ")
        sql.Append("     sm.Fuyosu        as Fuyosu,  ")
        sql.Append("     sm.GetsujiGenzeiGaku        as Genzeigaku,  ")
        sql.Append("   case  ")
        sql.Append("     when (@SaisyuKbn = 0) and (@SaisyuIko = 0) and (@SaisyuShikyu = sk.Kai) then  ")
        sql.Append("        NULL  ")
        sql.Append("     else sk.KoumokuSetteichi  ")
        sql.Append("   end as Zeigaku,  ")
        ' Only bonus lines carry a value here, taken from the detail's ShotokuZeiRitsu.
        sql.Append("     sm.ShotokuZeiRitsu        as ShoyoZeiritsu  ")
        sql.Append("from  ")
        sql.Append("		M_NkyShainInfo s  ")
        sql.Append("   cross join (select 1 as Kai  ")
        sql.Append("     union select 2 as Kai  ")
        sql.Append("     union select 3 as Kai  ")
        sql.Append("     union select 4 as Kai  ")
        sql.Append("     union select 5 as Kai)  ")
        sql.Append("   as X  ")
        ' Bonus detail and deduction rows are matched with Tsuki = 0 and Kai equal to the
        ' generated round 1–5. The deduction row again uses KoumokuID 7.
        sql.Append("   left join T_NkyShoyoMeisai sm on  ")
        sql.Append("	  	s.JimushoID = sm.JimushoID and  ")
        sql.Append("		s.NaibuID = sm.NaibuID and  ")
        sql.Append("		sm.Tsuki = 0 and  ")
        sql.Append("		sm.Kai = X.Kai and  ")
        sql.Append("		s.KanriID = sm.KanriID  ")
        sql.Append("   left join T_NkyShoyoMeisaiKojo sk on  ")
        sql.Append("	  	s.JimushoID = sk.JimushoID and  ")
        sql.Append("		s.NaibuID = sk.NaibuID and  ")
        sql.Append("		sk.Tsuki = 0 and  ")
        sql.Append("		sk.Kai = X.Kai and  ")
        sql.Append("		s.KanriID = sk.KanriID and  ")
        sql.Append("		sk.KoumokuID = 7  ")
        sql.Append("where  ")
        sql.Append("     s.JimushoID = @JimushoID and  ")
        sql.Append("     s.NaibuID = @NaibuID and  ")
        sql.Append("	    (@GyomuDate between s.StartYmd and s.EndYmd)  ")
        ' The round bounds compare against the generated round number, so they limit which of the
        ' five bonus lines are returned.
        If Not String.Empty.Equals(ShoyoFrom) Then
            sql.Append("   and @ShoyoFrom <= X.kai  ")
        End If
        If Not String.Empty.Equals(ShoyoTo) Then
            sql.Append("   and X.kai <= @ShoyoTo  ")
        End If

        Select Case IkoShain
            Case "0"
            Case "1"
                ' 移行以外の者
                sql.Append("   and s.ShainStatus not in(3)  ")
            Case "2"
                ' 移行の者
                sql.Append("   and s.ShainStatus = 3  ")
            Case "3"
                ' 年調連動対象者
                sql.Append("   and s.NenchoRendoTaishoKbn = 1  ")
        End Select

        If Not String.Empty.Equals(ShainFrom) Then
            sql.Append("   and @ShainFrom <= s.ShainCode  ")
        End If
        If Not String.Empty.Equals(ShainTo) Then
            sql.Append("   and s.ShainCode <= @ShainTo  ")
        End If
        If Not String.Empty.Equals(BukaFrom) Then
            sql.Append("   and @BukaFrom <= s.BukaCode  ")
        End If
        If Not String.Empty.Equals(BukaTo) Then
            sql.Append("   and s.BukaCode <= @BukaTo  ")
        End If
        sql.Append(" ) ")

        Dim sqlSelect As String = sql.ToString

        ' パラメータの設定
        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)
        paramList.Add("@GyomuDate", GyomuDate)
        paramList.Add("@IkoShain", IkoShain)
        If Not String.Empty.Equals(ShainFrom) Then
            paramList.Add("@ShainFrom", ShainFrom)
        End If
        If Not String.Empty.Equals(ShainTo) Then
            paramList.Add("@ShainTo", ShainTo)
        End If
        If Not String.Empty.Equals(BukaFrom) Then
            paramList.Add("@BukaFrom", BukaFrom)
        End If
        If Not String.Empty.Equals(BukaTo) Then
            paramList.Add("@BukaTo", BukaTo)
        End If
        If Not String.Empty.Equals(KyuyoFrom) Then
            paramList.Add("@KyuyoFrom", KyuyoFrom)
        End If
        If Not String.Empty.Equals(KyuyoTo) Then
            paramList.Add("@KyuyoTo", KyuyoTo)
        End If
        If Not String.Empty.Equals(ShoyoFrom) Then
            paramList.Add("@ShoyoFrom", ShoyoFrom)
        End If
        If Not String.Empty.Equals(ShoyoTo) Then
            paramList.Add("@ShoyoTo", ShoyoTo)
        End If
        ' These three are always added because both CASE expressions reference them, comparing
        ' @SaisyuKbn and @SaisyuIko with 1 and 0.
        paramList.Add("@SaisyuKbn", SaisyuKbn)
        paramList.Add("@SaisyuShikyu", SaisyuShikyu)
        paramList.Add("@SaisyuIko", SaisyuIko)

        ' 取得したデータをデータセットに設定
        If con Is Nothing Then
            dataSet = MyBase.ExecSelect(sqlSelect, paramList, AddressOf GetDataSet, DataVersion)
        Else
            dataSet = MyBase.ExecSelect(con, trans, sqlSelect, paramList, AddressOf GetDataSet, DataVersion)
        End If
        Return dataSet

    End Function
#End Region

#Region "【SvrDB】年調連動結果（前月以前月次）のデータセットを取得する関数"
    ' 【処理概要】データセットを取得する。
    ' 【引数】なし
    ' 【返値】データセット
    Private Function GetDataSet() As DataSet
        ' Case sensitivity makes sorting, searching and filtering on the typed tables' string
        ' columns distinguish upper and lower case.
        Dim dataSet As New NKyRendoKeikatsukiMeisaiData
        dataSet.CaseSensitive = True
        Return dataSet
    End Function
#End Region

End Class
