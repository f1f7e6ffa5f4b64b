' Fetches print title data by running the stored procedure UP_NkySelectLayout for one JimushoID
' and NaibuID pair. SelectPrintTitle binds every procedure argument by name and takes only the
' GetKbn value from the caller's Hashtable. The remaining filters are sent as NULL. The result is
' read into a plain DataSet holding a single untyped table named TitleTable. A supplied connection
' and transaction are passed through to ExecSelect.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' DAC　共通
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.2.0")> _
Public Class NkyKyuyoTitleDac : Inherits DacBase : Implements INkyDac
    '//******* グローバル定数定義 ********
    '// パラメータ
    Const GETKBN As String = "GetKbn"


    ''' <summary>
    ''' 給与振込の印刷タイトル取得を行います。<br/>
    ''' </summary>
    ''' <param name="JimushoID"></param>
    ''' <param name="NaibuID"></param>
    ''' <param name="paramList"></param>
    ''' <param name="con"></param>
    ''' <param name="trans"></param>
    ''' <param name="DataVersion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectPrintTitle(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal paramList As Hashtable, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet

        Dim param As New ParameterCollection
        Dim sql As New Text.StringBuilder

        ' Each argument is written as @name = @name, so the clauses need not follow the
        ' procedure's declared parameter order; every @name here needs a matching entry in param.
        sql.Append("EXEC [dbo].[UP_NkySelectLayout]")
        sql.Append("        @JimushoID = @JimushoID,")
        sql.Append("        @NaibuID = @NaibuID,")
        sql.Append("        @ShikyubiFrom = @ShikyubiFrom,")
        sql.Append("        @ShikyubiTo = @ShikyubiTo,")
        sql.Append("        @Tsuki = @Tsuki,")
        sql.Append("        @GetKbn = @GetKbn,")
        sql.Append("        @DataKbn = @DataKbn,")
        sql.Append("        @SortKey = @SortKey,")
        sql.Append("        @JigyoshoCodeFrom = @JigyoshoCodeFrom,")
        sql.Append("        @JigyoshoCodeTo = @JigyoshoCodeTo,")
        sql.Append("        @BukaCodeFrom = @BukaCodeFrom,")
        sql.Append("        @BukaCodeTo = @BukaCodeTo,")
        sql.Append("        @ShainFrom = @ShainFrom,")
        sql.Append("        @ShainTo = @ShainTo,")
        sql.Append("        @x_KanriID = @x_KanriID")

        Dim txt As String = sql.ToString

        param.Add("@JimushoID", JimushoID)
        param.Add("@NaibuID", NaibuID)
        ' When paramList has no GetKbn entry, the Hashtable returns Nothing, and a paramList of
        ' Nothing throws NullReferenceException.
        param.Add("@GetKbn", paramList.Item(GETKBN))
        ' The date, month, category, sort and code-range filters, along with x_KanriID, are all
        ' sent as DBNull, so the procedure receives NULL for each of them.
        param.Add("@ShikyubiFrom", DBNull.Value)
        param.Add("@ShikyubiTo", DBNull.Value)
        param.Add("@Tsuki", DBNull.Value)
        param.Add("@DataKbn", DBNull.Value)
        param.Add("@SortKey", DBNull.Value)
        param.Add("@JigyoshoCodeFrom", DBNull.Value)
        param.Add("@JigyoshoCodeTo", DBNull.Value)
        param.Add("@BukaCodeFrom", DBNull.Value)
        param.Add("@BukaCodeTo", DBNull.Value)
        param.Add("@ShainFrom", DBNull.Value)
        param.Add("@ShainTo", DBNull.Value)
        param.Add("@x_KanriID", DBNull.Value)

        If con Is Nothing Then
            Return ExecSelect(txt, param, AddressOf GetPrintDataDataSet, DataVersion)
        Else
            Return ExecSelect(con, trans, txt, param, AddressOf GetPrintDataDataSet, DataVersion)
        End If
    End Function
    'データセットを生成して返す
    Private Function GetPrintDataDataSet() As DataSet
        ' No columns are declared on TitleTable, so its shape is not fixed anywhere in this file.
        Dim ds As New DataSet
        ds.Tables.Add("TitleTable")
        Return ds
    End Function

    ''' <summary>
    ''' 取得処理を行うファンクションです。<br/>
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As System.Data.DataSet Implements INkyDac.SelectInfo
    End Function

    ''' <summary>
    ''' 削除処理を行う
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo
    End Function

    Public Function InsertInfo(ByVal ds As System.Data.DataSet, Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0, Optional ByVal UserId As String = "") As Integer Implements INkyDac.InsertInfo
    End Function

    ''' <summary>
    ''' TypeDataSetId
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            Return "NkyKyuyoShikyubiData"
        End Get
    End Property
End Class
