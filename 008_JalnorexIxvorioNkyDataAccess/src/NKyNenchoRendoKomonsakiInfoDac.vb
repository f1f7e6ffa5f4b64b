Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Imports System.Text
Imports System.Data.SqlClient

''' <summary>
''' Data-access class on DacBase exposing one scalar lookup over M_CmmKomonsakiInfo joined to
''' M_NkyBasicInfo.
''' </summary>
<ClassVersion("1.2.0")> _
Public Class NKyNenchoRendoKomonsakiInfoDac
    Inherits DacBase

#Region "５４１５　小規模版でのメニューに対し、年調連動対象であり、顧問先情報にて前年顧問先として選択している場合、該当データが取得"
    ''' <summary>５４１５　小規模版でのメニューに対し、年調連動対象であり、顧問先情報にて前年顧問先として選択している場合、該当データが取得</summary>
    Public Function ScalarInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Object

        Dim paramList As ParameterCollection
        Dim sql As StringBuilder
        Dim sqlSelect As String

        Try

            paramList = New ParameterCollection
            sql = New StringBuilder

            ' Returns the NaibuID of an office in the same JimushoID whose ZennenNaibuID is
            ' the given NaibuID. The IsNull test turns the left join into a requirement that a
            ' matching M_NkyBasicInfo row exists.
            sql.Append("select ")
            sql.Append("Cmm.NaibuID ")
            sql.Append("from M_CmmKomonsakiInfo Cmm ")
            sql.Append("LEFT JOIN M_NkyBasicInfo Nky ")
            sql.Append("ON Cmm.JimushoID = Nky.JimushoID ")
            sql.Append("AND Cmm.NaibuID = Nky.NaibuID ")
            sql.Append("where Cmm.JimushoID=@JimushoID ")
            sql.Append("and Cmm.ZennenNaibuID=@NaibuID ")
            ' Without a join row IsNull yields 0 and fails the test; a joined NaibuID of 5 passes,
            ' and a stored 0 or negative NaibuID is dropped too.
            sql.Append("AND IsNull(Nky.NaibuID,0) > 0")

            sqlSelect = sql.ToString

            ' Values are bound as named parameters rather than concatenated into the SQL text.
            paramList.Add("@JimushoID", JimushoID)
            paramList.Add("@NaibuID", NaibuID)

            ' Without a connection the base class runs the query itself; otherwise the caller's
            ' connection and transaction, which may be Nothing, are passed through.
            If con Is Nothing Then
                Return MyBase.ExecScalar(sqlSelect, paramList, DataVersion)
            Else
                Return MyBase.ExecScalar(con, trans, sqlSelect, paramList, DataVersion)
            End If

        Finally

            ' Runs after the return value is computed or on an exception; clearing these locals
            ' does not change the returned object.
            sqlSelect = Nothing
            sql = Nothing
            paramList = Nothing

        End Try

    End Function
#End Region

End Class
