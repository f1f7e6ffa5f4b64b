' Reads, inserts and deletes rows of M_NkyShainKyuyoKojo for a JimushoID and NaibuID pair, as the
' INkyDac implementation for that table. SelectInfo and DeleteInfo address exactly the same rows:
' every KanriID, Tsuki, Kai and item under the pair. Deleting and then inserting therefore
' replaces everything SelectInfo returns. Each public method builds SQL text plus a
' ParameterCollection and hands both to a DacBase Exec method. The overload depends on whether a
' connection was passed: without one the base call gets no connection, and with one the caller's
' connection and transaction go through unchanged. The class has no fields, so no state is kept
' between calls.
Imports System.Xml.XPath
Imports System.Xml.Xsl
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text

'**************************************************
' クラス名     : Jalnorex.Ixvorio.Nky.DataAccess.NkyShainKyuyoKojoDac
' 機能　　　　 : 給与計算雑項目マスタクラス
'--------------------------------------------------
' 作成日       : 2009/9/30
'--------------------------------------------------
<ClassVersion("1.0.0")> _
Public Class NkyShainKyuyoKojoDac
    Inherits DacBase
    Implements INkyDac

#Region " フィールド定義 "
    '-------------------------------------------------------------------------------
    ' フィールド定義
    '-------------------------------------------------------------------------------
#End Region

#Region " コンストラクタ "
    '-------------------------------------------------------------------------------
    ' 　機能：コンストラクタ
    '
    ' 引数　：なし
    '
    ' 　戻値：なし
    '-------------------------------------------------------------------------------
#End Region

#Region " TypeDataSetId "
    '**************************************************
    ' プロパティ　    : TypeDataSetId
    ' 返り値　　　    : DataSet のタイプ名
    '--------------------------------------------------
    ' 作成日　        : 2009/9/30
    '--------------------------------------------------
    ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Names the typed DataSet this class fills; it matches the NkyShainKyuyoKojoData
            ' instance that GetNkyShainKyuyoKojo creates for SelectInfo.
            Return "NkyShainKyuyoKojoData"
        End Get
    End Property
#End Region

#Region " 一意キー検索処理 "
    '**************************************************
    ' メソッド　      : SelectInfo
    ' 返り値　　　    : なし
    ' 機能説明　　　  : 給与計算雑項目マスタから該当レコードを取得します。
    '--------------------------------------------------
    ' 作成日　　　　  : 2009/9/30
    '--------------------------------------------------
    ''' <summary>給与計算雑項目マスタから該当レコードを取得します。</summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
        ) As System.Data.DataSet Implements INkyDac.SelectInfo

        ' パラメータコレクション
        Dim prms As New ParameterCollection
        '
        Dim sql As String
        ' 給与計算雑項目マスタから該当レコードを取得
        Dim sb As New StringBuilder
        sb.Append("SELECT JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,Tsuki ")
        sb.Append("      ,Kai ")
        sb.Append("      ,KoumokuKbn ")
        sb.Append("      ,KoumokuID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,Kojo ")
        sb.Append("      ,KoumokuKeisanKbn ")
        ' RowVersion is read here but is not among the columns InsertInfo writes, so the select
        ' and insert column lists differ by this column (and InsertInfo sets LastUpdateTime
        ' itself).
        sb.Append("      ,RowVersion ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime ")
        sb.Append("  FROM M_NkyShainKyuyoKojo ")
        sb.Append("  WHERE JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        ' All rows sharing a Tsuki and Kai come back together, in KoumokuKbn and then KoumokuID
        ' order, so callers get a stable order for the pair.
        sb.Append("  ORDER BY Tsuki, Kai, KoumokuKbn, KoumokuID ")
        sql = sb.ToString()

        ' パラメータ設定
        prms.Add("@JimushoID", JimushoID)
        ' Both keys are bound as parameters rather than joined into the text, so the SQL string is
        ' identical for every pair.
        prms.Add("@NaibuID", NaibuID)

        ' SELECTを行う
        If con Is Nothing Then
            ' Without a connection the overload with no connection arguments is used; otherwise
            ' the caller's connection and transaction are passed on so the read runs inside them.
            ' The delegate supplies the empty DataSet that ExecSelect fills.
            Return ExecSelect(sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoKojo), DataVersion)
        Else
            Return ExecSelect(con, trans, sql, prms, New GetDataSet(AddressOf GetNkyShainKyuyoKojo), DataVersion)
        End If
    End Function

    ''' <summary>
    ''' Passed as the GetDataSet delegate, so each SelectInfo call gets a fresh typed
    ''' NkyShainKyuyoKojoData rather than a plain DataSet.
    ''' </summary>
    Private Function GetNkyShainKyuyoKojo() As DataSet
        Dim dt As New NkyShainKyuyoKojoData()
        ' Makes string comparisons in the returned set's Select, filters, sorting and unique
        ' constraints distinguish upper and lower case.
        dt.CaseSensitive = True
        Return dt
    End Function
#End Region

#Region " 一意キー挿入処理 "
    '**************************************************
    ' メソッド　      : InsertInfo
    ' 返り値　　　    : なし
    ' 機能説明　　　  : 給与計算雑項目マスタから該当レコードを挿入します。
    '--------------------------------------------------
    ' 作成日　　　　  : 2009/9/30
    '--------------------------------------------------
    ''' <summary>給与計算雑項目マスタから該当レコードを挿入します。</summary>
    ''' <param name="ds"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="UserId">UserId</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function InsertInfo( _
        ByVal ds As DataSet, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0, _
        Optional ByVal UserId As String = "" _
        ) As Integer Implements INkyDac.InsertInfo
        '
        'パラメータコレクション
        Dim prms As New ParameterCollection
        Dim sql As String
        Dim dr As DataRow

        ' 挿入更新するSQL文の生成
        Dim sb As New StringBuilder
        ' RowVersion is not written, and LastUpdateTime takes GETDATE(), so the time stamp comes
        ' from the database server's clock rather than from the rows.
        sb.Append(" INSERT INTO   M_NkyShainKyuyoKojo")
        sb.Append("     ( JimushoID ")
        sb.Append("      ,NaibuID ")
        sb.Append("      ,KanriID ")
        sb.Append("      ,Tsuki ")
        sb.Append("      ,Kai ")
        sb.Append("      ,KoumokuKbn ")
        sb.Append("      ,KoumokuID ")
        sb.Append("      ,StartYmd ")
        sb.Append("      ,EndYmd ")
        sb.Append("      ,Kojo ")
        sb.Append("      ,KoumokuKeisanKbn ")
        sb.Append("      ,LastUpdateUserID ")
        sb.Append("      ,LastUpdateTime )")
        sb.Append(" VALUES ")
        sb.Append("     (@JimushoID")
        sb.Append("      ,@NaibuID ")
        sb.Append("      ,@KanriID ")
        sb.Append("      ,@Tsuki ")
        sb.Append("      ,@Kai ")
        sb.Append("      ,@KoumokuKbn ")
        sb.Append("      ,@KoumokuID ")
        sb.Append("      ,@StartYmd ")
        sb.Append("      ,@EndYmd ")
        sb.Append("      ,@Kojo ")
        sb.Append("      ,@KoumokuKeisanKbn ")
        sb.Append("      ,@LastUpdateUserID ")
        sb.Append("      ,GETDATE())")

        ' The text is built once for all rows. The twelve parameters below are declared without
        ' values, and the loop overwrites every one of them for each row, so nothing from an
        ' earlier row carries into the next insert.
        sql = sb.ToString()

        'パラメータ設定
        prms.Add("@JimushoID")
        prms.Add("@NaibuID")
        prms.Add("@KanriID")
        prms.Add("@Tsuki")
        prms.Add("@Kai")
        prms.Add("@KoumokuKbn")
        prms.Add("@KoumokuID")
        prms.Add("@StartYmd")
        prms.Add("@EndYmd")
        prms.Add("@Kojo")
        prms.Add("@KoumokuKeisanKbn")
        prms.Add("@LastUpdateUserID")

        ' 挿入更新処理
        Dim cnt As Integer = 0
        ' Each row of the table becomes one INSERT. ds must contain a table named exactly
        ' M_NkyShainKyuyoKojo, because a missing name makes the Tables lookup return Nothing
        ' before Rows is read.
        For Each dr In ds.Tables("M_NkyShainKyuyoKojo").Rows
            prms.Items("@JimushoID").Value = dr("JimushoID")
            prms.Items("@NaibuID").Value = dr("NaibuID")
            prms.Items("@KanriID").Value = dr("KanriID")
            prms.Items("@Tsuki").Value = dr("Tsuki")
            prms.Items("@Kai").Value = dr("Kai")
            prms.Items("@KoumokuKbn").Value = dr("KoumokuKbn")
            prms.Items("@KoumokuID").Value = dr("KoumokuID")
            prms.Items("@StartYmd").Value = dr("StartYmd")
            prms.Items("@EndYmd").Value = dr("EndYmd")
            prms.Items("@Kojo").Value = dr("Kojo")
            prms.Items("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            ' The update user comes from the UserId argument for every row, whatever the row's own
            ' LastUpdateUserID holds; with the default argument it is the empty string.
            prms.Items("@LastUpdateUserID").Value = UserId
            If con Is Nothing Then
                ' cnt sums the counts ExecInsert reports. With three rows each inserted once the
                ' method returns 3, and an empty table returns 0 without any SQL being run.
                cnt += ExecInsert(sql, prms, DataVersion)
            Else
                cnt += ExecInsert(con, trans, sql, prms, DataVersion)
            End If
        Next

        Return cnt

    End Function
#End Region

#Region " 一意キー削除処理 "
    '**************************************************
    ' メソッド　      : DeleteInfo
    ' 返り値　　　    : なし
    ' 機能説明　　　  : 給与計算雑項目マスタから該当レコードを削除します。
    '--------------------------------------------------
    ' 作成日　　　　  : 2009/9/30
    '--------------------------------------------------
    ''' <summary>給与計算雑項目マスタから該当レコードを削除します。</summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="con">コネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo( _
        ByVal JimushoID As String, _
        ByVal NaibuID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal DataVersion As Integer = 0 _
         ) As Integer Implements INkyDac.DeleteInfo

        ' パラメータコレクション
        Dim prms As New ParameterCollection

        ' Removes every row for the pair regardless of KanriID, Tsuki, Kai or item, which is the
        ' same set SelectInfo reads. The result is the count ExecDelete reports, 0 when the pair
        ' has no rows.
        Dim sql As String = ""
        sql &= "DELETE FROM M_NkyShainKyuyoKojo "
        sql &= "WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID "

        ' パラメータ設定
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        ' DELETEを行う
        If con Is Nothing Then
            Return ExecDelete(sql, prms, DataVersion)
        Else
            Return ExecDelete(con, trans, sql, prms, DataVersion)
        End If

    End Function
#End Region


End Class
