' Reads employee pay-rate rows from M_NkyShainKyuyoTanka for one JimushoID and NaibuID, limited to
' three consecutive months that start at the month of a given year-month string. The query keeps
' only rows with Kai 1 and KoumokuID 1 or 2. GeDBTableInfo is passed as a delegate to the
' inherited ExecSelect, which fills a typed NkyShainKyuyoTankaData dataset. The caller chooses
' whether to run the query on its own connection and transaction or to leave that to ExecSelect.
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Text
Imports System.Data.SqlClient
Imports System

''' <summary>
''' NkyShahoShainKyuyoTankaDacクラス
''' </summary>
<ClassVersionAttribute("1.0.18")> _
Public Class NkyShahoShainKyuyoTankaDac
    Inherits DacBase

#Region " プロパティ "
#Region " 個別実装 "
    ''' -------------------------------------------------------------------------
    ''' <summary>
    '''     テーブル情報を取得する
    ''' </summary>
    ''' <history>
    ''' 　      2011/11/30 【SS】マスタ取込登録 を機能追加
    ''' </history>
    ''' -------------------------------------------------------------------------
    Private Function GeDBTableInfo() As System.Data.DataSet

        ' A new typed dataset is built on each call, so every select fills an empty schema.
        Dim dst As New Nky.Data.NkyShainKyuyoTankaData
        ' String comparisons inside the returned dataset, such as filters and lookups, treat upper
        ' and lower case as different.
        dst.CaseSensitive = True

        Return dst
    End Function
#End Region
#End Region


#Region " お約束 "
    ''' -------------------------------------------------------------------------
    ''' <summary>
    '''     型付きデータセットのIDを取得します。
    ''' </summary>
    ''' <history>
    ''' 　      2011/11/30 【SS】マスタ取込登録 を機能追加
    ''' </history>
    ''' -------------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId() As String
        Get
            ' The typed dataset's class name serves as its ID, so renaming that class changes this
            ' value.
            Return GetType(NkyShainKyuyoTankaData).Name
        End Get
    End Property
#End Region

#Region " SELECT文 "

    ''' -------------------------------------------------------------------------
    ''' <summary>
    ''' 社員給与単価データを取得する。
    ''' </summary>
    ''' <returns>データセット</returns>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="SanteiKaishiYm">算定開始年月</param>
    ''' <param name="con">SQLコネクション</param>
    ''' <param name="trans">SQLトランザクション</param>
    ''' <param name="Dataversion">データバージョン</param>
    ''' <history>
    ''' 　      2011/12/14 【SS】給与計算処理 を機能追加
    ''' </history>
    ''' -------------------------------------------------------------------------
    Public Overloads Function SelectShainKyuyoTankaData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal SanteiKaishiYm As String, Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal Dataversion As Integer = 0) As DataSet

        Dim prmc As New ParameterCollection
        Dim str As New StringBuilder

        str.Append("SELECT ")
        str.Append("     JimushoID ")
        str.Append("     ,NaibuID ")
        str.Append("     ,KanriID ")
        str.Append("     ,Tsuki ")
        str.Append("     ,Kai ")
        str.Append("     ,KoumokuKbn ")
        str.Append("     ,KoumokuID ")
        str.Append("     ,StartYmd ")
        str.Append("     ,EndYmd ")
        str.Append("     ,Tanka ")
        str.Append("     ,KoumokuKeisanKbn ")
        str.Append("     ,RowVersion ")
        str.Append("     ,LastUpdateUserID ")
        str.Append("     ,LastUpdateTime ")
        str.Append(" FROM M_NkyShainKyuyoTanka")
        ' All values are bound as parameters, and the three month parameters are added further
        ' down.
        str.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @NaibuID) ")
        str.Append("  AND (Tsuki = @SanteiKaishiStart1 OR Tsuki = @SanteiKaishiStart2 OR Tsuki = @SanteiKaishiStart3)")
        str.Append("  AND (Kai = 1) ")
        str.Append("  AND (KoumokuID = 1 OR KoumokuID = 2) ")
        Dim sqlAll As String = str.ToString

        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)

        ' 算定開始月より算定対象月３か月を算出
        Dim mi As Integer
        ' The month is taken from the fifth character to the end, so "201111" gives 11. A string
        ' of four characters or fewer makes this line throw.
        mi = CInt(SanteiKaishiYm.Substring(4))

        Dim ti As Integer
        Dim [to] As Integer
        Dim no As Integer

        ' 開始月
        ti = mi
        ' 中間月
        If mi >= 12 Then
            ' Wraps to the next year, so month 12 gives 1.
            [to] = mi - 11
        Else
            [to] = mi + 1
        End If
        ' 月末月
        If mi >= 11 Then
            ' Month 11 gives 1 and month 12 gives 2, so 11 yields 11, 12, 1.
            no = mi - 10
        Else
            no = mi + 2
        End If

        prmc.Add("@SanteiKaishiStart1", ti)
        prmc.Add("@SanteiKaishiStart2", [to])
        prmc.Add("@SanteiKaishiStart3", no)

        ' SQL文を実行する
        If con Is Nothing Then
            ' With no connection given, the trans argument is ignored and ExecSelect uses its own
            ' connection.
            Return ExecSelect(sqlAll, prmc, AddressOf GeDBTableInfo, Dataversion)
        Else
            Return ExecSelect(con, trans, sqlAll, prmc, AddressOf GeDBTableInfo, Dataversion)
        End If

    End Function

#End Region


End Class
