' Updates the dependant-count columns of M_NkyShainFuyoNinzu from a DataTable of per-employee
' values, running one UPDATE per row. Each row's ShainCode is resolved by joining M_NkyShainInfo
' to the employee record that is valid on the business date. Only the dependant-count row whose
' own validity period also covers that date is changed. The statements run either through the base
' class alone or on a connection and transaction the caller supplies, and the function returns the
' summed count of affected rows.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports System.Text
Imports System.Data.SqlClient

''' <summary>
''' 年調連動結果社員扶養人数DAC
''' </summary>
<ClassVersion("1.0.34")> _
Public Class NKyNenchoRendoShainFuyoNinzuDac
    Inherits DacBase


#Region "社員扶養人数情報(M_NkyShainFuyoNinzu)情報を更新する関数"
    ' 【処理概要】
    '   社員扶養人数情報(M_NkyShainFuyoNinzu)を更新する。
    ' 【引数】
    '   JimushoID：事務所ID
    '   NaibuID：内部ID
    '   GyomuDate：業務処理日付
    '   UserID：ユーザID
    '   con: DB接続情報
    '   trans: DBトランザクション情報
    ' 【返値】更新件数
    Public Function UpdateInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                ByVal GyomuDate As String, _
                                ByVal UserID As String, _
                                ByVal dt As DataTable, _
                                Optional ByVal con As SqlConnection = Nothing, _
                                Optional ByVal trans As SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0 _
                                ) As Integer
        ' Running total of the rows reported by each ExecUpdate call. It stays 0 when dt has no
        ' rows, because the loop body never runs.
        Dim cnt As Integer = 0
        Dim paramList As ParameterCollection
        Dim sql As StringBuilder
        Dim sqlUpdate As String

        Try
            ' The SQL text and parameter collection are rebuilt for every row, though only the
            ' parameter values differ between iterations.
            For i As Integer = 0 To dt.Rows.Count - 1
                paramList = New ParameterCollection
                sql = New StringBuilder
                sqlUpdate = Nothing

                sql.Append("update M_NkyShainFuyoNinzu  ")
                sql.Append("set  ")
                sql.Append("   FuyoTotal = @FuyoTotal,  ")
                sql.Append("   FuyoTotalKbn = @FuyoTotalKbn,  ")
                sql.Append("   FuyoTokuteisu = @FuyoTokuteisu,  ")
                sql.Append("   FuyoTokuteisuKbn = @FuyoTokuteisuKbn,  ")
                sql.Append("   FuyoRojinsu = @FuyoRojinsu,  ")
                sql.Append("   FuyoRojinsuKbn = @FuyoRojinsuKbn,  ")
                sql.Append("   FuyoRoshinsu = @FuyoRoshinsu,  ")
                sql.Append("   FuyoRoshinsuKbn = @FuyoRoshinsuKbn,  ")
                sql.Append("   FuyoRoshingaisu = @FuyoRoshingaisu,  ")
                sql.Append("   FuyoRoshingaisuKbn = @FuyoRoshingaisuKbn,  ")
                sql.Append("   FuyoShogaiTotal = @FuyoShogaiTotal,  ")
                sql.Append("   FuyoShogaiTotalKbn = @FuyoShogaiTotalKbn,  ")
                sql.Append("   FuyoShogaiTokuSu = @FuyoShogaiTokuSu,  ")
                sql.Append("   FuyoShogaiTokuSuKbn = @FuyoShogaiTokuSuKbn,  ")
                sql.Append("   FuyoShogaiDotokuSu = @FuyoShogaiDotokuSu,  ")
                sql.Append("   FuyoShogaiDotokuSuKbn = @FuyoShogaiDotokuSuKbn,  ")
                sql.Append("   LastUpdateUserID = @LastUpdateUserID,  ")
                sql.Append("   LastUpdateTime = getdate()  ")
                ' The join on JimushoID, NaibuID and KanriID ties each dependant-count row to its
                ' employee, which lets the ShainCode in the WHERE clause pick the row. Both the
                ' employee period and the dependant-count period must contain @GyomuDate. A
                ' ShainCode with no record valid on that date therefore updates nothing and adds 0
                ' to cnt instead of failing.
                sql.Append("from M_NkyShainFuyoNinzu f  ")
                sql.Append("   inner join M_NkyShainInfo s on  ")
                sql.Append("	     f.JimushoID = s.JimushoID and  ")
                sql.Append("		 f.NaibuID = s.NaibuID and  ")
                sql.Append("		 f.KanriID = s.KanriID And ")
                sql.Append("		 (@GyomuDate between s.StartYmd and s.EndYmd)  ")
                sql.Append("where  ")
                sql.Append("   f.JimushoID = @JimushoID  ")
                sql.Append("   and f.NaibuID = @NaibuID  ")
                sql.Append("   and @GyomuDate between f.StartYmd and f.EndYmd  ")
                sql.Append("   and s.ShainCode = @ShainCode  ")

                sqlUpdate = sql.ToString

                ' パラメータの設定
                paramList.Add("@JimushoID", JimushoID)
                paramList.Add("@NaibuID", NaibuID)
                paramList.Add("@GyomuDate", GyomuDate)
                ' Each column of the current DataTable row is passed as it is, so dt must contain
                ' every column named here. A missing column makes the indexer throw, and the
                ' method exits with the earlier rows' updates already issued.
                paramList.Add("@ShainCode", dt.Rows(i)("ShainCode"))
                paramList.Add("@FuyoTotal", dt.Rows(i)("FuyoTotal"))
                paramList.Add("@FuyoTotalKbn", dt.Rows(i)("FuyoTotalKbn"))
                paramList.Add("@FuyoTokuteisu", dt.Rows(i)("FuyoTokuteisu"))
                paramList.Add("@FuyoTokuteisuKbn", dt.Rows(i)("FuyoTokuteisuKbn"))
                paramList.Add("@FuyoRojinsu", dt.Rows(i)("FuyoRojinsu"))
                paramList.Add("@FuyoRojinsuKbn", dt.Rows(i)("FuyoRojinsuKbn"))
                paramList.Add("@FuyoRoshinsu", dt.Rows(i)("FuyoRoshinsu"))
                paramList.Add("@FuyoRoshinsuKbn", dt.Rows(i)("FuyoRoshinsuKbn"))
                paramList.Add("@FuyoRoshingaisu", dt.Rows(i)("FuyoRoshingaisu"))
                paramList.Add("@FuyoRoshingaisuKbn", dt.Rows(i)("FuyoRoshingaisuKbn"))
                paramList.Add("@FuyoShogaiTotal", dt.Rows(i)("FuyoShogaiTotal"))
                paramList.Add("@FuyoShogaiTotalKbn", dt.Rows(i)("FuyoShogaiTotalKbn"))
                paramList.Add("@FuyoShogaiTokuSu", dt.Rows(i)("FuyoShogaiTokuSu"))
                paramList.Add("@FuyoShogaiTokuSuKbn", dt.Rows(i)("FuyoShogaiTokuSuKbn"))
                paramList.Add("@FuyoShogaiDotokuSu", dt.Rows(i)("FuyoShogaiDotokuSu"))
                paramList.Add("@FuyoShogaiDotokuSuKbn", dt.Rows(i)("FuyoShogaiDotokuSuKbn"))
                paramList.Add("@LastUpdateUserID", UserID)

                ' コネクションが渡されていれば更新にコネクション使用
                If con Is Nothing Then
                    cnt += MyBase.ExecUpdate(sqlUpdate, paramList, DataVersion)
                Else
                    cnt += MyBase.ExecUpdate(con, trans, sqlUpdate, paramList, DataVersion)
                End If
            Next

            Return cnt

        Finally
            ' This Finally runs both on success and on exception. It only clears the local
            ' references and does not undo any update.
            sqlUpdate = Nothing
            sql = Nothing
            paramList = Nothing
        End Try

    End Function
#End Region


End Class
