' Builds and runs one SELECT statement per employee key to gather the columns chosen on the
' processing-choice screen. CreateSelect turns each requested item into a column from one of five
' sources and, as it goes, records which sources are used in the mIsUse flags. CreateFrom reads
' those flags to add one join per used source, so it must run after CreateSelect, and CreateWhere
' limits the statement to a single employee key. SelectInfo builds the SQL text once and then
' binds each row of shainPKs to the placeholders. Every execution gets its dataset from
' GetNkyTextConvertShoriChoiceData, which lazily creates and then keeps returning the one dataset
' held in mDs.
Option Explicit On

Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 処理選択画面のDAC
''' </summary>
<ClassVersion("1.0.16")> _
Public Class NkyTextConvertShoriChoiceOutputDac
    Inherits DacBase

#Region "メンバ"

    '取得データ設定用
    Private mDs As NkyTextConvertShoriChoiceData

    'マスターデータ等を考慮するかのフラグ
    Private mIsUseShainMaster As Integer = 0
    ''' <summary>
    ''' Each of these flags starts at 0 and is set to 1 by CreateSelect when an item from its source
    ''' is requested. CreateFrom reads them to choose which joins to emit, and no code in this class
    ''' sets them back to 0.
    ''' </summary>
    Private mIsUseKyuyoMaster As Integer = 0
    Private mIsUseShoyoMaster As Integer = 0
    Private mIsUseKyuyoData As Integer = 0
    Private mIsUseShoyoData As Integer = 0

#End Region

#Region "プロパティ"

    ''' <summary> DataSetID取得 </summary>
    Public ReadOnly Property TypeDataSetId() As String
        Get
            ' The literal equals the name of the dataset type that
            ' GetNkyTextConvertShoriChoiceData creates.
            Return "NkyTextConvertShoriChoiceData"
        End Get
    End Property

#End Region

#Region "データ取得"

    Public Function SelectInfo(ByVal shainPKs As NkyShainInfoPKData.M_NkyShainInfoPKDataTable, ByVal GyomuYmd As String, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet

        Try
            Dim p As New DacBase.ParameterCollection
            Dim sql As StringBuilder = New StringBuilder

            'SELECT文
            sql.Append(Me.CreateSelect(params, items))
            ' CreateFrom has to be appended after CreateSelect has run, because the joins it emits
            ' depend on the flags that CreateSelect sets while it builds the column list.
            sql.Append(Me.CreateFrom(params))
            sql.Append(Me.CreateWhere())

            ' CreateWhere ends with a space, so this clause follows it cleanly. Because each
            ' execution covers only one employee, the ordering applies within that single query.
            sql.Append("order by M.ShainCode asc")

            'プレースホルダ設定
            p.Add("@JimushoID")
            ' The four key placeholders are registered here without values and filled for each row
            ' in the loop below. Only @GyomuYmd keeps the same value for every execution.
            p.Add("@NaibuID")
            p.Add("@KanriID")
            p.Add("@StartYmd")
            p.Add("@GyomuYmd", GyomuYmd)

            ' The SQL text is fixed from this point on and reused for every employee. Only the
            ' parameter values change between executions.
            Dim sqlstr As String = sql.ToString

            '読込行数分ループ
            For Each rp As NkyShainInfoPKData.M_NkyShainInfoPKRow In shainPKs
                ' When shainPKs is empty, no query runs and the callback is never invoked. mDs is
                ' then returned as Nothing, unless an earlier call on this instance already
                ' created it.
                With rp
                    p("@JimushoID").Value = .JimushoID
                    p("@NaibuID").Value = .NaibuID
                    p("@KanriID").Value = .KanriID
                    p("@StartYmd").Value = .StartYmd

                    'SQL実行
                    If con Is Nothing Then
                        ' With no caller connection, the overload without connection and
                        ' transaction is used. Otherwise the query runs on the caller's connection
                        ' and transaction. Both overloads pass the same callback, so every
                        ' employee's execution targets the one dataset in mDs.
                        Me.ExecSelect(sqlstr, p, AddressOf GetNkyTextConvertShoriChoiceData, DataVersion)
                    Else
                        Me.ExecSelect(con, trans, sqlstr, p, AddressOf GetNkyTextConvertShoriChoiceData, DataVersion)
                    End If
                End With
            Next

            'データセット返却
            Return mDs

        Finally

        End Try


    End Function

    ''' <summary>
    ''' Select 句の生成
    ''' </summary>
    Private Function CreateSelect(ByVal params As NkyTextConvertShoriChoiceParamData, ByVal items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable) As String

        Try
            Dim sql As StringBuilder = New StringBuilder
            Dim i, j As Integer

            sql.Append("select ")

            For Each tmprow As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemRow In items


                ' The first character of DataKoumokuKbn picks the source: 0 is the employee master
                ' (A), 1 and 2 are the two master functions (B01 and B02), 3 is monthly data (C)
                ' and 4 is per-round data (D). A code starting with any other character adds no
                ' column.
                Select Case tmprow.DataKoumokuKbn.Substring(0, 1)
                    Case "0"
                        mIsUseShainMaster = 1

                        If tmprow.DataSubKoumokuID <> 0 Then
                            ' The physical column name is built from the column and the sub-ID, so
                            ' column X with sub-ID 3 selects A.[X_3]. Any ] in the display name is
                            ' doubled so that it stays valid inside the bracketed alias.
                            sql.AppendFormat("A.{0} as [{1}],", QuoteIdentifier(String.Format("{0}_{1}", tmprow.DataKoumokuColumn, tmprow.DataSubKoumokuID)), tmprow.DataKoumokuName.Replace("]", "]]"))
                        Else
                            sql.AppendFormat("A.{0} as [{1}],", QuoteIdentifier(String.Format("{0}", tmprow.DataKoumokuColumn)), tmprow.DataKoumokuName.Replace("]", "]]"))
                        End If

                    Case "1"
                        mIsUseKyuyoMaster = 1
                        ' The physical column name is column_Kbn_ID. For example, column X with
                        ' Kbn 12 and ID 7 selects B01.[X_12_7].
                        sql.AppendFormat("B01.{0} as [{1}],", QuoteIdentifier(String.Format("{0}_{1}_{2}", tmprow.DataKoumokuColumn, tmprow.DataKoumokuKbn, tmprow.DataKoumokuID)), tmprow.DataKoumokuName.Replace("]", "]]"))

                    Case "2"
                        mIsUseShoyoMaster = 1
                        sql.AppendFormat("B02.{0} as [{1}],", QuoteIdentifier(String.Format("{0}_{1}_{2}", tmprow.DataKoumokuColumn, tmprow.DataKoumokuKbn, tmprow.DataKoumokuID)), tmprow.DataKoumokuName.Replace("]", "]]"))
                    Case "3"
                        mIsUseKyuyoData = 1
                        ' Emits one column per month from KyuyoMonthFrom to KyuyoMonthTo
                        ' inclusive; if From exceeds To, no column is added but the flag is still
                        ' set. The {0:00} format pads the table alias but the header uses {0}
                        ' unpadded, so month 4 gives C04.[...] as [Name(4月)].
                        For i = params.KyuyoMonthFrom To params.KyuyoMonthTo
                            ' Only the exact code 30 leaves the item ID out of the column name.
                            ' Every other code starting with 3 includes it.
                            If tmprow.DataKoumokuKbn.Equals("30") = True Then
                                sql.AppendFormat("C{0:00}.{1} as [{2}({0}月)],", i, QuoteIdentifier(String.Format("{0}_{1}", tmprow.DataKoumokuColumn, tmprow.DataKoumokuKbn)), tmprow.DataKoumokuName.Replace("]", "]]"))
                            Else
                                sql.AppendFormat("C{0:00}.{1} as [{2}({0}月)],", i, QuoteIdentifier(String.Format("{0}_{1}_{2}", tmprow.DataKoumokuColumn, tmprow.DataKoumokuKbn, tmprow.DataKoumokuID)), tmprow.DataKoumokuName.Replace("]", "]]"))
                            End If
                        Next
                    Case "4"
                        mIsUseShoyoData = 1
                        ' Uses the same scheme as the monthly columns, but over the rounds
                        ' ShoyoKaiFrom to ShoyoKaiTo, with alias D and the code 40 as the ID-less
                        ' case.
                        For j = params.ShoyoKaiFrom To params.ShoyoKaiTo
                            If tmprow.DataKoumokuKbn.Equals("40") = True Then
                                sql.AppendFormat("D{0:00}.{1} as [{2}({0}回)],", j, QuoteIdentifier(String.Format("{0}_{1}", tmprow.DataKoumokuColumn, tmprow.DataKoumokuKbn)), tmprow.DataKoumokuName.Replace("]", "]]"))
                            Else
                                sql.AppendFormat("D{0:00}.{1} as [{2}({0}回)],", j, QuoteIdentifier(String.Format("{0}_{1}_{2}", tmprow.DataKoumokuColumn, tmprow.DataKoumokuKbn, tmprow.DataKoumokuID)), tmprow.DataKoumokuName.Replace("]", "]]"))
                            End If
                        Next
                End Select
            Next
            ' Replaces the last character only when it is a comma, which removes the trailing
            ' separator. If no column was added, the text stays "select " and nothing is replaced.
            sql.Replace(",", " ", sql.Length - 1, 1)

            Return sql.ToString

        Finally

        End Try

    End Function

    ''' <summary>
    ''' From 句の生成
    ''' </summary>
    Private Function CreateFrom(ByVal params As NkyTextConvertShoriChoiceParamData) As String

        '共通部分を連結
        Try
            Dim sql As StringBuilder = New StringBuilder
            Dim i, j As Integer

            ' M is the employee table, which CreateWhere narrows to one key. Every join below is
            ' an inner join, so if any joined function returns no row for that employee, the query
            ' returns no row.
            sql.Append("from M_NkyShainInfo M with (nolock) ")

            'マスタ項目を使用
            If mIsUseShainMaster = 1 Then
                sql.Append("inner join ")
                ' Taking the top 1 row from each function keeps each join to at most one row, so
                ' the joins cannot multiply the employee row.
                sql.Append("(select top 1 * from UF_NkyTextConvertShainMaster(@JimushoID,@NaibuID,@KanriID,@StartYmd,@GyomuYmd)) A ")
                sql.Append("on A.JimushoID=M.JimushoID ")
                sql.Append("and A.NaibuID=M.NaibuID ")
                sql.Append("and A.KanriID=M.KanriID ")
                sql.Append("and A.StartYmd=M.StartYmd ")
            End If

            If mIsUseKyuyoMaster = 1 Then
                sql.Append("inner join ")
                sql.Append("(select top 1 * from UF_NkyTextConvertKyuyoMaster(@JimushoID,@NaibuID,@KanriID,@StartYmd,@GyomuYmd)) B01 ")
                sql.Append("on B01.JimushoID=M.JimushoID ")
                sql.Append("and B01.NaibuID=M.NaibuID ")
                sql.Append("and B01.KanriID=M.KanriID ")
                sql.Append("and B01.StartYmd=M.StartYmd ")
            End If

            If mIsUseShoyoMaster = 1 Then
                sql.Append("inner join ")
                sql.Append("(select top 1 * from UF_NkyTextConvertShoyoMaster(@JimushoID,@NaibuID,@KanriID,@StartYmd,@GyomuYmd)) B02 ")
                sql.Append("on B02.JimushoID=M.JimushoID ")
                sql.Append("and B02.NaibuID=M.NaibuID ")
                sql.Append("and B02.KanriID=M.KanriID ")
                sql.Append("and B02.StartYmd=M.StartYmd ")
            End If

            If mIsUseKyuyoData = 1 Then
                ' Each month gets its own join, and the month number is written into the SQL as a
                ' literal in place of @GyomuYmd. The aliases match the C columns from CreateSelect
                ' because both loops run over the same From..To range.
                For i = params.KyuyoMonthFrom To params.KyuyoMonthTo
                    sql.Append("inner join ")
                    sql.AppendFormat("(select top 1 * from UF_NkyTextConvertKyuyoData(@JimushoID,@NaibuID,@KanriID,@StartYmd,{0})) C{0:00} ", i)
                    sql.AppendFormat("on C{0:00}.JimushoID=M.JimushoID ", i)
                    sql.AppendFormat("and C{0:00}.NaibuID=M.NaibuID ", i)
                    sql.AppendFormat("and C{0:00}.KanriID=M.KanriID ", i)
                    sql.AppendFormat("and C{0:00}.StartYmd=M.StartYmd ", i)
                Next
            End If

            If mIsUseShoyoData = 1 Then
                For j = params.ShoyoKaiFrom To params.ShoyoKaiTo
                    sql.Append("inner join ")
                    ' Mirrors the monthly joins: the round number is the literal argument, and the
                    ' D aliases line up with CreateSelect's loop over ShoyoKaiFrom..ShoyoKaiTo.
                    sql.AppendFormat("(select top 1 * from UF_NkyTextConvertShoyoData(@JimushoID,@NaibuID,@KanriID,@StartYmd,{0})) D{0:00} ", j)
                    sql.AppendFormat("on D{0:00}.JimushoID=M.JimushoID ", j)
                    sql.AppendFormat("and D{0:00}.NaibuID=M.NaibuID ", j)
                    sql.AppendFormat("and D{0:00}.KanriID=M.KanriID ", j)
                    sql.AppendFormat("and D{0:00}.StartYmd=M.StartYmd ", j)
                Next
            End If

            Return sql.ToString

        Finally

        End Try
    End Function

    ''' <summary>
    ''' Where 句の生成
    ''' </summary>
    Private Function CreateWhere() As String

        'Where文連結
        Try
            Dim sql As StringBuilder = New StringBuilder

            ' Limits M to the single employee whose key SelectInfo binds before each execution.
            sql.Append("where M.JimushoID=@JimushoID ")
            sql.Append("and M.NaibuID=@NaibuID ")
            sql.Append("and M.KanriID=@KanriID ")
            sql.Append("and M.StartYmd=@StartYmd ")

            Return sql.ToString

        Finally

        End Try

    End Function

    ''' <summary>
    ''' 列名を区切り識別子として囲む
    ''' </summary>
    Private Function QuoteIdentifier(ByVal name As String) As String
        ' Doubling ] escapes it inside a bracketed identifier. For example, a]b becomes [a]]b].
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

#End Region

#Region "データセット取得"

    ''' <summary>
    ''' データセット取得メソッド
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GetNkyTextConvertShoriChoiceData() As DataSet

        ' The dataset is created on the first execution and then reused, so results from every
        ' execution through this instance reach the same dataset.
        If mDs Is Nothing = True Then
            mDs = New NkyTextConvertShoriChoiceData
            ' Makes string comparisons within the dataset's tables case sensitive.
            mDs.CaseSensitive = True
        End If

        Return mDs
    End Function

#End Region

End Class
