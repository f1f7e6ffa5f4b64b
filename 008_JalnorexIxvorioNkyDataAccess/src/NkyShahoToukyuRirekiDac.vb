' Reads salary grade history rows from M_NkyShainToukyuRireki for one office ID and internal ID.
' SelectToukyuRirekiData returns, for each KanriID, the row with the latest StartYmd before a
' cutoff derived from StartYmd. The cutoff is 3 months later in most months, or 5 months later,
' skipping the date exactly 3 months later, when StartYmd falls in April.
' SelectToukyuRirekiKaiteiData returns the start and end dates of every history row for the same
' pair. Both queries run on the given connection and transaction when one is passed, else on their
' own. Both fill the typed data set built by GetDBTableInfo.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員等級履歴データアクセスクラス
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.47")> _
   Public Class NkyShahoToukyuRirekiDac
       Inherits DacBase
       ''' <summary>
       ''' 算出対象履歴は、当月から4月後までの連続する履歴の事業所、名寄がすべて同一であれば同一とみなす。
       ''' 但し、当月が4月の場合、5、7月が連続していても別扱いとする（5月で一旦月勤になる為）
       ''' </summary>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Public Function SelectToukyuRirekiData( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            ByVal StartYmd As String, _
            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0 _
        ) As DataSet

           ' Values are bound through named parameters. Only the month-dependent date clause
           ' changes the SQL text.
           Dim params As New ParameterCollection
           Dim sb As New StringBuilder

           ' The outer query keeps only the rows whose StartYmd equals the per-KanriID maximum
           ' found by the correlated subquery below.
           sb.Append("SELECT ")
           sb.Append(" A.JimushoID, ")
           sb.Append(" A.NaibuID, ")
           sb.Append(" A.KanriID, ")
           sb.Append(" A.StartYmd, ")
           sb.Append(" A.KenpoHoushu, ")
           sb.Append(" A.KounenHoushu, ")
           sb.Append(" A.KenpoToukyu, ")
           sb.Append(" A.KounenToukyu, ")
           sb.Append(" A.HeikinHoushu ")
           sb.Append("FROM ")
           sb.Append(" M_NkyShainToukyuRireki A ")
           sb.Append("WHERE ")
           sb.Append(" A.JimushoID = @JimushoID AND ")
           sb.Append(" A.NaibuID = @NaibuID AND ")
           sb.Append(" A.StartYmd = ( ")
           sb.Append(" SELECT ")
           sb.Append("  MAX(StartYmd) ")
           sb.Append(" FROM ")
           sb.Append("  M_NkyShainToukyuRireki B ")
           sb.Append(" WHERE ")
           ' The subquery is correlated on all three keys, so each KanriID gets its own maximum.
           sb.Append("  B.JimushoID = A.JimushoID AND ")
           sb.Append("  B.NaibuID = A.NaibuID AND ")
           sb.Append("  B.KanriID = A.KanriID AND ")
           'StartYmd=20160523の場合
           ' Int(5)
           Dim StartM As Integer = NullReplace.NInt(NullReplace.NInt(StartYmd) / 100) - NullReplace.NInt(NullReplace.NInt(StartYmd) / 10000) * 100
           ' StartM is the month taken from the yyyyMMdd value: 20160523 gives 201605 - 2016*100 =
           ' 5. For April, 20160401 makes the subquery bound B.StartYmd < 20160901 and B.StartYmd
           ' <> 20160701. Otherwise, 20160523 gives B.StartYmd < 20160823. Style 112 yields
           ' 8-character yyyymmdd text, so the string comparison with StartYmd orders the dates
           ' correctly. There is no lower bound, so a row starting before StartYmd can be the
           ' result.
           If StartM = 4 Then
               sb.Append("  B.StartYmd < Convert(char(8),DateADD(m,5,Convert(datetime,@StartYmd)),112)")
               sb.Append("  AND B.StartYmd != Convert(char(8),DateADD(m,3,Convert(datetime,@StartYmd)),112)")
           Else
               sb.Append("  B.StartYmd < Convert(char(8),DateADD(m,3,Convert(datetime,@StartYmd)),112)")
           End If
           ' Grouping on the same keys as the correlation makes MAX return a single value per
           ' employee KanriID.
           sb.Append(" GROUP BY ")
           sb.Append("  B.JimushoID, B.NaibuID, B.KanriID")
           sb.Append(")")
           Dim sql As String = sb.ToString()

           ' @StartYmd is converted to datetime inside SQL Server, so it must be a date string the
           ' server can parse, such as yyyyMMdd.
           params.Add("@JimushoID", JimushoID)
           params.Add("@NaibuID", NaibuID)
           params.Add("@StartYmd", StartYmd)

           ' With no connection, the base class runs the query on its own. With a connection, it
           ' runs inside the caller's transaction.
           If con Is Nothing Then
               'コネクションの指定なし→トランザクションもない
               SelectToukyuRirekiData = ExecSelect(sql, params, AddressOf GetDBTableInfo, DataVersion)
           Else
               'コネクションの指定あり→トランザクションもある
               SelectToukyuRirekiData = ExecSelect(con, trans, sql, params, AddressOf GetDBTableInfo, DataVersion)
           End If

       End Function
       ''' <summary>
       ''' 同一と見なした履歴の開始・終了年月日取得
       ''' </summary>
       ''' <param name="JimushoID"></param>
       ''' <param name="NaibuID"></param>
       ''' <param name="StartYmd"></param>
       ''' <param name="con"></param>
       ''' <param name="trans"></param>
       ''' <param name="DataVersion"></param>
       ''' <returns></returns>
       ''' <remarks></remarks>
       Public Function SelectToukyuRirekiKaiteiData( _
            ByVal JimushoID As String, _
            ByVal NaibuID As Integer, _
            ByVal StartYmd As String, _
            Optional ByVal con As SqlClient.SqlConnection = Nothing, _
            Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
            Optional ByVal DataVersion As Integer = 0 _
        ) As DataSet

           Dim params As New ParameterCollection
           Dim sb As New StringBuilder

           ' The columns include EndYmd, so the caller gets each row's full start and end range.
           sb.Append("SELECT ")
           sb.Append(" A.JimushoID, ")
           sb.Append(" A.NaibuID, ")
           sb.Append(" A.KanriID, ")
           sb.Append(" A.StartYmd, ")
           sb.Append(" A.EndYmd ")
           sb.Append("FROM ")
           sb.Append(" M_NkyShainToukyuRireki A ")
           sb.Append("WHERE ")
           ' Only the office ID and internal ID filter the rows. Every KanriID and every period is
           ' returned.
           sb.Append(" A.JimushoID = @JimushoID AND ")
           sb.Append(" A.NaibuID = @NaibuID ")
           Dim sql As String = sb.ToString()

           params.Add("@JimushoID", JimushoID)
           params.Add("@NaibuID", NaibuID)
           params.Add("@StartYmd", StartYmd)

           If con Is Nothing Then
               'コネクションの指定なし→トランザクションもない
               SelectToukyuRirekiKaiteiData = ExecSelect(sql, params, AddressOf GetDBTableInfo, DataVersion)
           Else
               'コネクションの指定あり→トランザクションもある
               SelectToukyuRirekiKaiteiData = ExecSelect(con, trans, sql, params, AddressOf GetDBTableInfo, DataVersion)
           End If

       End Function

       ''' <summary>
       ''' データソースを取得する
       ''' </summary>
       ''' <returns>データソース</returns>
       ''' <remarks></remarks>
       Private Function GetDBTableInfo() As DataSet
           ' Every select in this class is loaded into this typed data set. CaseSensitive makes
           ' string comparisons inside the DataSet case-sensitive.
           GetDBTableInfo = New NkyShainToukyuRirekiData
           GetDBTableInfo.CaseSensitive = True
       End Function

#Region "【プロパティ】"
       ''' <summary>
       ''' テーブル定義ID
       ''' </summary>
       ''' <value></value>
       ''' <returns></returns>
       ''' <remarks></remarks>
       ReadOnly Property TypeDataSetId() As String
           Get
               ' This ID matches the typed data set class created by GetDBTableInfo.
               TypeDataSetId = "NkyShainToukyuRirekiData"
           End Get
       End Property
#End Region

   End Class
