' Reads every employee record valid on a business date together with that employee's spouse record
' from M_NkyShainHaigusha, and writes edited spouse values back. SelectInfo builds a filtered
' SELECT and runs it with GetHaigusha supplying the typed dataset. It then rotates the HaiRojinKbn
' codes in the result. UpdateInfo first loads the office's spouse and employee tables through
' NkyShainHaigushaDac and NkyShainInfoDac. It uses them to decide, row by row, whether
' HaiDoitsuSeikeiKbn is written, then runs one UPDATE per DataTable row and adds up the ExecUpdate
' results.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data


<ClassVersionAttribute("11.3.0")> _
Public Class NkyNenchoRendoShainHaigushaDac
    Inherits DacBase


    ''' <summary>
    ''' 選択
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務年月日</param>
    ''' <param name="IkoShain">異動社員</param>
    ''' <param name="ShainFrom">社員コード（開始）</param>
    ''' <param name="ShainTo">社員コード（終了）</param>
    ''' <param name="BukaFrom">部課コード（開始）</param>
    ''' <param name="BukaTo">部課コード（終了）</param>
    ''' <param name="con">接続</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>
    ''' <para>年調連動社員配偶者パラメータデータセット</para>
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 新規作成　2011/02/17
    ''' </history>
    Public Function SelectInfo(ByVal JimushoID As String _
                             , ByVal NaibuID As Integer _
                             , ByVal GyomuDate As String _
                             , ByVal IkoShain As String _
                             , ByVal ShainFrom As String _
                             , ByVal ShainTo As String _
                             , ByVal BukaFrom As String _
                             , ByVal BukaTo As String _
                             , Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing _
                             , Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing _
                             , Optional ByVal DataVersion As Integer = 0 _
                             ) As DataSet


        ' ret is replaced by the ExecSelect result in both branches below.
        Dim ret As New DataSet

        Dim paramList As New DacBase.ParameterCollection

        'SQL文の設定
        Dim sb As New StringBuilder
        ' The left join keeps each matching employee even without a spouse record valid on
        ' GyomuDate. Such a row has NULL in all sg columns.
        sb.Append("select  ")
        sb.Append("     s.ShainCode,  ")
        sb.Append("     sg.HaiKbn,  ")
        sb.Append("     sg.HaiName,  ")
        sb.Append("     sg.HaiNameFurigana,  ")
        sb.Append("     sg.HaiBirthday,  ")
        sb.Append("     sg.HaiRojinKbn,  ")
        sb.Append("     sg.HaiShogaiKbn,  ")
        ' HaiKojoKbn is derived from two values. If HaiKbn is 0, the result is 0. Otherwise a
        ' stored '0' gives 1 and any other stored value gives 0. Example: HaiKbn 1 with '0' gives
        ' 1, and HaiKbn 1 with '1' gives 0. For an employee with no spouse record, HaiKbn is NULL,
        ' so both comparisons fail and the result is 0.
        sb.Append("     case when HaiKbn=0 then 0  ")
        sb.Append("     else case when sg.HaiKojoKbn='0' then 1 else 0 end  ")
        sb.Append("     end as HaiKojoKbn,  ")
        sb.Append("     sg.HaiMyNumberID,  ")
        sb.Append("     sg.HaiKokugaiFuyoKbn,  ")
        sb.Append("     sg.HaiDoitsuSeikeiKbn as DoitsuSeikeiHaigusha  ")
        sb.Append("from  ")
        sb.Append("		M_NkyShainInfo s ")
        sb.Append("   left join M_NkyShainHaigusha sg on  ")
        sb.Append("	  		s.JimushoID = sg.JimushoID and  ")
        sb.Append("			s.NaibuID = sg.NaibuID and  ")
        sb.Append("			s.KanriID = sg.KanriID and  ")
        ' The date test sits in ON, not WHERE, so spouse records outside their range drop out of
        ' the join without removing the employee. Both ends of BETWEEN are inclusive.
        sb.Append("			(@GyomuDate between sg.StartYmd and sg.EndYmd)  ")
        sb.Append("where  ")
        sb.Append("     s.JimushoID = @JimushoID and  ")
        sb.Append("     s.NaibuID = @NaibuID and  ")
        sb.Append("	    (@GyomuDate between s.StartYmd and s.EndYmd)  ")


        '異動社員の制御
        If IkoShain = "0" Then
            '全ての社員
        ElseIf IkoShain = "1" Then
            '現職社員のみ
            sb.Append("   and s.ShainStatus not in(3)  ")
        ElseIf IkoShain = "2" Then
            '退職社員のみ
            sb.Append("   and s.ShainStatus = 3  ")
        ElseIf IkoShain = "3" Then
            '年調連動対象者のみ
            sb.Append("   and s.NenchoRendoTaishoKbn = 1  ")
        End If


        '社員コード
        If Not String.Empty.Equals(ShainFrom) Then
            ' Each bound is added only when it is not empty, and both ends are inclusive. A
            ' Nothing bound is not equal to String.Empty, so it also adds its condition.
            sb.Append("   and @ShainFrom <= s.ShainCode  ")
        End If
        If Not String.Empty.Equals(ShainTo) Then
            sb.Append("   and s.ShainCode <= @ShainTo  ")
        End If

        '部課コード
        If Not String.Empty.Equals(BukaFrom) Then
            sb.Append("   and @BukaFrom <= s.BukaCode  ")
        End If
        If Not String.Empty.Equals(BukaTo) Then
            sb.Append("   and s.BukaCode <= @BukaTo  ")
        End If

        ' The parameter block below must add exactly the optional placeholders appended above,
        ' using the same tests. Otherwise SQL Server rejects the command because a variable is not
        ' declared.
        Dim strSql As String = sb.ToString

        'パラメーター設定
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

        'SQL文の実行
        If con Is Nothing Then
            ' GetHaigusha is passed as a delegate, so the result is expected to be an
            ' NKyRendoHaigushaData. The DirectCast below throws if ExecSelect returns any other
            ' type.
            ret = ExecSelect(strSql, paramList, AddressOf GetHaigusha, DataVersion)

        Else
            ret = ExecSelect(con, trans, strSql, paramList, AddressOf GetHaigusha, DataVersion)
        End If

        ' HaiRojinKbn is rotated in place: "0" becomes "1", "1" becomes "2" and "2" becomes "0".
        ' Other values stay as they are. Only one branch runs per row, so a "0" turns into "1" and
        ' is not moved on to "2".
        For Each dr As NKyRendoHaigushaData.C_NKyRendoHaigushaRow In DirectCast(ret, NKyRendoHaigushaData).C_NKyRendoHaigusha
            Select Case dr.HaiRojinKbn
                Case "0"
                    dr.HaiRojinKbn = "1"
                Case "1"
                    dr.HaiRojinKbn = "2"
                Case "2"
                    dr.HaiRojinKbn = "0"
            End Select
        Next

        Return ret

    End Function

    ''' <summary>
    ''' DataSetにDataTableをセットする
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 2011/02/17 新規作成
    ''' </history>
    Private Function GetHaigusha() As DataSet
        ' This is the factory ExecSelect calls. CaseSensitive = True makes string comparisons in
        ' this dataset's filters and sorts case-sensitive.
        Dim ds As New NKyRendoHaigushaData
        ds.CaseSensitive = True
        Return ds

    End Function

    ''' <summary>
    ''' 更新
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務年月日</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <param name="jigyoNendoYear">事業年度</param>
    ''' <param name="dt">年調連動社員配偶者データテーブル</param>
    ''' <param name="con">接続</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>
    ''' <para>更新結果</para>
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 新規作成　2011/02/17
    ''' </history>
    Public Function UpdateInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuDate As String, _
                               ByVal UserID As String, _
                               ByVal jigyoNendoYear As Integer, _
                               ByVal dt As DataTable, _
                               Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer

        ' This is a running total of ExecUpdate results. An empty dt skips the loop, and the
        ' method returns 0.
        Dim intUpdateCnt As Integer = 0
        Dim dsHaigushaKanri As DataSet
        Dim kanriID As Integer

        '社員個人の配偶者登録状況を取得
        Dim dtHaigushaKanri As New NkyShainHaigushaDac
        Dim dteHaigushaKanri = New NkyShainInfoDac
        ' Both lookups run once, before the loop, on the caller's connection and transaction.
        ' Every row is therefore judged against the data as it stood before this method's own
        ' updates.
        dsHaigushaKanri = dtHaigushaKanri.SelectInfo(JimushoID, NaibuID, con, trans, DataVersion)
        Dim dtsHaigushaKanri As DataSet = dteHaigushaKanri.SelectInfo(JimushoID, NaibuID, con, trans, DataVersion)

        Dim sb As StringBuilder
        Dim strSql As String
        Dim paramList As DacBase.ParameterCollection

        Try


            ' One UPDATE is built and run per row, with a fresh StringBuilder and parameter
            ' collection each time.
            For rowcnt As Integer = 0 To dt.Rows.Count - 1

                paramList = New DacBase.ParameterCollection

                'SQL文の設定
                sb = New StringBuilder
                strSql = Nothing
                ' kanriID is reset for each row, so an ID found for one employee is not reused for
                ' the next row.
                kanriID = 0

                '***社員配偶者
                sb.Append("update M_NkyShainHaigusha  ")
                sb.Append("set  ")
                sb.Append("   HaiKbn = @HaiKbn,  ")
                sb.Append("   HaiName = @HaiName,  ")

                ' An optional SET clause is written only when dt has that column, so a table
                ' without it leaves the stored column unchanged.
                If dt.Columns.Contains("HaiNameFurigana") Then
                    sb.Append("   HaiNameFurigana = @HaiNameFurigana,  ")
                End If

                sb.Append("   HaiBirthday = @HaiBirthday,  ")
                sb.Append("   HaiKojoKbn = @HaiKojoKbn,  ")
                sb.Append("   HaiRojinKbn = @HaiRojinKbn,  ")
                sb.Append("   HaiShogaiKbn = @HaiShogaiKbn,  ")

                If dt.Columns.Contains("HaiMyNumberID") Then
                    ' A HaiMyNumberID of 0 leaves the stored value unchanged. This test must match
                    ' the one in the parameter block.
                    If NInt(dt.Rows(rowcnt).Item("HaiMyNumberID")) <> 0 Then
                        sb.Append("   HaiMyNumberID = @HaiMyNumberID,  ")
                    End If
                End If

                If dt.Columns.Contains("HaiKokugaiFuyoKbn") Then
                    sb.Append("   HaiKokugaiFuyoKbn = @HaiKokugaiFuyoKbn,  ")
                End If

                sb.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                ' This clause has no trailing comma, which is why the HaiDoitsuSeikeiKbn clause
                ' below starts with one.
                sb.Append("   LastUpdateTime = getdate()  ")

                ' The employee code is looked up in the preloaded M_NkyShainInfo table.
                ' Apostrophes are doubled so the code stays a literal inside the DataTable.Select
                ' filter. If the column is missing or the code is not found, HaiDoitsuSeikeiKbn is
                ' not written.
                If dt.Columns.Contains("HaiDoitsuSeikeiKbn") AndAlso dtsHaigushaKanri.Tables("M_NkyShainInfo").Select("ShainCode = '" & NStr(dt.Rows(rowcnt).Item("ShainCode")).Replace("'", "''") & "'").Length <> 0 Then
                    ' KanriID is taken from the first matching employee row.
                    kanriID = NInt(dtsHaigushaKanri.Tables("M_NkyShainInfo").Select("ShainCode = '" & NStr(dt.Rows(rowcnt).Item("ShainCode")).Replace("'", "''") & "'")(0).Item("KanriID"))
                    ' dosei is True when the preloaded spouse table has a row with HaiKbn = 1 for
                    ' that KanriID.
                    Dim dosei As Boolean = NBool((dsHaigushaKanri.Tables("M_NkyShainHaigusha").Select("HaiKbn = 1 And KanriID = " & kanriID).Length > 0))

                    ' HaiDoitsuSeikeiKbn is skipped only when dosei is True and the incoming
                    ' HaiKbn is also True. Example: a stored HaiKbn of 1 with an incoming True
                    ' leaves the value unchanged, an incoming False writes it, and with no such
                    ' stored row it is always written.
                    If dosei Then
                        If NBool(dt.Rows(rowcnt).Item("HaiKbn")) Then
                        Else
                            sb.Append("   ,HaiDoitsuSeikeiKbn = @HaiDoitsuSeikeiKbn  ")
                        End If
                    Else
                        sb.Append("   ,HaiDoitsuSeikeiKbn = @HaiDoitsuSeikeiKbn  ")
                    End If
                End If

                ' The WHERE clause has no spouse ID, so every spouse record of that employee valid
                ' on GyomuDate is updated. The employee record must also be valid on that date.
                sb.Append("from M_NkyShainHaigusha h  ")
                sb.Append("   inner join M_NkyShainInfo s on  ")
                sb.Append("	     h.JimushoID = s.JimushoID and  ")
                sb.Append("		 h.NaibuID = s.NaibuID and  ")
                sb.Append("		 h.KanriID = s.KanriID and  ")
                sb.Append("		 (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                sb.Append("where  ")
                sb.Append("   h.JimushoID = @JimushoID  ")
                sb.Append("   and h.NaibuID = @NaibuID  ")
                sb.Append("   and @GyomuDate between h.StartYmd and h.EndYmd  ")
                sb.Append("   and s.ShainCode = @ShainCode  ")
                strSql = sb.ToString

                'パラメーター設定
                paramList.Add("@JimushoID", JimushoID)          '事務所ID
                paramList.Add("@NaibuID", NaibuID)              '事務所内部ID
                paramList.Add("@GyomuDate", GyomuDate)          '業務年月日
                paramList.Add("@ShainCode", dt.Rows(rowcnt).Item("ShainCode"))   '社員コード
                '配偶者
                paramList.Add("@HaiKbn", dt.Rows(rowcnt).Item("HaiKbn"))      '配偶者区分
                paramList.Add("@HaiName", dt.Rows(rowcnt).Item("HaiName"))     '配偶者氏名
                If dt.Columns.Contains("HaiNameFurigana") Then
                    paramList.Add("@HaiNameFurigana", dt.Rows(rowcnt).Item("HaiNameFurigana")) '配偶者氏名フリガナ
                End If
                paramList.Add("@HaiBirthday", dt.Rows(rowcnt).Item("HaiBirthday"))  '配偶者生年月日
                ' For business years from 2018 on, HaiGensenKojoKbn is written to HaiKojoKbn when
                ' the column exists. For 2017 or earlier, HaiKojoKbn is used even if
                ' HaiGensenKojoKbn is present.
                If dt.Columns.Contains("HaiGensenKojoKbn") AndAlso jigyoNendoYear > 2017 Then
                    paramList.Add("@HaiKojoKbn", dt.Rows(rowcnt).Item("HaiGensenKojoKbn"))   '配偶者控除区分
                Else
                    paramList.Add("@HaiKojoKbn", dt.Rows(rowcnt).Item("HaiKojoKbn"))   '配偶者控除区分
                End If
                paramList.Add("@HaiRojinKbn", dt.Rows(rowcnt).Item("HaiRojinKbn"))   '配偶者老人区分
                paramList.Add("@HaiShogaiKbn", dt.Rows(rowcnt).Item("HaiShogaiKbn"))  '配偶者障害者区分

                If dt.Columns.Contains("HaiMyNumberID") Then
                    If NInt(dt.Rows(rowcnt).Item("HaiMyNumberID")) <> 0 Then
                        paramList.Add("@HaiMyNumberID", dt.Rows(rowcnt).Item("HaiMyNumberID"))  '配偶者マイナンバー
                    End If
                End If

                If dt.Columns.Contains("HaiKokugaiFuyoKbn") Then
                    paramList.Add("@HaiKokugaiFuyoKbn", dt.Rows(rowcnt).Item("HaiKokugaiFuyoKbn")) '配偶者国外扶養区分
                End If

                ' This parameter is added whenever the column exists, including rows where the SET
                ' clause above was left out.
                If dt.Columns.Contains("HaiDoitsuSeikeiKbn") Then
                    paramList.Add("@HaiDoitsuSeikeiKbn", dt.Rows(rowcnt).Item("HaiDoitsuSeikeiKbn")) '配偶者同一生計区分
                End If
                paramList.Add("@LastUpdateUserID", UserID)  '変更者

                ' The value ExecUpdate returns for this row's statement is added to the total.
                If con Is Nothing Then
                    '更新SQL実行
                    intUpdateCnt = intUpdateCnt + ExecUpdate(strSql, paramList, DataVersion)
                Else
                    '更新SQL実行
                    intUpdateCnt = intUpdateCnt + ExecUpdate(con, trans, strSql, paramList, DataVersion)
                End If

            Next

            ' The Try has no Catch. An exception on any row reaches the caller after Finally runs,
            ' and this method does not undo updates already made for earlier rows.
            Return intUpdateCnt

        Finally
            strSql = Nothing
            sb = Nothing
            paramList = Nothing
            kanriID = 0
            dsHaigushaKanri = Nothing
            dtsHaigushaKanri = Nothing

        End Try

    End Function

End Class
