Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 社員健保_保険選択設定データアクセス
''' </summary>
''' <remarks></remarks>
''' <history>
''' 12.1.0
''' </history>
<ClassVersionAttribute("12.1.0")> _
Public Class NkyShainHokenDac
    Inherits DacBase
    Implements INkyDac

    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "NkyShainHokenData"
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
        sqlBuf.Append(MyBase.GetSelectSQL(New NkyShainHokenData, paramList, "M_NkyShainHoken"))

        If con Is Nothing Then
            Return MyBase.ExecSelect(sqlBuf.ToString, _
                                               paramList, _
                                               AddressOf GetNkyShainHoken, _
                                               DataVersion _
                                                )
        Else
            Return MyBase.ExecSelect(con, _
                                     trans, _
                                     sqlBuf.ToString, _
                                     paramList, _
                                     AddressOf GetNkyShainHoken, _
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
        For Each row In ds.Tables("M_NkyShainHoken").Rows
            row.Item("LastUpdateUserID") = UserId
            row.Item("LastUpdateTime") = DateTime.Now
        Next

        If con Is Nothing Then
            Return MyBase.ExecInsert(ds, "M_NkyShainHoken", "M_NkyShainHoken", DataVersion)
        Else
            Return MyBase.ExecInsert(ds, "M_NkyShainHoken", "M_NkyShainHoken", con, trans, DataVersion)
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

        sql += "DELETE FROM M_NkyShainHoken "

        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return MyBase.ExecDelete(sql, paramList, DataVersion)
        Else
            Return MyBase.ExecDelete(con, trans, sql, paramList, DataVersion)
        End If
    End Function

    Private Function GetNkyShainHoken() As DataSet
        Dim ds As New NkyShainHokenData
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
