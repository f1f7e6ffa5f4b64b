' Reads, writes and deletes rows of M_CmmKomonsakiRendoInfo by the JimushoID and NaibuID key pair.
' It can also read or update the NkyNenchoAutoRendoKbn column on its own. Every public method
' takes an optional connection and transaction. When the connection is Nothing, the DacBase
' overload that needs none is called. Otherwise the caller's connection and transaction are passed
' on, so the statement runs inside the caller's unit of work. SelectInfo passes
' GetCmmKomonsakiRendoInfo to ExecSelect as the factory for the typed result DataSet, and every
' statement uses parameters for its values.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Data.SqlClient

''' <summary>
''' CmmKomonsakiRendoInfoDac Class
''' </summary>
''' <remarks></remarks>
Public Class CmmKomonsakiRendoInfoDac
    Inherits DacBase

    Implements INkyDac

#Region "INKyDacメソッド"

    ''' <summary>
    ''' TypeDataSetId Property
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Names the typed DataSet that GetCmmKomonsakiRendoInfo creates. Other classes here
            ' pass a DAC's TypeDataSetId to FindDataset to locate the child DataSet to merge into.
            Return "CmmKomonsakiRendoInfoData"
        End Get
    End Property

    ''' <summary>
    '''  M_CmmKomonsakiRendoInfo選択処理
    ''' </summary>
    ''' <param name="jimushoID">jimushoID</param>
    ''' <param name="naibuID">NaibuID</param>
    ''' <param name="con">接続クラス</param>
    ''' <param name="trans">トランザクションクラス</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal jimushoID As String, ByVal naibuID As Integer, _
      Optional ByVal con As SqlClient.SqlConnection = Nothing, _
      Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
      Optional ByVal dataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo

        ' Both key parameters are added before GetSelectSQL is called, because the collection is
        ' passed to it along with a new CmmKomonsakiRendoInfoData and the table name.
        Dim paramList As New DacBase.ParameterCollection

        paramList.Add("@JimushoID", jimushoID)
        paramList.Add("@NaibuID", naibuID)

        Dim sql As String = GetSelectSQL(New CmmKomonsakiRendoInfoData(), paramList, _
               "M_CmmKomonsakiRendoInfo")

        ' With no connection, the overload without con and trans is used. With one, trans is
        ' passed along exactly as given, even when it is Nothing.
        If con Is Nothing Then
            Return ExecSelect(sql, paramList, AddressOf GetCmmKomonsakiRendoInfo, dataVersion)
        Else
            Return ExecSelect(con, trans, sql, paramList, AddressOf GetCmmKomonsakiRendoInfo, dataVersion)

        End If

    End Function
    ''' <summary>
    ''' M_CmmKomonsakiRendoInfoテーブル登録
    ''' </summary>
    ''' <param name="ds">更新した値を保持するデータセット</param>
    ''' <returns>更新処理の処理の件数</returns>
    ''' <remarks></remarks>
    Public Function InsertInfo(ByVal ds As DataSet, _
                Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                Optional ByVal dataVersion As Integer = 0, _
                Optional ByVal userId As String = "") As Integer Implements INkyDac.InsertInfo

        ' Before insertion, every row is stamped with the userId argument (an empty string when
        ' omitted) and the client clock time. The table must exist in ds under this name;
        ' otherwise ds.Tables returns Nothing and .Rows throws NullReferenceException.
        For Each dr As DataRow In ds.Tables("M_CmmKomonsakiRendoInfo").Rows
            dr("LastUpdateUserID") = userId
            dr("LastUpdateTime") = DateTime.Now
        Next
        If con Is Nothing Then
            Return ExecInsert(ds, "M_CmmKomonsakiRendoInfo", "M_CmmKomonsakiRendoInfo", dataVersion)
        Else
            Return ExecInsert(ds, "M_CmmKomonsakiRendoInfo", "M_CmmKomonsakiRendoInfo", con, trans, dataVersion)

        End If

    End Function

    ''' <summary>
    '''  M_CmmKomonsakiRendoInfo削除処理
    ''' </summary>
    ''' <param name="jimushoID">jimushoID</param>
    ''' <param name="naibuID">NaibuID</param>
    ''' <param name="con">接続クラス</param>
    ''' <param name="trans">トランザクションクラス</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>処理結果</returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal jimushoID As String, _
                      ByVal naibuID As Integer, _
                      Optional ByVal con As SqlClient.SqlConnection = Nothing, _
                      Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
                      Optional ByVal dataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ' Both predicates must match, so only rows for the one JimushoID/NaibuID pair are deleted.
        ' The StringBuilder capacity is only an initial size.
        Dim sql As New StringBuilder(110)
        Dim paramList As New DacBase.ParameterCollection

        sql.Append("DELETE FROM M_CmmKomonsakiRendoInfo ")
        sql.Append(" WHERE (JimushoID = @JimushoID) ")
        sql.Append("   AND (NaibuID = @NaibuID) ")

        paramList.Add("@JimushoID", jimushoID)
        paramList.Add("@NaibuID", naibuID)

        If con Is Nothing Then
            Return ExecDelete(sql.ToString, paramList, dataVersion)
        Else
            Return ExecDelete(con, trans, sql.ToString, paramList, dataVersion)

        End If
    End Function

    ''' <summary>
    ''' M_CmmKomonsakiRendoInfo情報取得
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetCmmKomonsakiRendoInfo() As DataSet

        Dim result As New CmmKomonsakiRendoInfoData
        ' CaseSensitive on the whole DataSet makes string comparisons such as Select, filters and
        ' sorting case-sensitive in every table it holds.
        result.CaseSensitive = True

        Return result

    End Function
#End Region


    ''' <summary>
    ''' 【年調処理】年末調整事務所連動区分を更新する(N101415)
    ''' </summary>
    ''' <param name="ds">DataSet</param>
    ''' <param name="con">接続クラス</param>
    ''' <param name="trans">トランザクションクラス</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <param name="userID">ログインユーザーID</param>
    ''' <returns>処理結果</returns>
    ''' <remarks></remarks>
    Public Function UpdateNkyNenchoAutoRendoKbn(ByVal ds As DataSet, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal dataVersion As Integer = 0, _
        Optional ByVal userID As String = "") As Integer


        ' Only the first row of ds's M_CmmKomonsakiRendoInfo table is read, for both the key and
        ' the new flag value. Extra rows are ignored, and an empty table makes Rows(0) throw
        ' IndexOutOfRangeException.
        Dim sql As New StringBuilder(230)
        Dim param As New DacBase.ParameterCollection

        'データセットの内容取得
        Dim dtRow As DataRow = ds.Tables("M_CmmKomonsakiRendoInfo").Rows(0)

        'SQL文作成
        sql.Append("UPDATE M_CmmKomonsakiRendoInfo ")
        sql.Append("SET    NkyNenchoAutoRendoKbn = @NkyNenchoAutoRendoKbn, ")
        sql.Append("       LastUpdateUserID = @UserID, ")
        ' The timestamp comes from the database server's GETDATE(), whereas InsertInfo stamps the
        ' client's DateTime.Now.
        sql.Append("       LastUpdateTime = GETDATE() ")
        sql.Append("WHERE JimushoID = @JimushoID ")
        sql.Append("AND   NaibuID = @NaibuID ")

        'パラメータ設定
        param.Add("@JimushoID", dtRow("JimushoID"))
        param.Add("@NaibuID", dtRow("NaibuID"))
        ' @UserID takes the userID argument, not a value from the row, so it is an empty string
        ' when omitted.
        param.Add("@UserID", userID)
        param.Add("@NkyNenchoAutoRendoKbn", dtRow("NkyNenchoAutoRendoKbn"))

        'SQL実行
        If con Is Nothing Then
            Return ExecUpdate(sql.ToString, param, dataVersion)
        Else
            Return ExecUpdate(con, trans, sql.ToString, param, dataVersion)
        End If

    End Function

    ''' <summary>
    ''' 【年調処理】年末調整事務所連動区分を取得する(N101415)
    ''' </summary>
    ''' <param name="jimushoID">事務所ID</param>
    ''' <param name="naibuID">内部ID</param>
    ''' <param name="con">接続クラス</param>
    ''' <param name="trans">トランザクションクラス</param>
    ''' <param name="dataVersion">データバージョン</param>
    ''' <returns>年末調整事務所連動区分</returns>
    ''' <remarks></remarks>
    Public Function GetNkyNenchoAutoRendoKbn(ByVal jimushoID As String, ByVal naibuID As Integer, _
        Optional ByVal con As SqlClient.SqlConnection = Nothing, _
        Optional ByVal trans As SqlClient.SqlTransaction = Nothing, _
        Optional ByVal dataVersion As Integer = 0) As Boolean

        Dim sql As New StringBuilder(130)
        Dim paramList As New DacBase.ParameterCollection


        ' Selects only the flag column for the key pair. The raw scalar from ExecScalar is passed
        ' through NullReplace.NBool to produce the Boolean this method returns.
        sql.Append("SELECT NkyNenchoAutoRendoKbn ")
        sql.Append("FROM   M_CmmKomonsakiRendoInfo ")
        sql.Append("WHERE JimushoID = @JimushoID ")
        sql.Append("AND   NaibuID = @NaibuID ")

        paramList.Add("@JimushoID", jimushoID)
        paramList.Add("@NaibuID", naibuID)

        If con Is Nothing Then
            Return NullReplace.NBool(ExecScalar(sql.ToString, paramList, dataVersion))
        Else
            Return NullReplace.NBool(ExecScalar(con, trans, sql.ToString, paramList, dataVersion))
        End If

    End Function

End Class
