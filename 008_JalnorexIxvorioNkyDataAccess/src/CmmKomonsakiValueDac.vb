' Exposes M_CmmKomonsakiValue through the INkyDac contract. SelectInfo filters by JimushoID alone
' and has GetSelectSQL generate the statement from a new CmmKomonsakiValueData and the TableName
' constant. It then swaps a %NENDO% table-name placeholder for the plain table name. Finally it
' has ExecSelect run the query with GetCmmKomonsakiValueDataSet as the factory for the typed
' result.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data
Imports System.Data.SqlClient

''' <summary>
''' 証明・証明拡張テーブルDac
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("10.0.0")> _
Public Class CmmKomonsakiValueDac
    Inherits DacBase
    Implements INkyDac

    'テーブル名
    Private Const TableName As String = "M_CmmKomonsakiValue"

#Region "Public"

    ''' <summary>
    ''' テーブルの親テーブルをキーとして登録されているデータセット型のIDを取得する
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセット型名</returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return " CmmKomonsakiValueData"
        End Get
    End Property

    ''' <summary>
    ''' 選択処理
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="con">今回処理に使用するコネクション</param>
    ''' <param name="trans">今回処理に使用するトランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <returns>選択したデータが格納されているデータセット</returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, _
                                ByVal NaibuID As Integer, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0 _
                                ) As DataSet Implements INkyDac.SelectInfo

        ' Only @JimushoID is added. NaibuID is accepted for the interface but never reaches the
        ' query, so rows for every NaibuID of that office come back.
        Dim paramList As New DacBase.ParameterCollection
        'パラメータを格納するコレクション

        paramList.Add("@JimushoID", JimushoID)

        'SELECT文の取得
        Dim selectString As String = _
            GetSelectSQL(New CmmKomonsakiValueData, paramList, _
                         TableName)

        'MERGE文判定用
        selectString = selectString.Replace("M_CmmKomonsakiValue%NENDO%", TableName)

        ' The text run here already has the %NENDO% placeholder replaced by TableName, so a
        ' placeholder from GetSelectSQL is not sent to the server as a literal table name.
        If con Is Nothing Then
            Return ExecSelect(selectString, _
                              paramList, _
                              AddressOf GetCmmKomonsakiValueDataSet, _
                              DataVersion)

        Else
            ' Same query on the caller's connection and transaction, so it sees changes that
            ' transaction has made but not yet committed.
            Return ExecSelect(con, trans, selectString, _
                              paramList, _
                              AddressOf GetCmmKomonsakiValueDataSet, _
                              DataVersion)

        End If

    End Function

    ''' <summary>
    ''' テーブルCmmKomonsakiValueが選択処理のデータセットを返す
    ''' </summary>
    ''' <returns>選択処理のデータセット</returns>
    ''' <remarks></remarks>
    Private Function GetCmmKomonsakiValueDataSet() As DataSet

        ' Case sensitivity is set on the M_CmmKomonsakiValue table alone rather than on the whole
        ' DataSet, so only that table's string comparisons become case-sensitive.
        Dim result As New CmmKomonsakiValueData

        result.M_CmmKomonsakiValue.CaseSensitive = True
        Return result

    End Function

    ''' <summary>
    ''' 登録処理
    ''' </summary>
    ''' <param name="ds">登録するデータが格納されているデータセット</param>
    ''' <returns>処理結果(処理結果が成功の時)：更新された件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                                Optional ByVal DataVersion As Integer = 0, _
                                Optional ByVal UserId As String = "") As Integer _
                                Implements INkyDac.InsertInfo

        Return 0

    End Function

    ''' <summary>
    ''' 削除処理
    ''' </summary>
    ''' <param name="JimushoID">"事務所ID</param>
    ''' <param name="con">今回処理に使用するコネクション</param>
    ''' <param name="trans">今回処理に使用するトランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, _
                               ByVal NaibuID As Integer, _
                               Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                               Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                               Optional ByVal DataVersion As Integer = 0 _
                               ) As Integer Implements INkyDac.DeleteInfo

        Return 0
    End Function

#End Region

End Class
