Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' 扶養者構造_個人別詳細データアクセス
''' </summary>
''' <remarks></remarks>
''' <history>
''' 11.15.9.0
''' </history>
<ClassVersionAttribute("11.3.0")> _
Public Class NkyShainFuyoshaShainDac
    Inherits DacBase
    Implements INkyShainDac
    Implements INkyBatchSelectByKanriIdDac

    Public ReadOnly Property TypeDataSetId() As String Implements INkyShainDac.TypeDataSetId, INkyBatchSelectByKanriIdDac.TypeDataSetId
        Get
            Return "NkyShainFuyoshaData"
        End Get
    End Property

    Public Function SelectSql(ByVal kanriId As String) As String Implements INkyBatchSelectByKanriIdDac.SelectSql
        'パラメータ
        Dim paramList As New DacBase.ParameterCollection()

        paramList.Add("@JimushoID")
        paramList.Add("@NaibuID")

        '' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 START
        Dim ds As New NkyShainFuyoshaData
        ds.M_NkyShainFuyosha.Columns.Remove(ds.M_NkyShainFuyosha.FuyoZokugaraCodeColumn)
        '' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 END

        Dim sql As New StringBuilder
        sql.Append(GetSelectSQL(ds, paramList, "M_NkyShainFuyosha"))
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
        '' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 START
        Dim ds As New NkyShainFuyoshaData
        ds.M_NkyShainFuyosha.Columns.Remove(ds.M_NkyShainFuyosha.FuyoZokugaraCodeColumn)
        '' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 END

        sqlBuf.Append(MyBase.GetSelectSQL(ds, paramList, "M_NkyShainFuyosha"))

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlBuf.ToString, _
                                               paramList, _
                                               AddressOf GetNkyShainFuyosha, _
                                               DataVersion _
                                                )
        Else
            Return MyBase.ExecSelect(con, _
                                     trans, _
                                     sqlBuf.ToString, _
                                     paramList, _
                                     AddressOf GetNkyShainFuyosha, _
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
        '' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 START
        Dim ds As New NkyShainFuyoshaData
        ds.M_NkyShainFuyosha.Columns.Remove(ds.M_NkyShainFuyosha.FuyoZokugaraCodeColumn)
        '' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 END

        sqlBuf.Append(GetSelectSQL(ds, paramList, "M_NkyShainFuyosha"))
        paramList.Add("@KanriID", kanriID)
        sqlBuf.AppendFormat(" AND KanriID IN ({0})", ToKanriIdList(kanriID))

        If con Is Nothing Then
            Return Me.ExecSelect(sqlBuf.ToString, paramList, AddressOf GetNkyShainFuyosha, dataVersion)
        Else
            Return Me.ExecSelect(con, trans, sqlBuf.ToString, paramList, AddressOf GetNkyShainFuyosha, dataVersion)
        End If

    End Function

    Public Function InsertInfo(ByVal ds As DataSet, _
                                 Optional ByVal con As SqlConnection = Nothing, _
                                 Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal dataVersion As Integer = 0, _
                               Optional ByVal userId As String = "" _
                               ) As Integer Implements INkyShainDac.InsertInfo

        Dim row As DataRow
        For Each row In ds.Tables("M_NkyShainFuyosha").Rows
            row.Item("LastUpdateUserID") = userId
            row.Item("LastUpdateTime") = DateTime.Now
        Next

        ' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 START
        Dim _ds As DataSet
        _ds = ds.Copy
        If _ds.Tables("M_NkyShainFuyosha").Columns.Contains("FuyoZokugaraCode") Then
            _ds.Tables("M_NkyShainFuyosha").Columns.Remove("FuyoZokugaraCode")
        End If
        ' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 END

        If con Is Nothing Then
            Return MyBase.ExecInsert(_ds, "M_NkyShainFuyosha", "M_NkyShainFuyosha", dataVersion)
        Else
            Return MyBase.ExecInsert(_ds, "M_NkyShainFuyosha", "M_NkyShainFuyosha", con, trans, dataVersion)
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

        sql += "DELETE FROM M_NkyShainFuyosha "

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

    Private Function GetNkyShainFuyosha() As DataSet
        Dim ds As New NkyShainFuyoshaData
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
