' Runs the stored procedure UP_NkySelectSyoyoIchiran to fetch bonus list print data, mapping a
' parameter hashtable and a custom-info object onto the procedure's named arguments. Optional
' range filters that are null or empty become DBNull. The selected IDs are joined into one
' comma-separated string. Results are read into a plain dataset holding a single table named
' PrintDataTbl.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("10.1.0")> _
Public Class NkyShoyoListOutputDac
    Inherits DacBase


    ''' <summary>
    ''' 社員情報取得処理のメイン
    ''' </summary>
    ''' <param name="JimushoID">事業所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="MyList">各種パラメータ</param>
    ''' <param name="nkyCommonSelectCustomInfo">各種パラメータ</param>
    ''' <returns>取得データ</returns>
    Public Function SelectPrintData(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal MyList As Hashtable, ByVal nkyCommonSelectCustomInfo As NkyShoyoListOutputCustomInfo, Optional ByVal con As SqlClient.SqlConnection = Nothing, Optional ByVal trans As SqlClient.SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet
        Dim params As New ParameterCollection()

        Dim strSql As New Text.StringBuilder

        ' Each procedure argument is bound by name to a command parameter. Some names differ
        ' between the two sides: @JigyoshoCodeFrom/To take @JigyoshoFrom/To, and @x_KanriID takes
        ' @SelectList.
        strSql.Append("EXEC [dbo].[UP_NkySelectSyoyoIchiran]")
        strSql.Append("        @JimushoID = @JimushoID,")
        strSql.Append("        @NaibuID = @NaibuID,")
        strSql.Append("        @Shikyubi = @Shikyubi,")
        strSql.Append("        @ShikyubiFrom = @ShikyubiFrom,")
        strSql.Append("        @ShikyubiTo = @ShikyubiTo,")
        strSql.Append("        @Kai = @Kai,")
        strSql.Append("        @SortKey = @SortKey,")
        strSql.Append("        @JigyoshoCodeFrom = @JigyoshoFrom,")
        strSql.Append("        @JigyoshoCodeTo = @JigyoshoTo,")
        strSql.Append("        @BukaCodeFrom = @BukaCodeFrom,")
        strSql.Append("        @BukaCodeTo = @BukaCodeTo,")
        strSql.Append("        @ShainFrom = @ShainFrom,")
        strSql.Append("        @ShainTo = @ShainTo,")
        strSql.Append("        @x_KanriID = @SelectList")

        'バインド変数の設定
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)
        ' Shikyubi, Kai and SortKey are passed as stored in the hashtable, without the
        ' empty-to-DBNull conversion used for the range filters.
        params.Add("@Shikyubi", MyList("Shikyubi"))
        params.Add("@Kai", MyList("Kai"))
        params.Add("@SortKey", MyList("SortKey"))

        ' A missing or empty entry becomes DBNull. Any other value must convert to Date and is
        ' sent as eight-digit yyyyMMdd text; a value that cannot convert throws here.
        If MyList("ShikyubiFrom") IsNot Nothing AndAlso String.Empty.CompareTo(MyList("ShikyubiFrom").ToString) <> 0 Then
            params.Add("@ShikyubiFrom", CType(MyList("ShikyubiFrom"), Date).ToString("yyyyMMdd"))
        Else
            params.Add("@ShikyubiFrom", DBNull.Value)
        End If

        If MyList("ShikyubiTo") IsNot Nothing AndAlso String.Empty.CompareTo(MyList("ShikyubiTo").ToString) <> 0 Then
            params.Add("@ShikyubiTo", CType(MyList("ShikyubiTo"), Date).ToString("yyyyMMdd"))
        Else
            params.Add("@ShikyubiTo", DBNull.Value)
        End If

        ' nkyCommonSelectCustomInfo must be supplied, because its fields are read directly. Each
        ' From/To code is sent as given, and null or empty becomes DBNull so the procedure sees no
        ' bound.
        If nkyCommonSelectCustomInfo.JigyoshoFrom IsNot Nothing AndAlso String.Empty.CompareTo(nkyCommonSelectCustomInfo.JigyoshoFrom) <> 0 Then
            params.Add("@JigyoshoFrom", nkyCommonSelectCustomInfo.JigyoshoFrom.ToString)
        Else
            params.Add("@JigyoshoFrom", DBNull.Value)
        End If
        If nkyCommonSelectCustomInfo.JigyoshoTo IsNot Nothing AndAlso String.Empty.CompareTo(nkyCommonSelectCustomInfo.JigyoshoTo) <> 0 Then
            params.Add("@JigyoshoTo", nkyCommonSelectCustomInfo.JigyoshoTo.ToString)
        Else
            params.Add("@JigyoshoTo", DBNull.Value)
        End If


        If nkyCommonSelectCustomInfo.BukaCodeFrom IsNot Nothing AndAlso String.Empty.CompareTo(nkyCommonSelectCustomInfo.BukaCodeFrom) <> 0 Then
            params.Add("@BukaCodeFrom", nkyCommonSelectCustomInfo.BukaCodeFrom.ToString)
        Else
            params.Add("@BukaCodeFrom", DBNull.Value)
        End If
        If nkyCommonSelectCustomInfo.BukaCodeTo IsNot Nothing AndAlso String.Empty.CompareTo(nkyCommonSelectCustomInfo.BukaCodeTo) <> 0 Then
            params.Add("@BukaCodeTo", nkyCommonSelectCustomInfo.BukaCodeTo)
        Else
            params.Add("@BukaCodeTo", DBNull.Value)
        End If

        If nkyCommonSelectCustomInfo.ShainFrom IsNot Nothing AndAlso String.Empty.CompareTo(nkyCommonSelectCustomInfo.ShainFrom) <> 0 Then
            params.Add("@ShainFrom", nkyCommonSelectCustomInfo.ShainFrom)
        Else
            params.Add("@ShainFrom", DBNull.Value)
        End If
        If nkyCommonSelectCustomInfo.ShainTo IsNot Nothing AndAlso String.Empty.CompareTo(nkyCommonSelectCustomInfo.ShainTo) <> 0 Then
            params.Add("@ShainTo", nkyCommonSelectCustomInfo.ShainTo)
        Else
            params.Add("@ShainTo", DBNull.Value)
        End If

        ' Joins the array with commas and no trailing separator: {"A","B","C"} becomes "A,B,C" and
        ' {"A"} becomes "A". An empty array yields an empty string rather than DBNull; only a null
        ' array sends DBNull.
        If nkyCommonSelectCustomInfo.SelectList IsNot Nothing Then
            Dim sb As New Text.StringBuilder
            For i As Integer = 0 To nkyCommonSelectCustomInfo.SelectList.Length - 1
                If i = nkyCommonSelectCustomInfo.SelectList.Length - 1 Then
                    sb.Append(nkyCommonSelectCustomInfo.SelectList(i))
                Else
                    sb.Append(nkyCommonSelectCustomInfo.SelectList(i))
                    sb.Append(",")
                End If
            Next
            params.Add("@SelectList", sb.ToString())
        Else
            params.Add("@SelectList", DBNull.Value)
        End If

        ' A null connection leaves connection handling to the base class. Otherwise the procedure
        ' runs inside the caller's connection and transaction.
        If con Is Nothing Then
            Return Me.ExecSelect(strSql.ToString, params, AddressOf Me.GetPrintDataDataSet, DataVersion)
        Else
            Return Me.ExecSelect(con, trans, strSql.ToString, params, AddressOf Me.GetPrintDataDataSet, DataVersion)
        End If
    End Function


    ''' <summary>
    ''' 印刷データのデータセット取得処理
    ''' </summary>
    ''' <returns>データセット</returns>
    Private Function GetPrintDataDataSet() As DataSet
        'データセットの取得
        Dim dsTmp As New DataSet
        ' The results are read into this single table named PrintDataTbl, which callers look up by
        ' that name.
        dsTmp.Tables.Add("PrintDataTbl")
        Return dsTmp
    End Function

End Class
