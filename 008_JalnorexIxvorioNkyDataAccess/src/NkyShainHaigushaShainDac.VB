Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' 配偶者構造_個人別詳細データアクセス
''' </summary>
''' <remarks></remarks>
''' <history>
''' 11.15.9.0
''' </history>
Public Class NkyShainHaigushaShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

    Public ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            Return "NkyShainHaigushaData"
        End Get
    End Property

    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        'パラメータ
        Dim paramList As New DacBase.ParameterCollection()

        paramList.Add("@JimushoID")
        paramList.Add("@NaibuID")

        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(New NkyShainHaigushaData, paramList, "M_NkyShainHaigusha"))
        paramList.Add("@KanriID", kanriId)
        sql.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriId))
        Return sql.ToString()
    End Function

    Public Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal KanriID As Integer, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0 _
                                  ) As DataSet Implements INkyShainDac.SelectInfo

        '引数をパラメータに設定する
        Dim paramList As DacBase.ParameterCollection
        paramList = New DacBase.ParameterCollection
        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)
        paramList.Add("@KanriID", KanriID)

        Dim sqlBuf As New StringBuilder

        ' "*"を用いての取得を行えないため、テーブル構造を取得

        sqlBuf.Append(MyBase.GetSelectSQL(New NkyShainHaigushaData, paramList, "M_NkyShainHaigusha"))

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlBuf.ToString, _
                                               paramList, _
                                               AddressOf GetNkyShainHaigusha, _
                                               DataVersion _
                                                )
        Else
            Return MyBase.ExecSelect(con, _
                                     trans, _
                                     sqlBuf.ToString, _
                                     paramList, _
                                     AddressOf GetNkyShainHaigusha, _
                                     DataVersion _
                                     )
        End If

    End Function

    Public Function SelectInfo(ByVal jimushoID As String, _
                               ByVal naibuID As Integer, _
                               ByVal kanriID As String, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0 _
                               ) As DataSet Implements INkyShainDac.SelectInfo


        'パラメータに値を設定
        Dim paramList As New DacBase.ParameterCollection
        paramList.Add("@JimushoID", jimushoID)
        paramList.Add("@NaibuID", naibuID)

        Dim sqlBuf As New StringBuilder

        ' "*"を用いての取得を行えないため、テーブル構造を取得

        sqlBuf.Append(GetSelectSQL(New NkyShainHaigushaData, paramList, "M_NkyShainHaigusha"))
        paramList.Add("@KanriID", kanriID)
        sqlBuf.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlBuf.ToString, paramList, AddressOf GetNkyShainHaigusha, dataVersion)
        Else
            Return MyBase.ExecSelect(con, trans, sqlBuf.ToString, paramList, AddressOf GetNkyShainHaigusha, dataVersion)
        End If

    End Function

    Public Function InsertInfo(ByVal ds As DataSet, _
                                 Optional ByVal con As SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "" _
                               ) As Integer Implements INkyShainDac.InsertInfo

        Dim row As DataRow
        For Each row In ds.Tables("M_NkyShainHaigusha").Rows
            row.Item("LastUpdateUserID") = userId
            row.Item("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShainHaigusha", "M_NkyShainHaigusha", dataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainHaigusha", "M_NkyShainHaigusha", con, trans, dataVersion)
        End If

    End Function

    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               ByVal KanriID As Integer, _
                                   Optional ByVal con As SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0 _
                                   ) As Integer Implements INkyShainDac.DeleteInfo

        Dim paramList As New DacBase.ParameterCollection
        Dim sql As String = ""

        sql += "DELETE FROM M_NkyShainHaigusha "

        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND KanriID =@KanriID"

        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)
        paramList.Add("@KanriID", KanriID)

        If con Is Nothing Then
            Return MyBase.ExecDelete(sql, paramList, DataVersion)
        Else
            Return MyBase.ExecDelete(con, trans, sql, paramList, DataVersion)
        End If

    End Function

    Private Shared Function ToKanriIdList(ByVal kanriId As String) As String
        Dim items() As String = kanriId.Split(","c)
        For i As Integer = 0 To items.Length - 1
            items(i) = Integer.Parse(items(i).Trim(), Globalization.CultureInfo.InvariantCulture).ToString(Globalization.CultureInfo.InvariantCulture)
        Next
        Return String.Join(",", items)
    End Function

    Private Function GetNkyShainHaigusha() As DataSet
        Dim ds As New NkyShainHaigushaData
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
