' Builds the SQL tail for the social-insurance joining-date output query. addWhereSql turns the
' caller's selection settings and joining-date bounds into an ON clause for table B plus a WHERE
' clause on INfoA. addSortSql supplies the ORDER BY that follows it. Every clause uses named @
' parameters, so the query that runs this text must bind a value for each placeholder that was
' actually appended.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
''' <summary>
''' NkyShahoShutokuOutputDacを表すクラスです。
''' </summary>
''' <remarks>
''' NkyShahoShutokuOutputDacデータアクセスオブジェクト
''' </remarks>
Partial Public Class NkyShahoShutokuOutputDac
    Inherits DacBase
    ''' <summary>
    ''' Returns a DataSet holding one empty table named NkyShahoShutokuOutputTbl12 with no columns
    ''' or rows.
    ''' </summary>
    Private Function GetNkyShahoShutokuOutput12() As DataSet
        Dim resultSet As New DataSet
        resultSet.Tables.Add("NkyShahoShutokuOutputTbl12")
        Return resultSet
    End Function
    ''' <summary>
    ''' WHERE文を作成する
    ''' </summary>
    ''' <param name="commonInfo">共通情報</param>
    ''' <param name="dteTeishutsuBi">資格取得提出日</param>
    ''' <param name="dteShikakuBiFrom">資格取得日(From)</param>
    ''' <param name="dteShikakuBiTo">資格取得日(To)</param>
    ''' <returns>WHERE文</returns>
    ''' <remarks>
    ''' WHERE文を作成する
    ''' </remarks>
    Private Function addWhereSql(ByVal commonInfo As NkyCommonSelectCustomInfo, _
                         ByVal dteTeishutsuBi As String, _
                         ByVal dteShikakuBiFrom As String, _
                         ByVal dteShikakuBiTo As String) As String
        Dim sqlWhere As New StringBuilder

        ' The text opens with ON, so the caller must append it right after a join to a table
        ' aliased B, with INfoA already in the FROM. The join keeps only the B rows whose
        ' StartYmdKB–EndYmdKB range contains @GyomuDate.
        sqlWhere.Append(" ON ")
        sqlWhere.Append(" B.JimushoIDKB =INfoA.JimushoIDKA ")
        sqlWhere.Append(" AND B.NaibuIDKB = INfoA.NaibuIDKA ")
        sqlWhere.Append(" AND B.JigyoshoCodeKB = INfoA.JigyoshoCodeKA ")
        sqlWhere.Append(" AND @GyomuDate  BETWEEN B.StartYmdKB AND B.EndYmdKB ")

        sqlWhere.Append(" WHERE ")
        ' 事務所ID 
        sqlWhere.Append(" INfoA.JimushoIDKA = @JimushoID ")
        ' 内部ID 
        sqlWhere.Append(" AND INfoA.NaibuIDKA = @NaibuID ")
        ' Kobetsu is compared after NStr and TrimEnd. If it matches neither BY_RANGE nor
        ' BY_PERSON, only the office, internal-ID, business-date and joining-date filters apply.
        If BY_RANGE.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd()) Then
            'From
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoFrom).TrimEnd()) Then
                '事業所番号(事業所記号+番号)(From)
                sqlWhere.Append("   AND INfoA.JigyoshoCodeKA >= @JigyoshoCodeFrom ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.JigyoshoTo).TrimEnd()) Then
                '事業所番号(事業所記号+番号)(To)
                sqlWhere.Append("   AND INfoA.JigyoshoCodeKA <= @JigyoshoCodeTo ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeFrom).TrimEnd()) Then
                '部課コード(From)
                sqlWhere.Append("   AND INfoA.BukaCodeKA >= @BukaCodeFrom ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.BukaCodeTo).TrimEnd()) Then
                '部課コード(To)
                sqlWhere.Append("   AND INfoA.BukaCodeKA <= @BukaCodeTo ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainFrom).TrimEnd()) Then
                '社員(From)
                sqlWhere.Append("   AND INfoA.ShainCodeKA >= @ShainCodeFrom ")
            End If
            If Not String.Empty.Equals(NullReplace.NStr(commonInfo.ShainTo).TrimEnd()) Then
                '社員(To)
                sqlWhere.Append("   AND INfoA.ShainCodeKA <= @ShainCodeTo ")
            End If
        ElseIf BY_PERSON.Equals(NullReplace.NStr(commonInfo.Kobetsu).TrimEnd()) Then
            '社員組織内ID
            If commonInfo.SelectList.Length = 1 Then
                ' Placeholders are numbered by list index, so the caller must bind @KanriIDList0
                ' up to @KanriIDList(n-1) in SelectList order.
                sqlWhere.Append("   AND (INfoA.KanriIDKA = @KanriIDList" & NullReplace.NStr(0) & ")")
            Else
                sqlWhere.Append("AND (")
                ' For three entries this yields AND ( (KanriIDKA = @KanriIDList0) OR (…
                ' @KanriIDList1) OR (… @KanriIDList2) ).
                For idx As Integer = 0 To commonInfo.SelectList.Length - 1
                    ' The last entry gets no trailing OR, so the closing parenthesis follows a
                    ' complete condition.
                    If idx = commonInfo.SelectList.Length - 1 Then
                        sqlWhere.Append("   (INfoA.KanriIDKA = @KanriIDList" & NullReplace.NStr(idx) & ")")
                    Else
                        sqlWhere.Append("   (INfoA.KanriIDKA = @KanriIDList" & NullReplace.NStr(idx) & ") OR")
                    End If
                Next
                sqlWhere.Append(")")
            End If
        End If
        ' 業務日付
        sqlWhere.Append("   AND @GyomuDate BETWEEN INfoA.StartYmdKA AND INfoA.EndYmdKA ")

        '資格取得日(From)
        If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiFrom).TrimEnd()) Then
            ' CONVERT style 112 gives yyyyMMdd, so the date parameters must be eight
            ' characters in that form to compare correctly as strings. A row matches if either
            ' its health or its pension joining date meets the bound, or both bounds when To
            ' is also given.
            Dim kenpoTo As String = String.Empty
            Dim kounenTo As String = String.Empty
            ' If To is blank, kenpoTo and kounenTo stay empty, and each OR branch checks only >=
            ' @dteShikakuBiFrom.
            If Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd()) Then
                kenpoTo = " AND CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) <= @dteShikakuBiTo"
                kounenTo = " AND CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) <= @dteShikakuBiTo"
            End If
            sqlWhere.Append("   AND ((CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) >= @dteShikakuBiFrom" & kenpoTo & ") OR ")
            sqlWhere.Append("   (CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) >= @dteShikakuBiFrom" & kounenTo & ")) ")
        '資格取得日(To)
        ElseIf Not String.Empty.Equals(NullReplace.NStr(dteShikakuBiTo).TrimEnd()) Then
            ' This group is used only when From is blank. With both set, the From group
            ' checks both bounds on the same joining date.
            sqlWhere.Append("   AND ((CONVERT(CHAR(8), INfoA.KenpoShutokuYmdKA, 112) <= @dteShikakuBiTo) OR ")
            sqlWhere.Append("   (CONVERT(CHAR(8), INfoA.KounenShutokuYmdKA, 112) <= @dteShikakuBiTo)) ")
        End If
        ' The result holds only the ON and WHERE parts. Any ORDER BY from addSortSql must be
        ' appended after it.
        Return sqlWhere.ToString
    End Function
    ''' <summary>
    ''' ソートする内容を作成する
    ''' </summary>
    ''' <param name="sort">文書にソートする内容を作成する</param>
    ''' <returns>文書にソートする内容を作成する</returns>
    ''' <remarks>
    ''' 文書にソートする内容を作成する
    ''' </remarks>
    Private Function addSortSql(ByVal sort As Boolean) As String
        Dim sqlSort As New StringBuilder
        ' When sort is True, the office code becomes the second key, so rows are grouped by office
        ' before the health-insurance code. When it is False, rows from different offices mix
        ' under the same ResultKind and code order.
        If sort = True Then
            sqlSort.Append("   ORDER BY ResultKind ASC,INfoA.JigyoshoCodeKA ASC,IntKenpoCode ASC, BukaCodeKA ASC, ShainCodeKA ASC ")
        Else
            sqlSort.Append("   ORDER BY ResultKind ASC,IntKenpoCode ASC, BukaCodeKA ASC, ShainCodeKA ASC ")
        End If
        Return sqlSort.ToString()
    End Function

End Class
