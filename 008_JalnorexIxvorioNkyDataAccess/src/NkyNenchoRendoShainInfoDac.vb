' Reads and writes employee records for one office (JimushoID), NaibuID and business date
' (GyomuDate) in SQL Server through the inherited DacBase helpers. SelectInfo returns the
' employees valid on that date, joined with the role, resident-tax, spouse and dependent-count
' rows valid on the same date, as a typed dataset. UpdateInfo takes a table of such rows back and,
' for each row, rewrites chosen employee fields, the resident-tax municipality code and one pay or
' bonus item amount. UpdateNenchoRendoTaishoKbn sets one flag on all employees or on listed ones.
' Each method builds its SQL with a StringBuilder and binds values through a ParameterCollection,
' and no state is kept between calls.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' Data access class built on DacBase. ExecSelect, ExecUpdate and ExecScalar are each called in two
''' forms: with the caller's SqlConnection and SqlTransaction, or without them. Every public method
''' picks the form by whether con is Nothing, so passing a connection keeps all statements of one
''' call inside the caller's transaction.
''' </summary>
<ClassVersion("11.3.1")> _
Public Class NkyNenchoRendoShainInfoDac
    Inherits DacBase

    ''' <summary>
    ''' 年調連動情報を取得する。
    ''' </summary>
    ''' <param name="IkoShain">社員の抽出区分（"0"～"3"）</param>
    ''' <param name="FuyoInfo">扶養情報を含めるならtrue、含めないならfalse</param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>年調連動から更新のための対象社員情報</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuDate As String, _
                               ByVal IkoShain As String, _
                               ByVal ShainFrom As String, _
                               ByVal ShainTo As String, _
                               ByVal BukaFrom As String, _
                               ByVal BukaTo As String, _
                               ByVal FuyoInfo As Boolean, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet

        ' Builds one SELECT over M_NkyShainInfo with four left joins, each limited to the row
        ' whose StartYmd..EndYmd range holds GyomuDate. An employee therefore still comes back
        ' when a role, resident-tax, spouse or dependent row is missing for that date, with those
        ' columns null. The column list and the WHERE tail change with IkoShain, FuyoInfo and the
        ' four range bounds, and the parameter list is built to match.
        Dim ds As New DataSet
        Dim param As New ParameterCollection
        Dim sb As New StringBuilder
        sb.Append("select  ")
        sb.Append("     s.BukaCode              as BukaCode,  ")
        sb.Append("     s.ShainCode             as ShainCode,  ")
        sb.Append("     s.ShainName             as ShainName,  ")
        sb.Append("     s.ShainNameFurigana     as ShainNameFurigana,  ")
        sb.Append("     s.Seibetsu              as Seibetsu,  ")
        sb.Append("     y.YakushokuName         as Yakushoku,  ")
        sb.Append("     s.Birthday              as Birthday,  ")
        sb.Append("     s.ZipCode               as ZipCode,  ")
        sb.Append("     rtrim(s.Address1)       as Address1,  ")
        sb.Append("     rtrim(s.Address2)       as Address2,  ")
        ' Prefers ShichosonCodeAfter6 when it is set to something other than '000000'; a null or
        ' '000000' value falls back to ShichosonCode. The loop after the query handles '000000'
        ' once more on the returned rows.
        sb.Append("     (Case When j.ShichosonCodeAfter6 Is Not Null And Not j.ShichosonCodeAfter6 = '000000' Then ")
        sb.Append("     j.ShichosonCodeAfter6 Else j.ShichosonCode End) As ShichosonCode,  ")
        sb.Append("     s.ZeigakuhyoKbn         as ZeigakuhyoKbn,  ")
        ' Style 112 turns the date into yyyymmdd text, so substring from position 1 for 4
        ' characters, from 5 for 2 and from 7 for 2 give year, month and day as strings. A null
        ' NyushaYmd gives null in all three columns.
        sb.Append("     substring(convert(varchar,s.NyushaYmd, 112),1,4) as ChutoShushokuYear,  ")
        sb.Append("     substring(convert(varchar,s.NyushaYmd, 112),5,2) as ChutoShushokuMonth,  ")
        sb.Append("     substring(convert(varchar,s.NyushaYmd, 112),7,2) as ChutoShushokuDay,  ")
        ' Same split for the leaving date, with the same null behaviour.
        sb.Append("     substring(convert(varchar,s.TaishokuYmd, 112),1,4) as TaishokuYear,  ")
        sb.Append("     substring(convert(varchar,s.TaishokuYmd, 112),5,2) as TaishokuMonth,  ")
        sb.Append("     substring(convert(varchar,s.TaishokuYmd, 112),7,2) as TaishokuDay,  ")
        sb.Append("     s.HonShogaiKbn          as HonShogaiKbn,  ")
        sb.Append("     s.HonKafuKbn            as HonKafuKbn,  ")
        sb.Append("     s.HonGakuseiKbn         as HonGakuseiKbn,  ")
        sb.Append("     s.SpecialKojoGaku       as SpecialKojoGaku,  ")
        sb.Append("     sg.HaiKbn               as HaiKbn,  ")
        ' IkoShain "3" takes the dependent counts and their Kbn flags straight from
        ' M_NkyShainFuyoNinzu. For any other value the counts come from the table only when
        ' FuyoInfo is True, and each Kbn column is a constant: 1 with FuyoInfo, 0 without it,
        ' where the counts are null too. Each branch emits the same sixteen aliases in the same
        ' order, so the typed dataset gets one shape whatever the arguments.
        If IkoShain = "3" Then
            sb.Append("     f.FuyoTotal             as FuyoTotal,  ")
            sb.Append("     f.FuyoTotalKbn          as FuyoTotalKbn,  ")
            sb.Append("     f.FuyoTokuteisu         as FuyoTokuteisu,  ")
            sb.Append("     f.FuyoTokuteisuKbn      as FuyoTokuteisuKbn,  ")
            sb.Append("     f.FuyoRojinsu           as FuyoRojinsu,  ")
            sb.Append("     f.FuyoRojinsuKbn        as FuyoRojinsuKbn,  ")
            sb.Append("     f.FuyoRoshinsu          as FuyoRoshinsu,  ")
            sb.Append("     f.FuyoRoshinsuKbn       as FuyoRoshinsuKbn,  ")
            sb.Append("     f.FuyoRoshingaisu       as FuyoRoshingaisu,  ")
            sb.Append("     f.FuyoRoshingaisuKbn    as FuyoRoshingaisuKbn,  ")
            sb.Append("     f.FuyoShogaiTotal       as FuyoShogaiTotal,  ")
            sb.Append("     f.FuyoShogaiTotalKbn    as FuyoShogaiTotalKbn,  ")
            sb.Append("     f.FuyoShogaiTokuSu      as FuyoShogaiTokuSu,  ")
            sb.Append("     f.FuyoShogaiTokuSuKbn   as FuyoShogaiTokuSuKbn,  ")
            sb.Append("     f.FuyoShogaiDotokuSu    as FuyoShogaiDotokuSu,  ")
            sb.Append("     f.FuyoShogaiDotokuSuKbn as FuyoShogaiDotokuSuKbn,  ")
        Else
            If FuyoInfo Then
                sb.Append("     f.FuyoTotal             as FuyoTotal,  ")
                sb.Append("     1                       as FuyoTotalKbn,  ")
                sb.Append("     f.FuyoTokuteisu         as FuyoTokuteisu,  ")
                sb.Append("     1                       as FuyoTokuteisuKbn,  ")
                sb.Append("     f.FuyoRojinsu           as FuyoRojinsu,  ")
                sb.Append("     1                       as FuyoRojinsuKbn,  ")
                sb.Append("     f.FuyoRoshinsu          as FuyoRoshinsu,  ")
                sb.Append("     1                       as FuyoRoshinsuKbn,  ")
                sb.Append("     f.FuyoRoshingaisu       as FuyoRoshingaisu,  ")
                sb.Append("     1                       as FuyoRoshingaisuKbn,  ")
                sb.Append("     f.FuyoShogaiTotal       as FuyoShogaiTotal,  ")
                sb.Append("     1                       as FuyoShogaiTotalKbn,  ")
                sb.Append("     f.FuyoShogaiTokuSu      as FuyoShogaiTokuSu,  ")
                sb.Append("     1                       as FuyoShogaiTokuSuKbn,  ")
                sb.Append("     f.FuyoShogaiDotokuSu    as FuyoShogaiDotokuSu,  ")
                sb.Append("     1                       as FuyoShogaiDotokuSuKbn,  ")
            Else
                sb.Append("     null                    as FuyoTotal,  ")
                sb.Append("     0                       as FuyoTotalKbn,  ")
                sb.Append("     null                    as FuyoTokuteisu,  ")
                sb.Append("     0                       as FuyoTokuteisuKbn,  ")
                sb.Append("     null                    as FuyoRojinsu,  ")
                sb.Append("     0                       as FuyoRojinsuKbn,  ")
                sb.Append("     null                    as FuyoRoshinsu,  ")
                sb.Append("     0                       as FuyoRoshinsuKbn,  ")
                sb.Append("     null                    as FuyoRoshingaisu,  ")
                sb.Append("     0                       as FuyoRoshingaisuKbn,  ")
                sb.Append("     null                    as FuyoShogaiTotal,  ")
                sb.Append("     0                       as FuyoShogaiTotalKbn,  ")
                sb.Append("     null                    as FuyoShogaiTokuSu,  ")
                sb.Append("     0                       as FuyoShogaiTokuSuKbn,  ")
                sb.Append("     null                    as FuyoShogaiDotokuSu,  ")
                sb.Append("     0                       as FuyoShogaiDotokuSuKbn,  ")
            End If
        End If
        ' Every column line above ends with a comma and this pair closes the list, so a new column
        ' must go above here with its own trailing comma.
        sb.Append("     s.ShainMyNumberID         as ShainMyNumberID, ")
        sb.Append("     s.CloudKyuyoKbn           as CloudKyuyoKbn ")
        sb.Append("from  ")
        sb.Append("		M_NkyShainInfo s ")
        ' The date condition sits in the ON clause rather than in WHERE; in WHERE it would drop
        ' employees that have no matching dated row in the joined table.
        sb.Append("   left join M_NkyYakushoku y on  ")
        sb.Append("	 		s.JimushoID = y.JimushoID and  ")
        sb.Append("			s.NaibuID = y.NaibuID and  ")
        sb.Append("			s.YakushokuID = y.YakushokuID and  ")
        sb.Append("	        (@GyomuDate between y.StartYmd and y.EndYmd)  ")
        sb.Append("   left join M_NkyShainJyuminzei j on  ")
        sb.Append("	  		s.JimushoID = j.JimushoID and  ")
        sb.Append("			s.NaibuID = j.NaibuID and  ")
        sb.Append("			s.KanriID = j.KanriID and  ")
        sb.Append("	        (@GyomuDate between j.StartYmd and j.EndYmd)  ")
        sb.Append("   left join M_NkyShainHaigusha sg on  ")
        sb.Append("	  		s.JimushoID = sg.JimushoID and  ")
        sb.Append("			s.NaibuID = sg.NaibuID and  ")
        sb.Append("			s.KanriID = sg.KanriID and  ")
        sb.Append("	        (@GyomuDate between sg.StartYmd and sg.EndYmd)  ")
        sb.Append("   left join M_NkyShainFuyoNinzu f on  ")
        sb.Append("	  		s.JimushoID = f.JimushoID and  ")
        sb.Append("			s.NaibuID = f.NaibuID and  ")
        sb.Append("			s.KanriID = f.KanriID and  ")
        sb.Append("	        (@GyomuDate between f.StartYmd and f.EndYmd)  ")
        sb.Append("where  ")
        sb.Append("     s.JimushoID = @JimushoID and  ")
        sb.Append("     s.NaibuID = @NaibuID and  ")
        ' The employee row itself must also be valid on GyomuDate, so each employee gives at most
        ' the rows valid on that date.
        sb.Append("     @GyomuDate between s.StartYmd and s.EndYmd ")
        ' IkoShain picks the population: "0" everyone, "1" excludes ShainStatus 3, "2" keeps only
        ' ShainStatus 3, "3" keeps rows with NenchoRendoTaishoKbn = 1. Any other value adds no
        ' filter, so it behaves like "0".
        If IkoShain = "0" Then
            'すべて対象
        ElseIf IkoShain = "1" Then
            sb.Append("   and s.ShainStatus not in(3)  ")
        ElseIf IkoShain = "2" Then
            sb.Append("   and s.ShainStatus = 3  ")
        ElseIf IkoShain = "3" Then
            sb.Append("   and s.NenchoRendoTaishoKbn = 1  ")
        End If
        ' An empty string leaves that side of the range open; both bounds are inclusive.
        ' String.Empty.Equals(Nothing) is False, so a Nothing bound counts as set and still adds
        ' its clause and its parameter.
        If Not String.Empty.Equals(ShainFrom) Then
            sb.Append("   and @ShainFrom <= s.ShainCode  ")
        End If
        If Not String.Empty.Equals(ShainTo) Then
            sb.Append("   and s.ShainCode <= @ShainTo  ")
        End If
        If Not String.Empty.Equals(BukaFrom) Then
            sb.Append("   and @BukaFrom <= s.BukaCode  ")
        End If
        If Not String.Empty.Equals(BukaTo) Then
            sb.Append("   and s.BukaCode <= @BukaTo  ")
        End If

        ' A range parameter is added only where its clause was appended above, which keeps the SQL
        ' text and the collection in step; changing one condition means changing both places.
        Dim sql As String = sb.ToString()
        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        param.Add("@GyomuDate", GyomuDate)
        param.Add("@IkoShain", IkoShain)
        If Not String.Empty.Equals(ShainFrom) Then
            param.Add("@ShainFrom", ShainFrom)
        End If
        If Not String.Empty.Equals(ShainTo) Then
            param.Add("@ShainTo", ShainTo)
        End If
        If Not String.Empty.Equals(BukaFrom) Then
            param.Add("@BukaFrom", BukaFrom)
        End If
        If Not String.Empty.Equals(BukaTo) Then
            param.Add("@BukaTo", BukaTo)
        End If

        ' GetShain is handed over as the factory for the DataSet that receives the rows, and the
        ' CType below expects ds to be the NKyRendoShainInfoData it creates.
        If con Is Nothing Then
            ds = Me.ExecSelect(sql, param, AddressOf Me.GetShain, DataVersion)
        Else
            ds = Me.ExecSelect(con, trans, sql, param, AddressOf Me.GetShain, DataVersion)
        End If
        ' Pass over the typed rows after the query: a ShichosonCode of '000000' sets
        ' NShichosonCode to DBNull, and other rows keep their code as it is.
        Dim dr As NKyRendoShainInfoData.C_NKyRendoShainInfoRow
        For Each dr In CType(ds, NKyRendoShainInfoData).C_NKyRendoShainInfo
            If dr.ShichosonCode = "000000" Then
                dr.NShichosonCode = DBNull.Value
            Else
                dr.ShichosonCode = dr.ShichosonCode
            End If
        Next

        ' Returned as a plain DataSet; callers can cast it back to NKyRendoShainInfoData to read
        ' the typed rows.
        Return ds
    End Function

    ''' <summary>
    ''' テーブルアダプター生成のための関数
    ''' </summary>
    ''' <returns>追加用XSDスキーマのインスタンス</returns>
    Private Function GetShain() As DataSet
        ' A new typed dataset for each call, so results of different calls share nothing.
        ' CaseSensitive True makes string comparisons inside it, such as Select filters and unique
        ' constraints, tell upper from lower case.
        Dim ds As New NKyRendoShainInfoData

        ' 行の単純比較に対応するか、プロパティ設定
        ds.CaseSensitive = True

        Return ds
    End Function
    ''' <summary>
    ''' 連動情報を更新する
    ''' </summary>
    ''' <param name="jyuminzeiChoshuStart">住民税調整開始月</param>
    Public Function UpdateInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuDate As String, _
                               ByVal SeisanYearResultKbn As String, _
                               ByVal ChoseiKoumoku As Boolean, _
                               ByVal ChoseiHouhou As Boolean, _
                               ByVal NameKbn As Boolean, _
                               ByVal BukaCodeKbn As Boolean, _
                               ByVal SeibetsuKbn As Boolean, _
                               ByVal KojoTaishoKbn As Boolean, _
                               ByVal BirthdayKbn As Boolean, _
                               ByVal AddressKbn As Boolean, _
                               ByVal ShichosonKbn As Boolean, _
                               ByVal ZeigakuhyoKbn As Boolean, _
                               ByVal UserID As String, _
                               ByVal dt As DataTable, _
                               ByVal jyuminzeiChoshuStart As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal updateZeigaku As Boolean = True) As Integer

        ' For each row of dt, up to three steps run on one parameter collection: an UPDATE of
        ' M_NkyShainInfo; then, when ShichosonKbn is False, a count and an UPDATE of
        ' M_NkyShainJyuminzei; then, when updateZeigaku is True and the row's SeisanYearResultKbn
        ' equals the argument, one UPDATE of a pay or bonus item. Each Boolean Kbn argument works
        ' the other way round from its name: True keeps the stored value, False writes the row's
        ' value.
        Dim res As Integer = 0
        ' result holds the row count of the last statement run for the current row, and only that
        ' value is added to res per row.
        Dim result As Integer = 0
        Dim sql As String
        Dim sb As StringBuilder
        Dim param As ParameterCollection

        Try
            ' dt must hold every column read below by name, or the DataRow indexer throws;
            ' ShainMyNumberID is the only column checked with Contains first. With zero rows
            ' nothing runs and 0 is returned.
            For i As Integer = 0 To dt.Rows.Count - 1
                ' A new builder and parameter set for each row, so no clause or value carries over
                ' from the previous employee.
                param = New ParameterCollection
                sb = New StringBuilder
                sql = Nothing
                sb.Append("update M_NkyShainInfo  ")
                sb.Append("set  ")
                ' Each optional assignment ends with a comma. The SET list always closes with
                ' LastUpdateUserID and LastUpdateTime, so it stays valid even when every flag is
                ' True and only the audit columns change.
                If Not NameKbn Then
                    sb.Append("   ShainName = @ShainName,  ")
                    sb.Append("   ShainNameFurigana = @ShainNameFurigana,  ")
                End If
                If Not SeibetsuKbn Then
                    sb.Append("   Seibetsu = @Seibetsu,  ")
                End If
                If Not BirthdayKbn Then
                    sb.Append("   Birthday = @Birthday,  ")
                End If
                If Not AddressKbn Then
                    sb.Append("   ZipCode = @ZipCode,  ")
                    sb.Append("   Address1 = @Address1,  ")
                    sb.Append("   Address2 = @Address2,  ")
                End If
                If Not BukaCodeKbn Then
                    sb.Append("   BukaCode = @BukaCode,  ")
                End If
                If Not KojoTaishoKbn Then
                    sb.Append("   HonShogaiKbn = @HonShogaiKbn,  ")
                    sb.Append("   HonKafuKbn = @HonKafuKbn,  ")
                    sb.Append("   HonGakuseiKbn = @HonGakuseiKbn,  ")
                End If
                If Not ZeigakuhyoKbn Then
                    sb.Append("   ZeigakuhyoKbn = @ZeigakuhyoKbn,  ")
                End If
                ' The ID is written only when the column exists and NullReplace.NInt gives a
                ' nonzero value for it. The same test guards adding @ShainMyNumberID below, and
                ' the two must stay identical, or the text would name a parameter that was never
                ' added.
                If dt.Columns.Contains("ShainMyNumberID") Then
                    If Not NullReplace.NInt(dt.Rows(i)("ShainMyNumberID")) = 0 Then
                        sb.Append("   ShainMyNumberID = @ShainMyNumberID,  ")
                    End If
                End If
                sb.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                sb.Append("   LastUpdateTime = getdate()  ")
                sb.Append("from M_NkyShainInfo  ")
                sb.Append("where  ")
                sb.Append("   JimushoID = @JimushoID  ")
                sb.Append("   and NaibuID = @NaibuID  ")
                ' The target is the employee row valid on GyomuDate, found by ShainCode rather
                ' than KanriID.
                sb.Append("   and @GyomuDate between StartYmd and EndYmd  ")
                sb.Append("   and ShainCode = @ShainCode  ")

                sql = sb.ToString
                ' Values are added whether or not their column is in the SET list, because this
                ' collection is reused by the later statements for this row, which read
                ' @ShichosonCode, @ShotokuZeiGaku, @NenchoGaku and @ChoseiTsukiKaiResult from it.
                param.Add("@JimushoID", JimushoID)
                param.Add("@NaibuID", NaibuID)
                param.Add("@GyomuDate", GyomuDate)
                param.Add("@NameKbn", NameKbn)
                param.Add("@BukaCodeKbn", BukaCodeKbn)
                param.Add("@SeibetsuKbn", SeibetsuKbn)
                param.Add("@KojoTaishoKbn", KojoTaishoKbn)
                param.Add("@BirthdayKbn", BirthdayKbn)
                param.Add("@AddressKbn", AddressKbn)
                param.Add("@ShichosonKbn", ShichosonKbn)

                ' @ShainCode identifies the employee in every statement run for this row.
                param.Add("@ShainCode", dt.Rows(i)("ShainCode"))
                param.Add("@ShainName", dt.Rows(i)("ShainName"))
                param.Add("@ShainNameFurigana", dt.Rows(i)("ShainNameFurigana"))
                param.Add("@Seibetsu", dt.Rows(i)("Seibetsu"))
                param.Add("@Birthday", dt.Rows(i)("Birthday"))
                param.Add("@ZipCode", dt.Rows(i)("ZipCode"))
                param.Add("@Address1", dt.Rows(i)("Address1"))
                param.Add("@Address2", dt.Rows(i)("Address2"))
                param.Add("@BukaCode", dt.Rows(i)("BukaCode"))
                param.Add("@ShichosonCode", dt.Rows(i)("ShichosonCode"))
                param.Add("@HonShogaiKbn", dt.Rows(i)("HonShogaiKbn"))
                param.Add("@HonKafuKbn", dt.Rows(i)("HonKafuKbn"))
                param.Add("@HonGakuseiKbn", dt.Rows(i)("HonGakuseiKbn"))
                param.Add("@ZeigakuhyoKbn", dt.Rows(i)("ZeigakuhyoKbn"))
                param.Add("@SeisanYearResultKbn", dt.Rows(i)("SeisanYearResultKbn"))
                param.Add("@ChoseiTsukiResultKbn", dt.Rows(i)("ChoseiTsukiResultKbn"))
                param.Add("@ChoseiTsukiKaiResult", dt.Rows(i)("ChoseiTsukiKaiResult"))

                ' Both amounts go through NullReplace.NDec before binding, while the other row
                ' values are passed as they are.
                param.Add("@ShotokuZeiGaku", NullReplace.NDec(dt.Rows(i)("ShotokuZeiGaku")))
                param.Add("@NenchoGaku", NullReplace.NDec(dt.Rows(i)("NenchoGaku")))
                If dt.Columns.Contains("ShainMyNumberID") Then
                    If Not NullReplace.NInt(dt.Rows(i)("ShainMyNumberID")) = 0 Then
                        param.Add("@ShainMyNumberID", NullReplace.NDec(dt.Rows(i)("ShainMyNumberID")))
                    End If
                End If

                param.Add("@LastUpdateUserID", UserID)
                If con Is Nothing Then
                    ' Without con each statement runs through the overload that takes no
                    ' connection; with con all statements for all rows join trans.
                    result = ExecUpdate(sql, param, DataVersion)
                Else
                    result = ExecUpdate(con, trans, sql, param, DataVersion)
                End If
                '住民税個々コード変更区分であれば更新
                If Not ShichosonKbn Then
                    ' Counts the employee's resident-tax rows valid on GyomuDate whose
                    ' ShichosonCode already equals the row's code. That count picks which columns
                    ' the UPDATE below changes.
                    sb = New StringBuilder
                    sql = Nothing
                    '2017-07-18時期増加案件 Start

                    '存在確認
                    Dim jyuminzeSu As Integer = 0
                    sb.Append("SELECT COUNT(*) ")
                    sb.Append("FROM  M_NkyShainJyuminzei j")
                    sb.Append("   inner join M_NkyShainInfo s on  ")
                    sb.Append("	  		j.JimushoID = s.JimushoID and  ")
                    sb.Append("			j.NaibuID = s.NaibuID and  ")
                    sb.Append("			j.KanriID = s.KanriID and  ")
                    sb.Append("	        (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                    sb.Append("WHERE   ")
                    sb.Append("   j.JimushoID = @JimushoID  ")
                    sb.Append("   and j.NaibuID = @NaibuID  ")
                    sb.Append("   and @GyomuDate between j.StartYmd and j.EndYmd  ")
                    sb.Append("   and s.ShainCode = @ShainCode  ")
                    sb.Append("   and j.ShichosonCode = @ShichosonCode  ")
                    sql = sb.ToString()
                    If con Is Nothing Then
                        jyuminzeSu = DirectCast(ExecScalar(sql, param, DataVersion), Integer)
                    Else
                        jyuminzeSu = DirectCast(ExecScalar(con, trans, sql, param, DataVersion), Integer)
                    End If
                    sb = New StringBuilder
                    sql = Nothing

                    sb.Append("update M_NkyShainJyuminzei  ")
                    sb.Append("set  ")
                    ' A count of 0 means the code differs: the new code is stored as
                    ' ShichosonCodeAfter6 with ShichosonCodeChangeKbn 1, and ShichosonCode stays
                    ' as it was. A match writes ShichosonCode, sets the change flag to '0' and
                    ' clears both After6 columns. For example, stored code A and row code B give
                    ' count 0, so A stays and B goes to ShichosonCodeAfter6, which SelectInfo then
                    ' reports through its CASE.
                    If 0 = jyuminzeSu Then
                        sb.Append("    ShichosonCodeAfter6 = @ShichosonCode,  ")
                        sb.Append("   ShichosonCodeChangeKbn = 1,  ")
                    Else
                        'Update
                        sb.Append("   ShichosonCode = @ShichosonCode,  ")
                        sb.Append("   ShichosonCodeChangeKbn = '0',  ")
                        sb.Append("   ShichosonCodeAfter6 = NULL,  ")
                        sb.Append("   JyuminzeiKojinCodeAfter6 = NULL,  ")
                    End If
                    sb.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                    sb.Append("   LastUpdateTime = getdate()  ")
                    ' The join ties the resident-tax row to the employee by KanriID, limits both
                    ' to rows valid on GyomuDate and finds the employee by ShainCode, as the first
                    ' UPDATE does.
                    sb.Append("from M_NkyShainJyuminzei j  ")
                    sb.Append("   inner join M_NkyShainInfo s on  ")
                    sb.Append("	  		j.JimushoID = s.JimushoID and  ")
                    sb.Append("			j.NaibuID = s.NaibuID and  ")
                    sb.Append("			j.KanriID = s.KanriID and  ")
                    sb.Append("	        (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                    sb.Append("where  ")
                    sb.Append("   j.JimushoID = @JimushoID  ")
                    sb.Append("   and j.NaibuID = @NaibuID  ")
                    sb.Append("   and @GyomuDate between j.StartYmd and j.EndYmd  ")
                    sb.Append("   and s.ShainCode = @ShainCode  ")
                    '2017-07-18時期増加案件 End

                    sql = sb.ToString
                    If con Is Nothing Then
                        result = ExecUpdate(sql, param, DataVersion)
                    Else
                        result = ExecUpdate(con, trans, sql, param, DataVersion)
                    End If
                End If

                ' ChoseiKoumoku picks the tables: False writes @ShotokuZeiGaku into KoumokuID 7
                ' rows of T_NkyKyuyoMeisaiKojo or T_NkyShoyoMeisaiKojo, and True writes
                ' @NenchoGaku into KoumokuZokuseiCode 001 rows of the matching Sonota table. A
                ' ChoseiTsukiResultKbn of "0" targets the Kyuyo tables, and any other value
                ' targets the Shoyo tables. A DBNull in SeisanYearResultKbn or
                ' ChoseiTsukiResultKbn makes CStr throw.
                If updateZeigaku AndAlso _
                   CStr(dt.Rows(i)("SeisanYearResultKbn")).Equals(SeisanYearResultKbn) Then
                    If Not ChoseiKoumoku Then
                        If CStr(dt.Rows(i)("ChoseiTsukiResultKbn")) = "0" Then
                            'UPdate T_NkyKyuyoMeisaiKojo
                            sb = New StringBuilder
                            sql = Nothing
                            sb.Append("update T_NkyKyuyoMeisaiKojo  ")
                            sb.Append("set  ")
                            ' ChoseiHouhou True replaces KoumokuSetteichi and False adds to it.
                            ' For example, a stored 5000 with @ShotokuZeiGaku of -1200 becomes
                            ' -1200 when replacing and 3800 when adding. KoumokuSetteichiKbn is
                            ' set to 1 in both cases.
                            If ChoseiHouhou Then
                                sb.Append("   KoumokuSetteichi = @ShotokuZeiGaku,  ")
                            Else
                                sb.Append("   KoumokuSetteichi = KoumokuSetteichi + @ShotokuZeiGaku,  ")
                            End If
                            sb.Append("   KoumokuSetteichiKbn = 1,  ")
                            sb.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                            sb.Append("   LastUpdateTime = getdate()  ")
                            sb.Append("from T_NkyKyuyoMeisaiKojo kk  ")
                            sb.Append("   inner join M_NkyShainInfo s on  ")
                            sb.Append("	  		kk.JimushoID = s.JimushoID and  ")
                            sb.Append("			kk.NaibuID = s.NaibuID and  ")
                            sb.Append("			kk.KanriID = s.KanriID and  ")
                            sb.Append("	        (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                            sb.Append("   inner join T_NkyKyuyoMeisai km on  ")
                            sb.Append("	  		kk.JimushoID = km.JimushoID and  ")
                            sb.Append("			kk.NaibuID = km.NaibuID and  ")
                            sb.Append("			kk.Tsuki = km.Tsuki and  ")
                            sb.Append("			kk.Kai = km.Kai and  ")
                            sb.Append("			kk.KanriID = km.KanriID  ")
                            sb.Append("where  ")
                            sb.Append("   kk.JimushoID = @JimushoID  ")
                            sb.Append("   and kk.NaibuID = @NaibuID  ")
                            sb.Append("   and kk.KoumokuID = 7  ")
                            sb.Append("   and s.ShainCode = @ShainCode  ")
                            ' Kyuyo rows are matched on Tsuki against @ChoseiTsukiKaiResult. Rows
                            ' whose T_NkyKyuyoMeisai header has LockFlg other than 0 are left
                            ' alone, and no date range limits the item row itself, only the
                            ' employee join.
                            sb.Append("   and kk.tsuki = @ChoseiTsukiKaiResult  ")
                            sb.Append("   and km.LockFlg = 0  ")

                            sql = sb.ToString
                            If con Is Nothing Then
                                result = ExecUpdate(sql, param, DataVersion)
                            Else
                                result = ExecUpdate(con, trans, sql, param, DataVersion)
                            End If
                        Else
                            'UPdate T_NkyShoyoMeisaiKojo
                            sb = New StringBuilder
                            sql = Nothing
                            sb.Append("update T_NkyShoyoMeisaiKojo  ")
                            sb.Append("set  ")
                            If ChoseiHouhou Then
                                sb.Append("   KoumokuSetteichi = @ShotokuZeiGaku,  ")
                            Else
                                sb.Append("   KoumokuSetteichi = KoumokuSetteichi + @ShotokuZeiGaku,  ")
                            End If
                            sb.Append("   KoumokuSetteichiKbn = 1,  ")
                            sb.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                            sb.Append("   LastUpdateTime = getdate()  ")
                            sb.Append("from T_NkyShoyoMeisaiKojo sk  ")
                            sb.Append("   inner join M_NkyShainInfo s on  ")
                            sb.Append("	  		sk.JimushoID = s.JimushoID and  ")
                            sb.Append("			sk.NaibuID = s.NaibuID and  ")
                            sb.Append("			sk.KanriID = s.KanriID and  ")
                            sb.Append("	        (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                            sb.Append("   inner join T_NkyShoyoMeisai sm on  ")
                            sb.Append("	  		sk.JimushoID = sm.JimushoID and  ")
                            sb.Append("			sk.NaibuID = sm.NaibuID and  ")
                            sb.Append("			sk.Tsuki = sm.Tsuki and  ")
                            sb.Append("			sk.Kai = sm.Kai and  ")
                            sb.Append("			sk.KanriID = sm.KanriID  ")
                            sb.Append("where  ")
                            sb.Append("   sk.JimushoID = @JimushoID  ")
                            sb.Append("   and sk.NaibuID = @NaibuID  ")
                            sb.Append("   and sk.KoumokuID = 7  ")
                            sb.Append("   and s.ShainCode = @ShainCode  ")
                            ' Shoyo rows match the same parameter on Kai instead of Tsuki, again
                            ' only under an unlocked header.
                            sb.Append("   and sk.Kai = @ChoseiTsukiKaiResult  ")
                            sb.Append("   and sm.LockFlg = 0  ")

                            sql = sb.ToString
                            If con Is Nothing Then
                                result = ExecUpdate(sql, param, DataVersion)
                            Else
                                result = ExecUpdate(con, trans, sql, param, DataVersion)
                            End If
                        End If

                    Else
                        If CStr(dt.Rows(i)("ChoseiTsukiResultKbn")) = "0" Then
                            'UPdate T_NkyKyuyoMeisaiSonota 
                            sb = New StringBuilder
                            sql = Nothing
                            sb.Append("update T_NkyKyuyoMeisaiSonota ")
                            sb.Append("set  ")
                            ' Same replace-or-add choice, this time with @NenchoGaku. Unlike the
                            ' Kojo branches, KoumokuSetteichiKbn is not changed here.
                            If ChoseiHouhou Then
                                sb.Append("   KoumokuSetteichi = @NenchoGaku,  ")
                            Else
                                sb.Append("   KoumokuSetteichi = KoumokuSetteichi + @NenchoGaku,  ")
                            End If
                            sb.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                            sb.Append("   LastUpdateTime = getdate()  ")
                            sb.Append("from T_NkyKyuyoMeisaiSonota ks  ")
                            sb.Append("   inner join M_NkyShainInfo s on  ")
                            sb.Append("	  		ks.JimushoID = s.JimushoID and  ")
                            sb.Append("			ks.NaibuID = s.NaibuID and  ")
                            sb.Append("			ks.KanriID = s.KanriID and  ")
                            sb.Append("	        (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                            sb.Append("   inner join T_NkyKyuyoMeisai km on  ")
                            sb.Append("	  		ks.JimushoID = km.JimushoID and  ")
                            sb.Append("			ks.NaibuID = km.NaibuID and  ")
                            sb.Append("			ks.Tsuki = km.Tsuki and  ")
                            sb.Append("			ks.Kai = km.Kai and  ")
                            sb.Append("			ks.KanriID = km.KanriID  ")
                            sb.Append("where  ")
                            sb.Append("   ks.JimushoID = @JimushoID  ")
                            sb.Append("   and ks.NaibuID = @NaibuID  ")
                            ' All rows with this KoumokuZokuseiCode for the employee and period
                            ' are changed, not only one item.
                            sb.Append("   and ks.KoumokuZokuseiCode = 001 ")
                            sb.Append("   and s.ShainCode = @ShainCode  ")
                            sb.Append("   and ks.tsuki = @ChoseiTsukiKaiResult  ")
                            sb.Append("   and km.LockFlg = 0  ")
                            sql = sb.ToString
                            If con Is Nothing Then
                                result = ExecUpdate(sql, param, DataVersion)
                            Else
                                result = ExecUpdate(con, trans, sql, param, DataVersion)
                            End If
                        Else
                            'UPdate T_NkyShoyoMeisaiSonota
                            sb = New StringBuilder
                            sql = Nothing
                            sb.Append("update T_NkyShoyoMeisaiSonota  ")
                            sb.Append("set  ")
                            If ChoseiHouhou Then
                                sb.Append("   KoumokuSetteichi = @NenchoGaku,  ")
                            Else
                                sb.Append("   KoumokuSetteichi = KoumokuSetteichi + @NenchoGaku,  ")
                            End If
                            sb.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                            sb.Append("   LastUpdateTime = getdate()  ")
                            sb.Append("from T_NkyShoyoMeisaiSonota ss  ")
                            sb.Append("   inner join M_NkyShainInfo s on  ")
                            sb.Append("	  		ss.JimushoID = s.JimushoID and  ")
                            sb.Append("			ss.NaibuID = s.NaibuID and  ")
                            sb.Append("			ss.KanriID = s.KanriID and  ")
                            sb.Append("	        (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                            sb.Append("   inner join T_NkyShoyoMeisai sm on  ")
                            sb.Append("	  		ss.JimushoID = sm.JimushoID and  ")
                            sb.Append("			ss.NaibuID = sm.NaibuID and  ")
                            sb.Append("			ss.Tsuki = sm.Tsuki and  ")
                            sb.Append("			ss.Kai = sm.Kai and  ")
                            sb.Append("			ss.KanriID = sm.KanriID  ")
                            sb.Append("where  ")
                            sb.Append("   ss.JimushoID = @JimushoID  ")
                            sb.Append("   and ss.NaibuID = @NaibuID  ")
                            ' Same attribute filter as the Kyuyo branch; only the period column
                            ' used differs.
                            sb.Append("   and ss.KoumokuZokuseiCode = 001  ")
                            sb.Append("   and s.ShainCode = @ShainCode  ")
                            sb.Append("   and ss.Kai = @ChoseiTsukiKaiResult  ")
                            sb.Append("   and sm.LockFlg = 0  ")

                            sql = sb.ToString
                            If con Is Nothing Then
                                result = ExecUpdate(sql, param, DataVersion)
                            Else
                                result = ExecUpdate(con, trans, sql, param, DataVersion)
                            End If
                        End If
                    End If
                End If

                ' Adds the count of whichever statement ran last for this row: the pay-item UPDATE
                ' if it ran, otherwise the resident-tax UPDATE, otherwise the employee UPDATE.
                res = res + result
            Next

            Return res
        Finally
            ' Only clears the local references. Nothing is committed or rolled back in this
            ' method, so with con the caller's transaction decides whether earlier rows' changes
            ' remain after an exception.
            sql = Nothing
            sb = Nothing
            param = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 年調連動対象区分を更新する
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="nenchoRendoTaishoKbn">年調連動対象区分</param>
    ''' <param name="kanriIDList">管理IDリスト</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="dataVersion">データバージョン</param>
    Public Function UpdateNenchoRendoTaishoKbn(ByVal jimushoID As String, _
                                               ByVal naibuID As Integer, _
                                               ByVal nenchoRendoTaishoKbn As Boolean, _
                                               ByVal kanriIDList As List(Of Integer), _
                                               Optional ByVal con As SqlConnection = Nothing, _
                                               Optional ByVal trans As SqlTransaction = Nothing, _
                                               Optional ByVal dataVersion As Integer = 0, _
                                               Optional ByVal userID As String = "") As Integer
        ' Sets NenchoRendoTaishoKbn on employee rows. With an empty list, every row for the
        ' office and NaibuID is changed across all periods. Otherwise only the listed KanriIDs
        ' are changed, also across all periods.
        ' The temp table below lives only in one session, so without the caller's connection
        ' every step runs on one connection of its own.
        If con Is Nothing Then
            ' The recursive call always passes a connection, so the code below runs with con set
            ' and trans Nothing.
            Return OnOwnConnection(Function(ownCon) UpdateNenchoRendoTaishoKbn(jimushoID, naibuID, nenchoRendoTaishoKbn, kanriIDList, ownCon, Nothing, dataVersion, userID))
        End If
        Dim sb As New StringBuilder
        Dim param As New ParameterCollection

        ' kanriIDList must not be Nothing, since Count is read here. Each ID becomes one row of
        ' JimushoID, NaibuID and KanriID in an in-memory table, so three IDs give three rows that
        ' all carry the same office and NaibuID.
        If 0 < kanriIDList.Count Then
            Dim ds As New DataSet
            ds.Tables.Add("updateShain")
            With ds.Tables("updateShain")
                .Columns.Add("JimushoID", GetType(String))
                .Columns.Add("NaibuID", GetType(Integer))
                .Columns.Add("KanriID", GetType(Integer))
            End With
            kanriIDList.ForEach(Sub(kanriID) ds.Tables("updateShain").Rows.Add(jimushoID, naibuID, kanriID))

            ' Drops any #updateShain left in this session, then creates it empty, with the three
            ' column types copied from M_NkyShainInfo by SELECT TOP 0 INTO.
            sb.Append("IF OBJECT_ID('tempdb..#updateShain') IS NOT NULL DROP TABLE #updateShain; ")
            sb.Append("SELECT TOP 0 JimushoID, NaibuID, KanriID INTO #updateShain FROM M_NkyShainInfo ")

            ' ExecScalar is used here only to run the batch; its return value is ignored.
            ExecScalar(con, trans, sb.ToString(), New ParameterCollection, dataVersion)

            ' ExecInsert gets the in-memory table and the temp table name on the same connection
            ' and transaction, so the UPDATE below can see the rows.
            ExecInsert(ds, "updateShain", "#updateShain", con, trans, 0)

            ' Empties the builder so the UPDATE text starts from scratch.
            sb.Remove(0, sb.Length)
        End If

        ' Both branches share this SET part; only the WHERE differs.
        sb.Append("UPDATE M_NkyShainInfo ")
        sb.Append("SET    NenchoRendoTaishoKbn = @NenchoRendoTaishoKbn, ")
        sb.Append("       LastUpdateUserID = @UserID, ")
        sb.Append("       LastUpdateTime = GetDate() ")

        If 0 < kanriIDList.Count Then
            ' EXISTS updates each matching employee row once, even if an ID appears twice in the
            ' list. Office and NaibuID come from the temp table rows, so no parameters are needed
            ' for them here.
            sb.Append("WHERE EXISTS ( ")
            sb.Append("SELECT * ")
            sb.Append("FROM   #updateShain ")
            sb.Append("WHERE  M_NkyShainInfo.JimushoID = #updateShain.JimushoID ")
            sb.Append("AND    M_NkyShainInfo.NaibuID   = #updateShain.NaibuID ")
            sb.Append("AND    M_NkyShainInfo.KanriID   = #updateShain.KanriID ")
            sb.Append(") ")
        Else
            ' Empty list: every row of the office and NaibuID. Only this branch binds @JimushoID
            ' and @NaibuID.
            sb.Append("WHERE  JimushoID = @JimushoID ")
            sb.Append("AND    NaibuID   = @NaibuID ")

            param.Add("@JimushoID", jimushoID)
            param.Add("@NaibuID", naibuID)
        End If

        param.Add("@NenchoRendoTaishoKbn", nenchoRendoTaishoKbn)
        param.Add("@UserID", userID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, param, dataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, param, dataVersion)
        End If
    End Function

End Class
