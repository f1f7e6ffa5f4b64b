Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 扶養者構造_扶養者データアクセス
''' </summary>
''' <remarks></remarks>
''' <history>
''' 11.17.16.3
''' </history>
<ClassVersionAttribute("11.3.0")> _
Public Class NkyShainFuyoshaDac
    Inherits DacBase
    Implements INkyDac

    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "NkyShainFuyoshaData"
        End Get
    End Property

    Public Function SelectInfo(ByVal JimushoID As String, _
                                  ByVal NaibuID As Integer, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                  Optional ByVal trans As SqlTransaction = Nothing, _
                                  Optional ByVal DataVersion As Integer = 0 _
                                  ) As DataSet Implements INkyDac.SelectInfo

        '引数をパラメータに設定する
        Dim paramList As DacBase.ParameterCollection
        paramList = New DacBase.ParameterCollection
        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)

        Dim sqlBuf As New StringBuilder

        ' "*"を用いての取得を行えないため、テーブル構造を取得
        ' '' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 START
        Dim ds As New NkyShainFuyoshaData
        ds.M_NkyShainFuyosha.Columns.Remove(ds.M_NkyShainFuyosha.FuyoZokugaraCodeColumn)
        ' '' @BUG130249 2013/02/04 厚労省コードの削除にともない、カラムからの削除 END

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

    Public Function InsertInfo(ByVal ds As DataSet, _
                                  Optional ByVal con As SqlConnection = Nothing, _
                                    Optional ByVal trans As SqlTransaction = Nothing, _
                                    Optional ByVal DataVersion As Integer = 0, _
                                    Optional ByVal UserId As String = "" _
                                    ) As Integer Implements INkyDac.InsertInfo

        Dim row As DataRow
        For Each row In ds.Tables("M_NkyShainFuyosha").Rows
            row.Item("LastUpdateUserID") = UserId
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
            Return MyBase.ExecInsert(_ds, "M_NkyShainFuyosha", "M_NkyShainFuyosha", DataVersion)
        Else
            Return MyBase.ExecInsert(_ds, "M_NkyShainFuyosha", "M_NkyShainFuyosha", con, trans, DataVersion)
        End If

    End Function

    Public Function DeleteInfo(ByVal JimushoID As String, _
                                   ByVal NaibuID As Integer, _
                                   Optional ByVal con As SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0 _
                                   ) As Integer Implements INkyDac.DeleteInfo

        Dim paramList As New DacBase.ParameterCollection
        Dim sql As String = ""

        sql += "DELETE FROM M_NkyShainFuyosha "

        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return MyBase.ExecDelete(sql, paramList, DataVersion)
        Else
            Return MyBase.ExecDelete(con, trans, sql, paramList, DataVersion)
        End If

    End Function

    Private Function GetNkyShainFuyosha() As DataSet
        Dim ds As New NkyShainFuyoshaData
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
