' Runs the stored procedure UP_NkyShahoCalc for one office ID and internal ID. It passes the
' applicable date, history update flag, management ID and updating user as parameters. The
' caller's connection and transaction are used when con is given; otherwise the inherited
' ExecUpdate overload without a connection runs it.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社保月別処理用のDacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")>
Public Class NkyShahoCalcDac
    Inherits DacBase

    ''' <summary>
    ''' ストアド「UP_NkyShahoCalc」を実行する
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <remarks></remarks>
    Public Sub UpdateData(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal TekiyoYmd As String = "", Optional ByVal RirekiUpdateKbn As String = "1", Optional ByVal KanriID As Integer = 0, Optional ByVal UserID As String = "")
        Dim prms As New ParameterCollection

        prms.Add("@JimushoID", JimushoID)
        prms.Add("@NaibuID", NaibuID)
        ' Omitted optional arguments are still sent, with their defaults, so the procedure always
        ' receives all six parameters, for example RirekiUpdateKbn "1" and KanriID 0.
        prms.Add("@TekiyoYmd", TekiyoYmd)
        prms.Add("@RirekiUpdateKbn", RirekiUpdateKbn)
        prms.Add("@KanriID", KanriID)
        prms.Add("@UpdateUserID", UserID)

        If con Is Nothing Then
            ExecUpdate(CommandType.StoredProcedure, "UP_NkyShahoCalc", prms, DataVersion)
        Else
            ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyShahoCalc", prms, DataVersion)
        End If

    End Sub

End Class
