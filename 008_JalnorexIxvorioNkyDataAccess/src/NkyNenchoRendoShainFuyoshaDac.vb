' Reads every employee record valid on a business date together with that employee's dependents
' from M_NkyShainFuyosha, and writes edited dependent values back. SelectInfo builds a SELECT with
' optional filters and runs it through the inherited ExecSelect, with GetDataSet supplying the
' typed dataset to fill. It then rewrites the cohabitation code in each returned row. UpdateInfo
' issues one UPDATE per row of the caller's DataTable, finds the dependent by FuyoID and employee
' code, and adds up what ExecUpdate returns. Both methods use the caller's connection and
' transaction when a connection is passed, and otherwise call the overloads that take neither.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data


<ClassVersionAttribute("11.3.0")> _
Public Class NkyNenchoRendoShainFuyoshaDac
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
    ''' <para>年調連動社員扶養親族パラメータデータセット</para>
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 新規作成　2011/02/08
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

        ' ret is replaced by the ExecSelect result in both branches below, so this empty DataSet
        ' is never returned as it is.
        Dim ret As New DataSet

        Dim paramList As New DacBase.ParameterCollection

        'SQL文の設定
        Dim sb As New StringBuilder
        ' The left join keeps every employee that matches the WHERE clause. An employee with no
        ' dependent valid on GyomuDate still gives one row, with NULL in all f columns.
        sb.Append("select  ")
        sb.Append("     s.ShainCode      as ShainCode,  ")
        sb.Append("     f.FuyoID         as MeisaiID,  ")
        sb.Append("     f.FuyoName       as FuyoName,  ")
        ' Each CASE returns NULL whenever FuyoName is NULL, so a dependent stored without a name
        ' also yields NULL for these attributes. FuyoID and FuyoMyNumberID are selected without
        ' this guard.
        sb.Append("   case  ")
        sb.Append("     when (f.FuyoName)Is NULL then NULL  ")
        sb.Append("     else f.FuyoNameFurigana  ")
        sb.Append("   end as FuyoNameFurigana,  ")
        sb.Append("   case  ")
        sb.Append("     when (f.FuyoName)Is NULL then NULL  ")
        sb.Append("     else f.FuyoZokugara  ")
        sb.Append("   end as FuyoZokugara,  ")
        sb.Append("   case  ")
        sb.Append("     when (f.FuyoName)Is NULL then NULL  ")
        sb.Append("     else f.FuyoBirthday  ")
        sb.Append("   end as FuyoBirthday,  ")
        sb.Append("   case  ")
        sb.Append("     when (f.FuyoName)Is NULL then NULL  ")
        sb.Append("     else f.FuyoKbn  ")
        sb.Append("   end as FuyoAutoKbn,  ")
        sb.Append("   case  ")
        sb.Append("     when (f.FuyoName)Is NULL then NULL  ")
        sb.Append("     else f.FuyoDokyoKbn  ")
        sb.Append("   end as FuyoDokyoKbn,  ")
        sb.Append("   case  ")
        sb.Append("     when (f.FuyoName)Is NULL then NULL  ")
        sb.Append("     else f.FuyoShogaiKbn  ")
        sb.Append("   end as FuyoShogaiKbn,  ")
        sb.Append("     f.FuyoMyNumberID as FuyoMyNumberID,  ")
        sb.Append("   case  ")
        sb.Append("     when (f.FuyoName)Is NULL then NULL  ")
        sb.Append("     else f.FuyoKokugaiFuyoKbn  ")
        sb.Append("   end as FuyoKokugaiFuyoKbn,  ")
        sb.Append("   case  ")
        sb.Append("     when (f.FuyoName)Is NULL then NULL  ")
        sb.Append("     else f.FuyoTokuteiSpecialKojoKbn  ")
        sb.Append("   end as FuyoTokuteiSpecialKojoKbn  ")
        sb.Append("from  ")
        sb.Append("		M_NkyShainInfo s ")
        sb.Append("   left join M_NkyShainFuyosha f on  ")
        sb.Append("	  		s.JimushoID = f.JimushoID and  ")
        sb.Append("			s.NaibuID = f.NaibuID and  ")
        sb.Append("			s.KanriID = f.KanriID and  ")
        ' The date test sits in the ON clause rather than in WHERE. Dependents outside their
        ' StartYmd–EndYmd range drop out of the join, but the employee is kept. BETWEEN includes
        ' both ends, so a dependent whose EndYmd equals GyomuDate is still joined.
        sb.Append("	        (@GyomuDate between f.StartYmd and f.EndYmd)  ")
        sb.Append("where  ")
        sb.Append("     s.JimushoID = @JimushoID and  ")
        sb.Append("     s.NaibuID = @NaibuID and  ")
        ' Only employee records whose own validity range contains GyomuDate are returned, and only
        ' for the given office and inner ID.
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
            ' Each code bound is added only when it is not empty, and both ends are inclusive.
            ' String.Empty.Equals returns False for Nothing, so a Nothing bound also adds its
            ' condition.
            sb.Append("   and @ShainFrom <= s.ShainCode  ")
        End If
        If Not String.Empty.Equals(ShainTo) Then
            sb.Append("   and s.ShainCode <= @ShainTo  ")
        End If

        '部課コード
        If Not String.Empty.Equals(BukaFrom) Then
            ' The department bounds work like the employee-code bounds and combine with them by
            ' AND. For example, a ShainFrom plus a BukaTo gives two extra conditions.
            sb.Append("   and @BukaFrom <= s.BukaCode  ")
        End If
        If Not String.Empty.Equals(BukaTo) Then
            sb.Append("   and s.BukaCode <= @BukaTo  ")
        End If

        ' The SQL text is final from here. The parameter block below must add exactly the optional
        ' placeholders appended above, using the same emptiness tests. Otherwise SQL Server
        ' rejects the command because a variable is not declared.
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
            ' GetDataSet is passed as a delegate, so the result is expected to be an
            ' NKyRendoFuyoshaMeisaiData. The DirectCast below throws if ExecSelect returns any
            ' other type.
            ret = ExecSelect(strSql, paramList, AddressOf GetDataSet, DataVersion)

        Else
            ' The caller's connection and transaction are passed on unchanged, so the read takes
            ' part in whatever work the caller has open on them.
            ret = ExecSelect(con, trans, strSql, paramList, AddressOf GetDataSet, DataVersion)
        End If

        ' FuyoDokyoKbn is rewritten in place in every returned row: "1" becomes "0", "2" becomes
        ' "1" and "3" becomes "2". Other values stay as they are. Select Case runs one branch per
        ' row, so a "2" turns into "1" and is not shifted again to "0".
        For Each dr As NKyRendoFuyoshaMeisaiData.C_NKyRendoFuyoshaMeisaiRow In DirectCast(ret, NKyRendoFuyoshaMeisaiData).C_NKyRendoFuyoshaMeisai
            Select Case dr.FuyoDokyoKbn
                Case "1"
                    dr.FuyoDokyoKbn = "0"
                Case "2"
                    dr.FuyoDokyoKbn = "1"
                Case "3"
                    dr.FuyoDokyoKbn = "2"
            End Select
        Next


        ' The typed dataset is returned as a DataSet, and callers read its C_NKyRendoFuyoshaMeisai
        ' table.
        Return ret

    End Function

    ''' <summary>
    ''' DataSetにDataTableをセットする
    ''' </summary>
    ''' <returns>DataSet</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 2011/02/08 新規作成
    ''' </history>
    Private Function GetDataSet() As DataSet
        ' This is the factory ExecSelect calls. CaseSensitive = True makes string comparisons in
        ' this dataset's Select filters and sorts case-sensitive.
        Dim ds As New NKyRendoFuyoshaMeisaiData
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
    ''' <param name="dt">年調連動社員扶養親族明細データテーブル</param>
    ''' <param name="con">接続</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>
    ''' <para>更新結果</para>
    ''' </returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 新規作成　2011/02/08
    ''' </history>
    Public Function UpdateInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuDate As String, _
                               ByVal UserID As String, _
                               ByVal dt As DataTable, _
                               Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As Integer

        ' This is a running total of ExecUpdate results over all rows. An empty dt skips the loop,
        ' and the method returns 0.
        Dim intUpdateCnt As Integer = 0
        Dim sb As StringBuilder
        Dim strSql As String
        Dim paramList As DacBase.ParameterCollection

        Try

            For rowcnt As Integer = 0 To dt.Rows.Count - 1

                ' A fresh parameter collection and StringBuilder are made for each row, so no
                ' clause or parameter from the previous row carries over.
                paramList = New DacBase.ParameterCollection

                'SQL文の設定
                sb = New StringBuilder
                strSql = Nothing

                '***社員扶養親族
                sb.Append("update M_NkyShainFuyosha  ")
                sb.Append("set  ")
                sb.Append("   FuyoName = @FuyoName,  ")

                ' An optional SET clause is written only when dt has that column, so a table
                ' without it leaves the stored column unchanged. Every optional clause ends in a
                ' comma, which is valid because the LastUpdateUserID clause always follows.
                If dt.Columns.Contains("FuyoNameFurigana") Then
                    sb.Append("   FuyoNameFurigana = @FuyoNameFurigana,  ")
                End If

                sb.Append("   FuyoZokugara = @FuyoZokugara,  ")
                sb.Append("   FuyoBirthday = @FuyoBirthday,  ")
                sb.Append("   FuyoKbn = @FuyoKbn,  ")
                sb.Append("   FuyoDokyoKbn = @FuyoDokyoKbn,  ")
                sb.Append("   FuyoShogaiKbn = @FuyoShogaiKbn,  ")

                If dt.Columns.Contains("FuyoMyNumberID") Then
                    ' A FuyoMyNumberID of 0 leaves the stored value unchanged. This test must
                    ' match the one in the parameter block so the clause and its parameter always
                    ' appear together.
                    If NInt(dt.Rows(rowcnt).Item("FuyoMyNumberID")) <> 0 Then
                        sb.Append("   FuyoMyNumberID = @FuyoMyNumberID,  ")
                    End If
                End If

                If dt.Columns.Contains("FuyoKokugaiFuyoKbn") Then
                    sb.Append("   FuyoKokugaiFuyoKbn = @FuyoKokugaiFuyoKbn,  ")
                End If

                ' The incoming TokushinGensenKbn column is written to the
                ' FuyoTokuteiSpecialKojoKbn column.
                If dt.Columns.Contains("TokushinGensenKbn") Then
                    sb.Append("   FuyoTokuteiSpecialKojoKbn = @TokushinGensenKbn,  ")
                End If

                sb.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                sb.Append("   LastUpdateTime = getdate()  ")
                ' This is T-SQL UPDATE…FROM. The join to M_NkyShainInfo through KanriID lets the
                ' dependent be found by employee code. The employee record must also be valid on
                ' GyomuDate.
                sb.Append("from M_NkyShainFuyosha f  ")
                sb.Append("   inner join M_NkyShainInfo s on  ")
                sb.Append("	     f.JimushoID = s.JimushoID and  ")
                sb.Append("		 f.NaibuID = s.NaibuID and  ")
                sb.Append("		 f.KanriID = s.KanriID and  ")
                sb.Append("		 (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                sb.Append("where  ")
                sb.Append("   f.JimushoID = @JimushoID  ")
                sb.Append("   and f.NaibuID = @NaibuID  ")
                ' FuyoID and ShainCode pick the dependent. The date test limits the update to the
                ' dependent record valid on GyomuDate, so records for other periods are not
                ' touched.
                sb.Append("   and f.FuyoID = @FuyoID  ")
                sb.Append("   and @GyomuDate between f.StartYmd and f.EndYmd  ")
                sb.Append("   and s.ShainCode = @ShainCode  ")

                ' When FuyoKokugaiFuyoKbn arrives as Boolean True, records whose stored value is
                ' '2' or '3' are excluded. Such a row is not updated at all and adds nothing to
                ' the count. When the value is False, is not Boolean, or the column is missing, no
                ' extra condition is added.
                If dt.Columns.Contains("FuyoKokugaiFuyoKbn") AndAlso TypeOf dt.Rows(rowcnt).Item("FuyoKokugaiFuyoKbn") Is Boolean AndAlso NBool(dt.Rows(rowcnt).Item("FuyoKokugaiFuyoKbn")) Then
                    sb.Append("   and f.FuyoKokugaiFuyoKbn <> '2'  ")
                    sb.Append("   and f.FuyoKokugaiFuyoKbn <> '3'  ")
                End If

                strSql = sb.ToString

                'パラメーター設定
                paramList.Add("@JimushoID", JimushoID)          '事務所ID
                paramList.Add("@NaibuID", NaibuID)              '事務所内部ID
                paramList.Add("@GyomuDate", GyomuDate)          '業務年月日
                paramList.Add("@ShainCode", dt.Rows(rowcnt).Item("ShainCode"))   '社員コード
                '扶養親族
                paramList.Add("@FuyoID", dt.Rows(rowcnt).Item("FuyoID"))     '扶養親族ID
                paramList.Add("@FuyoName", dt.Rows(rowcnt).Item("FuyoName"))    '扶養親族氏名
                If dt.Columns.Contains("FuyoNameFurigana") Then
                    paramList.Add("@FuyoNameFurigana", dt.Rows(rowcnt).Item("FuyoNameFurigana"))  '扶養親族氏名フリガナ
                End If

                paramList.Add("@FuyoZokugara", dt.Rows(rowcnt).Item("FuyoZokugara"))  '扶養親族続柄
                paramList.Add("@FuyoBirthday", dt.Rows(rowcnt).Item("FuyoBirthday"))  '扶養親族生年月日
                paramList.Add("@FuyoKbn", dt.Rows(rowcnt).Item("FuyoKbn"))        '扶養親族区分
                paramList.Add("@FuyoDokyoKbn", dt.Rows(rowcnt).Item("FuyoDokyoKbn"))   '扶養親族同居区分
                paramList.Add("@FuyoShogaiKbn", dt.Rows(rowcnt).Item("FuyoShogaiKbn"))  '扶養親族障害者区分

                If dt.Columns.Contains("FuyoMyNumberID") Then
                    If NInt(dt.Rows(rowcnt).Item("FuyoMyNumberID")) <> 0 Then
                        paramList.Add("@FuyoMyNumberID", dt.Rows(rowcnt).Item("FuyoMyNumberID"))  'マイナンバーID
                    End If
                End If

                ' Boolean values are turned into "1" or "0", and any other type is written as
                ' given. For example, True writes "1", but only onto stored records that are not
                ' already '2' or '3', because of the WHERE condition above.
                If dt.Columns.Contains("FuyoKokugaiFuyoKbn") Then
                    If TypeOf dt.Rows(rowcnt).Item("FuyoKokugaiFuyoKbn") Is Boolean Then
                        If NBool(dt.Rows(rowcnt).Item("FuyoKokugaiFuyoKbn")) Then
                            paramList.Add("@FuyoKokugaiFuyoKbn", "1")
                        Else
                            paramList.Add("@FuyoKokugaiFuyoKbn", "0")
                        End If
                    Else
                        paramList.Add("@FuyoKokugaiFuyoKbn", dt.Rows(rowcnt).Item("FuyoKokugaiFuyoKbn"))
                    End If
                End If

                If dt.Columns.Contains("TokushinGensenKbn") Then
                    paramList.Add("@TokushinGensenKbn", dt.Rows(rowcnt).Item("TokushinGensenKbn"))  '扶養親族特定特別控除区分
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

        End Try

    End Function

End Class
