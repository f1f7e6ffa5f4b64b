' Reads the salary and bonus pay dates valid on the business date into an NKyRendoKyuyoDateData
' DataSet. Salary dates take their month as ShikyuDateID and bonus dates take round + 24, which
' keeps the IDs of the UNION ALL halves apart. Each date is split into two-digit month and day
' text. After the query, bonus names longer than 8 Shift_JIS bytes are shortened in the returned
' rows.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>年調連動結果（給与賞与支給日インポート）情報テーブルからのDataAccess処理クラス</summary>
<ClassVersion("1.0.41")> _
Public Class NkyNenchoRendoKyuyoShoyoShikyubiDac
    Inherits DacBase

#Region "年調連動結果（給与賞与支給日）データ取得SQL"

    ''' <summary>年調連動結果（給与賞与支給日インポート）情報テーブルからのSELECT文</summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務処理日付</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">SQLトランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>年調連動結果（給与賞与支給日）データセット</returns>
    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal GyomuDate As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                               ) As DataSet

        Dim dataSet As New DataSet
        Dim paramList As New ParameterCollection
        Dim sql As StringBuilder = New StringBuilder

        ' Only dates with ShikyuKbnID = 0 are read from both tables. Salary rows carry
        ' KyuyoShoyoKbn '0' and a NULL name, while bonus rows carry '1' and the bonus name. Style
        ' 112 gives yyyymmdd text, so characters 5–6 are the month and 7–8 the day.
        sql.Append("(select  ")
        sql.Append("     k.Tsuki      as ShikyuDateID,  ")
        sql.Append("     '0'      as KyuyoShoyoKbn,  ")
        sql.Append("     k.Tsuki      as KyuyoTsukiKaiKbn,  ")
        sql.Append("     substring(convert(varchar, k.Shikyubi, 112),5,2)      as ShikyuMonth,  ")
        sql.Append("     substring(convert(varchar, k.Shikyubi, 112),7,2)      as ShikyuDay,  ")
        sql.Append("     NULL      as ShikyuName  ")
        sql.Append("from  ")
        sql.Append("		M_NkyKyuyoShikyubi k ")
        sql.Append("where  ")
        sql.Append("     k.JimushoID = @JimushoID and  ")
        sql.Append("     k.NaibuID = @NaibuID and  ")
        sql.Append("     k.ShikyuKbnID = 0 and  ")
        sql.Append("	    (@GyomuDate between k.StartYmd and k.EndYmd)  ")
        sql.Append(" ) ")
        sql.Append("UNION ALL ")
        sql.Append("(select  ")
        ' Bonus round 1 becomes ShikyuDateID 25 and round 3 becomes 27, above the 1–12 range of
        ' the salary rows.
        sql.Append("     s.kai + 24      as ShikyuDateID,  ")
        sql.Append("     '1'      as KyuyoShoyoKbn,  ")
        sql.Append("     s.kai      as KyuyoTsukiKaiKbn,  ")
        sql.Append("     substring(convert(varchar, s.Shikyubi, 112),5,2)      as ShikyuMonth,  ")
        sql.Append("     substring(convert(varchar, s.Shikyubi, 112),7,2)      as ShikyuDay,  ")
        sql.Append("     s.ShoyoName      as ShikyuName  ")
        sql.Append("from  ")
        sql.Append("		M_NkyShoyoShikyubi s ")
        sql.Append("where  ")
        sql.Append("     s.JimushoID = @JimushoID and  ")
        sql.Append("     s.NaibuID = @NaibuID and  ")
        sql.Append("     s.ShikyuKbnID = 0 and  ")
        sql.Append("	    (@GyomuDate between s.StartYmd and s.EndYmd)  ")
        sql.Append(" ) ")

        Dim sqlSelect As String = sql.ToString

        ' パラメータの設定
        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)
        paramList.Add("@GyomuDate", GyomuDate)

        ' 取得したデータをデータセットに設定
        If con Is Nothing Then
            ' Without a connection, the base class runs the query alone; otherwise it uses the
            ' caller's connection and transaction. GetDataSet supplies the typed DataSet to be
            ' filled.
            dataSet = MyBase.ExecSelect(sqlSelect, paramList, AddressOf GetDataSet, DataVersion)
        Else
            dataSet = MyBase.ExecSelect(con, trans, sqlSelect, paramList, AddressOf GetDataSet, DataVersion)
        End If

        ' ９バイト以上の場合、8バイトにする
        Dim kyuyoShoyo As NKyRendoKyuyoDateData.C_NKyRendoKyuyoDateRow
        ' The DirectCast requires the returned DataSet to be an NKyRendoKyuyoDateData, the type
        ' GetDataSet creates. The trimming changes only the returned rows in memory and writes
        ' nothing back to the database. The KyuyoShoyoKbn check comes first, so the NULL names of
        ' salary rows are never read. For example, a name of five full-width characters counts as
        ' 10 Shift_JIS bytes and is passed to Strings.MidB2 from byte 1 for 8 bytes. A name of 8
        ' bytes or fewer is left as it is.
        For Each kyuyoShoyo In DirectCast(dataSet, NKyRendoKyuyoDateData).C_NKyRendoKyuyoDate
            If kyuyoShoyo.KyuyoShoyoKbn.Equals("1") = True Then
                If System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(kyuyoShoyo.ShikyuName) > 8 Then
                    kyuyoShoyo.ShikyuName = Strings.MidB2(kyuyoShoyo.ShikyuName, 1, 8).Value
                End If
            End If
        Next

        Return dataSet

    End Function
#End Region

#Region "【SvrDB】データセットを取得する関数"
    ' 【処理概要】データセットを取得する。
    ' 【引数】なし
    ' 【返値】データセット
    Private Function GetDataSet() As DataSet
        ' Case sensitivity makes sorting, searching and filtering on the pay-date table's string
        ' columns distinguish upper and lower case.
        Dim dataSet As New NKyRendoKyuyoDateData
        dataSet.CaseSensitive = True
        Return dataSet
    End Function
#End Region

End Class
