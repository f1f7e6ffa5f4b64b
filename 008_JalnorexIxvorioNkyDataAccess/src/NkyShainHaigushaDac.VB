Imports System
Imports System.Collections
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data


''' <summary>
''' 配偶者構造_配偶者データアクセス
''' </summary>
''' <remarks></remarks>
''' <history>
''' 11.15.9.0
''' </history>
<ClassVersionAttribute("11.3.0")> _
Public Class NkyShainHaigushaDac
    Inherits DacBase
    Implements INkyDac

    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "NkyShainHaigushaData"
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

    Public Function InsertInfo(ByVal ds As DataSet, _
                                      Optional ByVal con As SqlConnection = Nothing, _
                                        Optional ByVal trans As SqlTransaction = Nothing, _
                                        Optional ByVal DataVersion As Integer = 0, _
                                        Optional ByVal UserId As String = "" _
                                        ) As Integer Implements INkyDac.InsertInfo

        Dim paramList As DacBase.ParameterCollection
        paramList = New DacBase.ParameterCollection
        Dim insertSqlBuf As New StringBuilder

        ' INSERT文の作成
        Dim sql As String = GetInsertSQL(ds, "M_NkyShainHaigusha")

        ' INSERT文に関係のあるカラム情報を取得
        Dim columns As ArrayList = GetColumnInfos(ds, False, "M_NkyShainHaigusha")

        ' 予めパラメータのみセットする。
        Dim tmpColumnName As String
        For Each tmpColumnName In columns
            '' @BUG090379 2011/10/04 INSERT時に指定されているLastUpdateTime等も上書きしてしまう不具合を修正 START
            If tmpColumnName.ToUpper() <> "@LASTUPDATETIME" Then
                '' @BUG090379 2011/10/04 INSERT時に指定されているLastUpdateTime等も上書きしてしまう不具合を修正 END
                paramList.Add(tmpColumnName)
            End If
        Next

        Dim i As Integer = 0
        Dim row As DataRow
        Dim columnName As String
        For Each row In ds.Tables("M_NkyShainHaigusha").Rows
            For Each columnName In columns
                If columnName.ToUpper() = "@LASTUPDATEUSERID" Then
                    paramList(columnName).Value = UserId
                ElseIf columnName.ToUpper() = "@LASTUPDATETIME" Then
                    Continue For
                Else
                    paramList(columnName).Value = row(columnName.Replace("@", ""))
                End If
            Next
            If con Is Nothing Then
                i += Me.ExecInsert(sql, paramList, DataVersion)
            Else
                i += Me.ExecInsert(con, trans, sql, paramList, DataVersion)
            End If
        Next

        Return i
    End Function

    Public Function DeleteInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                   Optional ByVal con As SqlConnection = Nothing, _
                                   Optional ByVal trans As SqlTransaction = Nothing, _
                                   Optional ByVal DataVersion As Integer = 0 _
                                   ) As Integer Implements INkyDac.DeleteInfo

        Dim paramList As New DacBase.ParameterCollection
        Dim sql As String = ""

        sql += "DELETE FROM M_NkyShainHaigusha "

        sql += "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID"

        paramList.Add("@JimushoID", JimushoID)
        paramList.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            Return MyBase.ExecDelete(sql, paramList, DataVersion)
        Else
            Return MyBase.ExecDelete(con, trans, sql, paramList, DataVersion)
        End If

    End Function

    Private Function GetNkyShainHaigusha() As DataSet
        Dim ds As New NkyShainHaigushaData
        ds.CaseSensitive = True
        Return ds
    End Function

End Class
