' Reads the social-insurance calculation rows of T_NkyShahoSantei for one office ID and internal
' ID into a DataSet for the monthly calculation output result screen. SelectData builds a fixed
' column list plus a computed integer form of KenpoCode and filters on the two keys. It then
' appends any extra condition the caller supplies and runs the query. GetStdDataSet is handed to
' the inherited ExecSelect as the factory for the DataSet that receives the rows. Whether the
' caller passes a connection decides which ExecSelect overload runs.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text

''' <summary>
''' 社保算定月別出力結果画面用データクラスアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.4.1")>
Public Class NkySanteiGeppenOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' 年月のフォーマット(yyyyMMdd)
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

    ''' <summary>
    ''' 指定された条件に該当する社保算定入力のデータを取得する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>取得データセット</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal AddWhere As String = Nothing) As DataSet
        ' Returns every row that matches both keys and the optional extra condition. JimushoID and
        ' NaibuID go in as named parameters, whereas AddWhere is spliced into the SQL text exactly
        ' as given.
        Dim prms As New ParameterCollection
        Dim sql As New StringBuilder
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,KanriID ")
        sql.Append("      ,SanteiKaishiYm ")
        sql.Append("      ,TekiyoKaishiYm ")
        sql.Append("      ,ShainCode ")
        sql.Append("      ,ShainName ")
        sql.Append("      ,JigyoshoCode ")
        sql.Append("      ,JigyoshoName ")
        sql.Append("      ,BukaCode ")
        sql.Append("      ,BukaName ")
        sql.Append("      ,KenpoCode ")
        sql.Append("      ,Birthday ")
        sql.Append("      ,SanteiKbn ")
        sql.Append("      ,ShahoShubetsu ")
        sql.Append("      ,HokenshaSanteiKbn ")
        sql.Append("      ,KenpoToukyuKekka ")
        sql.Append("      ,KounenToukyuKekka ")
        sql.Append("      ,SaiSanteiTaishoKbn ")
        sql.Append("      ,JyuzenKaiteiTsuki ")
        sql.Append("      ,JyuzenKenpoHoushu ")
        sql.Append("      ,JyuzenKounenHoushu ")
        sql.Append("      ,JyuzenKenpoToukyu ")
        sql.Append("      ,JyuzenKounenToukyu ")
        sql.Append("      ,ShiharaiKisoTsuki1 ")
        sql.Append("      ,ShiharaiKisoTsuki2 ")
        sql.Append("      ,ShiharaiKisoTsuki3 ")
        sql.Append("      ,ShiharaiKisoNissu1 ")
        sql.Append("      ,ShiharaiKisoNissu1Kbn ")
        sql.Append("      ,ShiharaiKisoNissu2 ")
        sql.Append("      ,ShiharaiKisoNissu2Kbn ")
        sql.Append("      ,ShiharaiKisoNissu3 ")
        sql.Append("      ,ShiharaiKisoNissu3Kbn ")
        sql.Append("      ,KinsenShiharai1 ")
        sql.Append("      ,KinsenShiharai1Kbn ")
        sql.Append("      ,KinsenShiharai2 ")
        sql.Append("      ,KinsenShiharai2Kbn ")
        sql.Append("      ,KinsenShiharai3 ")
        sql.Append("      ,KinsenShiharai3Kbn ")
        sql.Append("      ,GenbutsuShiharai1 ")
        sql.Append("      ,GenbutsuShiharai1Kbn ")
        sql.Append("      ,GenbutsuShiharai2 ")
        sql.Append("      ,GenbutsuShiharai2Kbn ")
        sql.Append("      ,GenbutsuShiharai3 ")
        sql.Append("      ,GenbutsuShiharai3Kbn ")
        sql.Append("      ,ShiharaiGakuKei1 ")
        sql.Append("      ,ShiharaiGakuKei2 ")
        sql.Append("      ,ShiharaiGakuKei3 ")
        sql.Append("      ,ShikyuGoukei ")
        sql.Append("      ,ShikyuHeikin ")
        sql.Append("      ,ShuseiHeikin ")
        sql.Append("      ,KetteiKenpoHoushu ")
        sql.Append("      ,KetteiKounenHoushu ")
        sql.Append("      ,KetteiKenpoToukyu ")
        sql.Append("      ,KetteiKounenToukyu ")
        sql.Append("      ,KenpoToukyuSa ")
        sql.Append("      ,KounenToukyuSa ")
        sql.Append("      ,SokyuShiharai ")
        sql.Append("      ,ShokoukyuKbn ")
        sql.Append("      ,ShokoukyuSa ")
        sql.Append("      ,ShokoukyuYm ")
        sql.Append("      ,Riyu ")
        sql.Append("      ,KoteikyuHendouKbn ")
        sql.Append("      ,KoteikyuHendouKbnChangeKbn ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        ' KenpoCode is cast only when ISNUMERIC accepts it and it holds digits alone. A code such as '012'
        ' becomes 12, and any code it rejects becomes 0, so several non-numeric codes can
        ' share the value 0.
        sql.Append("      ,CASE WHEN IsNumeric(KenpoCode) = 1 AND LTRIM(RTRIM(KenpoCode)) NOT LIKE '%[^0-9]%' THEN CAST(KenpoCode as int) ELSE 0 END AS IntKenpoCode")
        sql.Append("  FROM T_NkyShahoSantei ")
        sql.Append("  WHERE JimushoID = @JimushoID ")
        sql.Append("  AND NaibuID = @NaibuID ")

        ' メニュー毎絞込み条件指定があれば設定
        If Not IsDBNull(AddWhere) And AddWhere <> String.Empty Then
            ' AddWhere follows the NaibuID condition directly, so it must start with its own
            ' connector such as AND. VB compares Nothing as equal to String.Empty, so a Nothing or
            ' empty AddWhere leaves the query unchanged. The IsDBNull test cannot be True for a
            ' String argument, so the empty comparison alone decides.
            sql.Append(AddWhere)
        End If

        Dim sqlstr As String = sql.ToString()

        ' The parameter names must match the @JimushoID and @NaibuID placeholders in the WHERE
        ' clause above.
        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)

        ' Without a connection, the inherited overload runs the query by itself. With one, the
        ' query runs on the caller's connection and transaction, so trans must belong to con.
        If con Is Nothing Then
            Return ExecSelect(sqlstr, prms, AddressOf GetStdDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, sqlstr, prms, AddressOf GetStdDataSet, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 社保算定入力情報用の汎用DataSetオブジェクトを返す
    ''' </summary>
    ''' <returns>社保算定入力情報用の汎用DataSetオブジェクト</returns>
    ''' <remarks></remarks>
    Private Function GetStdDataSet() As DataSet
        ' Each call returns a new DataSet holding one table named T_NkyShahoSantei with no columns
        ' defined here. ExecSelect receives this method as the source of the DataSet it fills.
        Dim ds As New DataSet
        ds.Tables.Add("T_NkyShahoSantei")
        Return ds
    End Function

End Class
