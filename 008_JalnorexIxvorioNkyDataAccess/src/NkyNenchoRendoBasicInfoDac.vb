' Reads a summary of the M_NkyBasicInfo row in effect on a given business date for an office and
' internal ID. It also returns the span of salary months and bonus rounds present in the detail
' tables. The span comes from correlated subqueries, and the result fills a case-sensitive
' NKyRendoBasicInfoData made by GetBasicInfo.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")>
Public Class NkyNenchoRendoBasicInfoDac
	Inherits DacBase

#Region "public method"


	''' <summary>
	''' 基本情報SELECTメソッド
	''' </summary>
	''' <param name="JimushoID">管理コード 条件：事業所ID</param>
	''' <param name="NaibuID">内部ID 条件：内部ID </param>
	''' <param name="GyomuDate">業務処理年月日</param>
	''' <param name="con">SqlConnection</param>
	''' <param name="trans">SqlTransaction</param>
	''' <param name="DataVersion">データバージョン</param>
	''' <returns>DataSet</returns>
	Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal GyomuDate As String, _
		Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
		Optional ByVal DataVersion As Integer = 0) As DataSet

		' ds starts as an empty DataSet but is replaced by the result of ExecSelect in both
		' branches.
		Dim ds As New DataSet
		Dim param As New ParameterCollection
		Dim strSQL As New StringBuilder

		strSQL.Append("select ")
		strSQL.Append("M.ShainKbn,")
		' The subqueries take the MIN and MAX of Tsuki in T_NkyKyuyoMeisai and of Kai in
		' T_NkyShoyoMeisai for the same office and internal ID. For salary months 4 through 12,
		' the range is 4 and 12. With no detail rows, both values are NULL.
		strSQL.Append("(select min(K.tsuki) from T_NkyKyuyoMeisai K where K.JimushoID=M.JimushoID and K.NaibuID=M.NaibuID) as KyuyoShikyuRangeFrom,")
		strSQL.Append("(select max(K.tsuki) from T_NkyKyuyoMeisai K where K.JimushoID=M.JimushoID and K.NaibuID=M.NaibuID) as KyuyoShikyuRangeTo,")
		strSQL.Append("(select min(S.kai) from T_NkyShoyoMeisai S where S.JimushoID=M.JimushoID and S.NaibuID=M.NaibuID) as ShoyoShikyuRangeFrom,")
           strSQL.Append("(select max(S.kai) from T_NkyShoyoMeisai S where S.JimushoID=M.JimushoID and S.NaibuID=M.NaibuID) as ShoyoShikyuRangeTo,")
           ' NkyDataVersion is a fixed literal in the SQL, so every returned row carries the same
           ' value regardless of the stored data.
           strSQL.Append("'20260227' as NkyDataVersion, ")
		strSQL.Append("M.LastShikyuKbn, ")
		strSQL.Append("M.LastShikyuTsukiKai, ")
		strSQL.Append("M.LastShotokuZeiIkoKbn ")
		strSQL.Append("from M_NkyBasicInfo M ")
		strSQL.Append("where M.JimushoID=@JimushoID ")
		strSQL.Append("and M.NaibuID=@NaibuID ")
		' BETWEEN is inclusive, so a GyomuDate equal to StartYmd or EndYmd still matches, and
		' every basic-info row whose period covers the date is returned. GyomuDate is bound as a
		' string, so it must compare in the same form as the stored dates.
		strSQL.Append("and @GyomuDate between M.startymd and M.endymd")

		Dim scmName As String = strSQL.ToString
		'条件設定
		param.Add("@JimushoID", JimushoID)
		param.Add("@NaibuID", NaibuID)
		param.Add("@GyomuDate", GyomuDate)
		If (con Is Nothing) Then
			ds = ExecSelect(scmName, param, AddressOf GetBasicInfo, DataVersion)
		Else
			ds = ExecSelect(con, trans, scmName, param, AddressOf GetBasicInfo, DataVersion)
		End If

		Return ds

	End Function

	''' <summary>
	''' 基本情報テーブル取得メソッド
	''' </summary>
	''' <returns>DataSet</returns>
	''' <remarks></remarks>
	Private Function GetBasicInfo() As DataSet
		Dim ds As NKyRendoBasicInfoData = New NKyRendoBasicInfoData()
		ds.CaseSensitive = True
		Return ds
	End Function

#End Region

End Class
