' Reads, for one client and one business date, each site period covering that date together with
' the site's rate rows, as one flat result. The query inner-joins the site and rate masters on the
' client keys and the site ID. A site with no rate rows is therefore dropped, and a site with
' several rate rows appears once per rate row. Rows are read into a plain DataSet whose single
' table, NkyJigyoshoTbl, comes from GetJigyoCommonDS.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
<ClassVersion("1.0.0")> _
Public Class NkyJigyoshoCommonDac
    Inherits DacBase

    ''' <summary>
    ''' コモンの情報を取得する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuYmd">業務日付</param>
    ''' <param name="con">外部トランザクションのSqlConnection（省略可）</param>
    ''' <param name="trans">外部トランザクションのSqlTransaction（省略可）</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>コモンデータセット</returns>
    ''' <remarks></remarks>
    Public Overloads Function SelectInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        ByVal GyomuYmd As String, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
    ) As DataSet

        ' パラメータの設定
        Dim prmCol As New DacBase.ParameterCollection
        ' SQL文の作成
        Dim sbySQL As New StringBuilder

        ' Columns prefixed A describe the site period; columns prefixed B describe one rate row of
        ' that site.
        sbySQL.Append("SELECT A.JimushoID")
        sbySQL.Append("      , A.NaibuID")
        sbySQL.Append("      , A.JigyoshoID")
        sbySQL.Append("      , A.StartYmd")
        sbySQL.Append("      , A.EndYmd")
        sbySQL.Append("      , A.JigyoshoCode")
        sbySQL.Append("      , A.JigyoshoName")
        sbySQL.Append("      , A.JigyoshoHyojiName")
        sbySQL.Append("      , A.RowVersion")
        sbySQL.Append("      , A.LastUpdateUserID")
        sbySQL.Append("      , A.LastUpdateTime")
        sbySQL.Append("      , B.JimushoID")
        sbySQL.Append("      , B.NaibuID")
        sbySQL.Append("      , B.HokenShubetsu")
        sbySQL.Append("      , B.JigyoshoID")
        sbySQL.Append("      , B.ShahoToukyu")
        sbySQL.Append("      , B.StartYmd")
        sbySQL.Append("      , B.EndYmd")
        sbySQL.Append("      , B.ZentaiRyoritsu")
        sbySQL.Append("      , B.Ryoritsu")
        sbySQL.Append("      , B.ShoyoJyogen")
        sbySQL.Append("      , B.Comment")
        sbySQL.Append("      , B.RowVersion")
        sbySQL.Append("      , B.LastUpdateUserID")
        sbySQL.Append("      , B.LastUpdateTime")

        ' The join matches on JimushoID, NaibuID and JigyoshoID, so a rate row only pairs with
        ' sites of the same client.
        sbySQL.Append("        FROM M_NkyJigyosho AS A INNER JOIN M_NkyRyoritsu AS B ON A.JimushoID = B.JimushoID AND A.NaibuID = B.NaibuID AND A.JigyoshoID = B.JigyoshoID")
        ' The date test sits in the ON clause and checks only A, so it filters site periods, not
        ' rate rows. Example: a site with periods P1 and P2, where only P2 covers the date, and
        ' three rate rows yields three rows, all carrying P2.
        sbySQL.Append("        AND (@GyomuYmd BETWEEN A.StartYmd AND A.EndYmd)")

        ' The WHERE keys are the same client keys that the result Dacs pass from the user context.
        sbySQL.Append("        WHERE (A.JimushoID = @JimushoID) ")
        sbySQL.Append("        AND (A.NaibuID = @NaibuID) ")
        ' Ordering by A.JigyoshoID keeps each site's rows together; B.JigyoshoID always equals it
        ' through the join.
        sbySQL.Append("        ORDER BY A.JigyoshoID, B.JigyoshoID")

        Dim strSQL As String = sbySQL.ToString

        ' パラメータ情報の設定
        prmCol.Add("@JimushoID", JimushoID)
        prmCol.Add("@NaibuID", NaibuID)
        ' The date is compared as given, in the yyyyMMdd form that NkyJigyoResultDac builds.
        prmCol.Add("@GyomuYmd", GyomuYmd)


        ' SELECT文の実行
        If con Is Nothing Then
            ' Without a connection, the ExecSelect overload that takes no connection is used; the
            ' other branch runs on the caller's connection and transaction.
            Return Me.ExecSelect(strSQL, prmCol, AddressOf GetJigyoCommonDS, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strSQL, prmCol, AddressOf GetJigyoCommonDS, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' The factory passed to ExecSelect returns the empty dataset it fills. Unlike the other Dacs,
    ''' it is an untyped DataSet and its CaseSensitive is left at the default.
    ''' </summary>
    Private Function GetJigyoCommonDS() As DataSet

        Dim ds As New DataSet
        ds.Tables.Add("NkyJigyoshoTbl")

        Return ds
    End Function
End Class
