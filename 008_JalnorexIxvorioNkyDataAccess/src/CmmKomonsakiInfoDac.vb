' Reads, inserts and deletes rows of table M_CmmKomonsakiInfo for one JimushoID and NaibuID pair
' under the INkyDac contract. Unlike the neighbouring classes, the select and insert SQL text
' comes from DacBase helpers driven by the typed dataset. InsertInfo also builds its parameters
' from the column-name list GetColumnInfos returns, instead of from a fixed list. DeleteInfo uses
' hand-written SQL. Each method passes con and trans only when a connection is given, and forwards
' DataVersion unchanged.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' ----------------------------------------------------------------------
''' <jaTitle>顧問先情報マスタデータアクセスクラス</jaTitle>
''' <jaBrief></jaBrief>
''' <jaDetails></jaDetails>
''' <remarks></remarks>
''' ----------------------------------------------------------------------
Public Class CmmKomonsakiInfoDac
    Inherits DacBase
    Implements INkyDac

    ''' ----------------------------------------------------------------------
    ''' <summary>データセット識別ID</summary>
    ''' <value></value>
    ''' <returns>データセット識別ID</returns>
    ''' ----------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Matches the class name of the typed dataset that GetCmmKomonsakiInfo creates.
            Return "CmmKomonsakiInfoData"
        End Get
    End Property

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース検索処理</jaTitle>
    ''' <jaBrief>顧問先情報をデータベースから検索する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="JimushoID">事務所ID</jaParam>
    ''' <jaParam name="NaibuID">内部ID</jaParam>
    ''' <jaParam name="con">[省略可能]コネクションオブジェクト</jaParam>
    ''' <jaParam name="trans">[省略可能]トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion">[省略可能]データバージョン</jaParam>
    ''' <jaReturns>検索結果が格納されたDataSetオブジェクト</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function SelectInfo( _
             ByVal JimushoID As String _
           , ByVal NaibuID As Integer _
           , Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing _
           , Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing _
           , Optional ByVal DataVersion As Integer = 0 _
           ) As System.Data.DataSet Implements INkyDac.SelectInfo


        ' パラメータの設定
        Dim params As New DacBase.ParameterCollection
        ' The key parameters are added before GetSelectSQL runs, because that call receives this
        ' same collection.
        params.Add("@JimushoID", JimushoID)
        params.Add("@NaibuID", NaibuID)

        Dim sql As String
        ' GetSelectSQL is given a fresh, empty CmmKomonsakiInfoData instance, the parameters and
        ' the table name. That instance is separate from the dataset ExecSelect later returns.
        sql = MyBase.GetSelectSQL(New CmmKomonsakiInfoData, params, "M_CmmKomonsakiInfo")

        ' Picks the ExecSelect overload by whether con was supplied. GetCmmKomonsakiInfo is passed
        ' by address in both branches.
        If con Is Nothing Then
            Return ExecSelect(sql, params, AddressOf GetCmmKomonsakiInfo, DataVersion)

        Else
            Return ExecSelect(con, trans, sql, params, AddressOf GetCmmKomonsakiInfo, DataVersion)

        End If

    End Function

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース登録処理</jaTitle>
    ''' <jaBrief>顧問先情報をデータベースへ登録する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="ds">顧問先情報を格納したデータセットオブジェクト</jaParam>
    ''' <jaParam name="con">[省略可能]コネクションオブジェクト</jaParam>
    ''' <jaParam name="trans">[省略可能]トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion">[省略可能]データバージョン</jaParam>
    ''' <jaParam name="UserId">[省略可能]更新者ID</jaParam>
    ''' <jaReturns>処理結果</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function InsertInfo( _
             ByVal ds As System.Data.DataSet _
           , Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing _
           , Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing _
           , Optional ByVal DataVersion As Integer = 0 _
           , Optional ByVal UserId As String = "" _
           ) As Integer Implements INkyDac.InsertInfo


        ' SQL文の設定
        Dim sql As String
        ' The insert SQL is derived from the caller's own dataset and the table name, so its shape
        ' follows whatever columns that dataset defines.
        sql = MyBase.GetInsertSQL(ds, "M_CmmKomonsakiInfo")

        ' カラム名の取得
        Dim colInfos As ArrayList
        ' The code treats each entry as a parameter name: the column name with "@" in front. It
        ' strips the "@" to read the row and compares the upper-cased entry against
        ' "@LASTUPDATETIME".
        colInfos = MyBase.GetColumnInfos(ds, False, "M_CmmKomonsakiInfo")

        ' パラメータの設定
        Dim params As New DacBase.ParameterCollection
        Dim colInfo As String
        For Each colInfo In colInfos
            ' Comparing in upper case catches any casing, so "@LastUpdateTime" becomes
            ' "@LASTUPDATETIME" and gets no parameter.
            If colInfo.ToUpper <> "@LASTUPDATETIME" Then
                params.Add(colInfo)
            End If
        Next

        ' パラメータ値の設定と登録
        Dim row As DataRow
        Dim colInfo1 As String
        Dim Result As Integer = 0
        ' Every row of M_CmmKomonsakiInfo is inserted with the same SQL and reused parameters. A
        ' missing table makes Tables return Nothing and the loop throw, and an empty one returns
        ' 0.
        For Each row In ds.Tables("M_CmmKomonsakiInfo").Rows
            For Each colInfo1 In colInfos
                ' The empty ElseIf for LASTUPDATETIME must stay ahead of the Else. That name was
                ' never added as a parameter, so the Else would look up a parameter that does not
                ' exist.
                If colInfo1.ToUpper = "@LASTUPDATEUSERID" Then
                    params.Item(colInfo1).Value = UserId
                ElseIf colInfo1.ToUpper = "@LASTUPDATETIME" Then
                Else
                    ' "@NaibuID" becomes "NaibuID", and the row's NaibuID value is copied, DBNull
                    ' included. Replace strips every "@" in the name, not just the leading one.
                    params.Item(colInfo1).Value = row(colInfo1.Replace("@", ""))
                End If
            Next

            ' All rows share the given con and trans. Result adds up ExecInsert's return for each
            ' row.
            If con Is Nothing Then
                ' コネクションが無い場合の処理
                Result += ExecInsert(sql, params, DataVersion)
            Else
                ' コネクションがある場合の処理
                Result += ExecInsert(con, trans, sql, params, DataVersion)
            End If
        Next

        Return Result

    End Function


    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース削除処理</jaTitle>
    ''' <jaBrief>顧問先情報をデータベースから削除する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="JimushoID">事務所ID</jaParam>
    ''' <jaParam name="NaibuID">内部ID</jaParam>
    ''' <jaParam name="con">[省略可能]コネクションオブジェクト</jaParam>
    ''' <jaParam name="trans">[省略可能]トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion">[省略可能]データバージョン</jaParam>
    ''' <jaReturns>処理結果</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0 _
    ) As Integer Implements INkyDac.DeleteInfo

        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New System.Text.StringBuilder

        ' Deletes every row for the JimushoID and NaibuID pair with hand-written SQL, without
        ' using a generated-SQL helper.
        sql.Append("DELETE FROM M_CmmKomonsakiInfo ")
        sql.Append("         WHERE (JimushoID = @JimushoID) ")
        sql.Append("         AND (NaibuID = @NaibuID) ")

        Dim sqlString As String = sql.ToString
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        If con Is Nothing Then
            ' コネクションが無い場合の処理
            Return ExecDelete(sqlString, Params, DataVersion)

        Else
            ' コネクションがある場合の処理
            Return ExecDelete(con, trans, sqlString, Params, DataVersion)

        End If

    End Function

#Region "顧問先情報を取得する"

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>空のＤｓ取得処理</jaTitle>
    ''' <jaBrief>顧問先情報の空のＤｓを取得する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaReturns>空のＤｓ</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Private Function GetCmmKomonsakiInfo() As DataSet

        Dim ds As New CmmKomonsakiInfoData
        ' A new dataset is made on each call. CaseSensitive makes comparisons within it
        ' distinguish "ab" from "AB".
        ds.CaseSensitive = True
        Return ds

    End Function
#End Region

End Class
