' Reads, deletes and inserts rows of M_NkyGensen for one office and client internal ID, and
' exposes them through the INkyDac contract. Result containers use TypeDataSetId to find the
' dataset slot this DAC fills. SelectInfo, DeleteInfo and InsertInfo each take an optional
' connection and transaction. They run on the caller's transaction when a connection is given, and
' through the base class without one otherwise. A caller replacing data runs DeleteInfo and then
' InsertInfo on the same transaction.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' 源泉データへのアクセスを行うDataAccess
''' </summary>
''' <remarks>源泉データへのアクセスを行う</remarks>
Public Class NkyGensenDac
       Inherits DacBase
       Implements INkyDac

       ''' <summary>
       ''' コンストラクタ
       ''' </summary>
       ''' <remarks></remarks>
       Public Sub New()
           MyBase.New()
       End Sub

#Region " プロパティ "

       ''' <summary>
       ''' データセットIDの取得
       ''' </summary>
       ''' <value>NkyGensenData</value>
       ''' <returns>M_NkyGensenのデータセットID</returns>
       ''' <remarks></remarks>
       Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
           Get
               ' Result containers pass this value to FindDataset to find this DAC's slot, so
               ' changing it changes which dataset receives the rows.
               Return "NkyGensenData"
           End Get
       End Property

#End Region

#Region " データセット "

#Region " 源泉データのデータセットを取得する "

       ''' <summary>
       ''' 指定・源泉データを取得
       ''' </summary>
       ''' <param name="JimushoID">事務所ID</param>
       ''' <param name="NaibuID">内部ID</param>
       ''' <param name="con">コネクション</param>
       ''' <param name="trans">トランザクション</param>
       ''' <param name="DataVersion">バージョン</param>
       ''' <returns>源泉データ</returns>
       ''' <remarks></remarks>
       Public Overloads Function SelectInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo
           ' Both keys are bound before the SQL is built, so the statement generated from the
           ' table name can refer to them.
           Dim param As New ParameterCollection
           param.Add("@JimushoID", JimushoID)
           param.Add("@NaibuID", NaibuID)

           Dim sb As New StringBuilder
           ' The typed dataset describes the columns to select, and the base GetSelectSQL produces
           ' the statement from it.
           sb.Append(GetSelectSQL(New NkyGensenData, param, "M_NkyGensen"))

           Dim sql As String = sb.ToString
           ' A missing connection sends the query through the base class's own path. A given
           ' connection runs it inside the caller's transaction.
           If con Is Nothing Then
               Return MyBase.ExecSelect(sql, param, AddressOf GetNkyGensen, DataVersion)
           Else
               Return MyBase.ExecSelect(con, trans, sql, param, AddressOf GetNkyGensen, DataVersion)
           End If
       End Function

       ''' <summary>
       ''' 源泉データのデータセットを取得する
       ''' </summary>
       ''' <returns>源泉データ</returns>
       ''' <remarks></remarks>
       Private Function GetNkyGensen() As DataSet
           Dim resultDs As New NkyGensenData
           ' Setting CaseSensitive makes string comparisons inside this dataset case-sensitive.
           resultDs.CaseSensitive = True
           Return resultDs
       End Function

#End Region

#End Region

#Region " CRUD "

       ''' <summary>
       ''' 源泉データの挿入を行うAPI
       ''' </summary>
       ''' <param name="ds">源泉データのデータセット</param>
       ''' <returns>更新件数</returns>
       ''' <remarks></remarks>
       Public Overloads Function InsertInfo(ByVal ds As DataSet, _
                               Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0, _
                               Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo
           ' Every row of M_NkyGensen is stamped with the updater's ID and the local time before
           ' the insert. The dataset must contain that table, or Tables returns Nothing and the
           ' loop throws.
           For Each dr As DataRow In ds.Tables("M_NkyGensen").Rows
               dr("LastUpdateUserID") = UserId			'更新者ID
               dr("LastUpdateTime") = Date.Now		    '更新日時
           Next

           ' When a connection is given, the insert shares the caller's transaction, which is how
           ' a preceding delete and this insert become one unit.
           If con Is Nothing Then
               Return MyBase.ExecInsert(ds, "M_NkyGensen", "M_NkyGensen", DataVersion)
           Else
               Return MyBase.ExecInsert(ds, "M_NkyGensen", "M_NkyGensen", con, trans, DataVersion)
           End If
       End Function

       ''' <summary>
       ''' 源泉データの削除を行うAPI
       ''' </summary>
       ''' <param name="JimushoID">事務所ID</param>
       ''' <param name="NaibuID">内部ID</param>
       ''' <param name="con">コネクション</param>
       ''' <param name="trans">トランザクション</param>
       ''' <param name="DataVersion">バージョン</param>
       ''' <returns>更新件数</returns>
       ''' <remarks></remarks>
       Public Overloads Function DeleteInfo(ByVal JimushoID As String, _
                           ByVal NaibuID As Integer, _
                           Optional ByVal con As SqlConnection = Nothing, _
                           Optional ByVal trans As SqlTransaction = Nothing, _
                           Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
           ' Only office and internal ID are bound, so the delete removes every M_NkyGensen row
           ' for that pair.
           Dim param As New ParameterCollection
           param.Add("@JimushoID", JimushoID)
           param.Add("@NaibuID", NaibuID)

           Dim sql As String = GetDeleteSQL("M_NkyGensen", param)

           If con Is Nothing Then
               Return MyBase.ExecDelete(sql, param, DataVersion)
           Else
               Return MyBase.ExecDelete(con, trans, sql, param, DataVersion)
           End If
       End Function

#End Region

   End Class
