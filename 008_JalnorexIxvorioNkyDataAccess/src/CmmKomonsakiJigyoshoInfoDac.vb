' Reads, inserts and deletes rows of table M_CmmKomonsakiJigyoshoInfo for one JimushoID and
' NaibuID pair under the INkyDac contract. The SQL is written by hand, and execution is left to
' the DacBase helpers. SelectInfo and DeleteInfo filter on the two keys, while InsertInfo sends
' each row of the dataset's table of the same name as its own insert. Every method chooses between
' the connection-less helper overload and the one taking con and trans by whether con is given,
' and passes DataVersion along unchanged. SelectInfo gives GetCmmKomonsakiJigyoshoInfo to
' ExecSelect by address.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' ----------------------------------------------------------------------
''' <jaTitle>顧問先事業所情報マスタデータアクセスクラス</jaTitle>
''' <remarks></remarks>
''' ----------------------------------------------------------------------
<ClassVersion("1.0.0")> _
Public Class CmmKomonsakiJigyoshoInfoDac
    Inherits DacBase
    Implements INkyDac

    ''' ----------------------------------------------------------------------
    ''' <summary>
    ''' データセット識別ID
    ''' </summary>
    ''' <value></value>
    ''' <returns>データセット識別ID</returns>
    ''' ----------------------------------------------------------------------
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' The same name as the typed dataset class GetCmmKomonsakiJigyoshoInfo builds, so
            ' renaming one means renaming the other.
            Return "CmmKomonsakiJigyoshoInfoData"
        End Get
    End Property

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース検索処理</jaTitle>
    ''' <jaBrief>顧問先の事業所情報をデータベースから検索する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="JimushoID">事務所ID</jaParam>
    ''' <jaParam name="NaibuID">内部ID</jaParam>
    ''' <jaParam name="con">接続オブジェクト</jaParam>
    ''' <jaParam name="trans">トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion"></jaParam>
    ''' <jaReturns>検索結果が格納されたデータセットオブジェクト</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0 _
    ) As System.Data.DataSet Implements INkyDac.SelectInfo

        ' Fresh per call, so parameter values from one call never reach another.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' Nineteen columns are read: the sixteen data columns that InsertInfo also writes, plus
        ' RowVersion, LastUpdateUserID and LastUpdateTime. Of those three, InsertInfo writes only
        ' LastUpdateUserID and LastUpdateTime.
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,NaibuID ")
        sql.Append("      ,JigyoshoCode ")
        sql.Append("      ,JigyoshoName ")
        sql.Append("      ,Todofuken ")
        sql.Append("      ,ShikuchosonCode ")
        sql.Append("      ,Address1 ")
        sql.Append("      ,Address2 ")
        sql.Append("      ,Tel ")
        sql.Append("      ,JigyoNaiyo ")
        sql.Append("      ,SekininshaName ")
        sql.Append("      ,Kankei ")
        sql.Append("      ,TodofukenZeiJimushoCode ")
        sql.Append("      ,TodofukenZeiJimushoName ")
        sql.Append("      ,ShikuchosonYakubaCode ")
        sql.Append("      ,ShikuchosonYakubaname ")
        sql.Append("      ,RowVersion ")
        sql.Append("      ,LastUpdateUserID ")
        sql.Append("      ,LastUpdateTime ")
        sql.Append("  FROM M_CmmKomonsakiJigyoshoInfo ")
        ' Both keys are bound as parameters, and every row of the pair is selected, which may be
        ' none or several.
        sql.Append("where JimushoID = @JimushoID ")
        sql.Append("and NaibuID = @NaibuID ")

        Dim sqlString As String = sql.ToString
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        ' When con is Nothing, the overload without connection arguments runs. Otherwise con and
        ' trans are passed together, and trans may be Nothing. GetCmmKomonsakiJigyoshoInfo is
        ' passed by address, not called.
        If con Is Nothing Then
            ' コネクションが無い場合の処理
            Return ExecSelect(sqlString, Params, AddressOf GetCmmKomonsakiJigyoshoInfo, DataVersion)
        Else
            ' コネクションがある場合の処理
            Return ExecSelect(con, trans, sqlString, Params, AddressOf GetCmmKomonsakiJigyoshoInfo, DataVersion)
        End If
    End Function

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース登録処理</jaTitle>
    ''' <jaBrief>顧問先の事業所情報をデータベースへ登録する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="ds">顧問先の事業所情報を格納したデータセットオブジェクト</jaParam>
    ''' <jaParam name="con">接続オブジェクト</jaParam>
    ''' <jaParam name="trans">トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion"></jaParam>
    ''' <jaParam name="UserId">最終更新者ID</jaParam>
    ''' <jaReturns>処理結果</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function InsertInfo(ByVal ds As System.Data.DataSet, _
         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0, _
         Optional ByVal UserId As String = "" _
    ) As Integer Implements INkyDac.InsertInfo

        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' Eighteen columns are inserted. Seventeen values come from parameters, and LastUpdateTime
        ' comes from GETDATE(), so each row gets the server time of its own insert.
        sql.Append("INSERT INTO M_CmmKomonsakiJigyoshoInfo ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,JigyoshoCode ")
        sql.Append("           ,JigyoshoName ")
        sql.Append("           ,Todofuken ")
        sql.Append("           ,ShikuchosonCode ")
        sql.Append("           ,Address1 ")
        sql.Append("           ,Address2 ")
        sql.Append("           ,Tel ")
        sql.Append("           ,JigyoNaiyo ")
        sql.Append("           ,SekininshaName ")
        sql.Append("           ,Kankei ")
        sql.Append("           ,TodofukenZeiJimushoCode ")
        sql.Append("           ,TodofukenZeiJimushoName ")
        sql.Append("           ,ShikuchosonYakubaCode ")
        sql.Append("           ,ShikuchosonYakubaname ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("     VALUES ")
        sql.Append("           (@JimushoID ")
        sql.Append("           ,@NaibuID ")
        sql.Append("           ,@JigyoshoCode ")
        sql.Append("           ,@JigyoshoName ")
        sql.Append("           ,@Todofuken ")
        sql.Append("           ,@ShikuchosonCode ")
        sql.Append("           ,@Address1 ")
        sql.Append("           ,@Address2 ")
        sql.Append("           ,@Tel ")
        sql.Append("           ,@JigyoNaiyo ")
        sql.Append("           ,@SekininshaName ")
        sql.Append("           ,@Kankei ")
        sql.Append("           ,@TodofukenZeiJimushoCode ")
        sql.Append("           ,@TodofukenZeiJimushoName ")
        sql.Append("           ,@ShikuchosonYakubaCode ")
        sql.Append("           ,@ShikuchosonYakubaname ")
        sql.Append("           ,@LastUpdateUserID ")
        sql.Append("           ,GETDATE()) ")

        Dim sqlString As String = sql.ToString
        ' Seventeen parameters are created without values, one per placeholder in VALUES. A column
        ' added to the SQL needs a matching name here and an assignment in the loop, or the insert
        ' would lack a value.
        Params.Add("@JimushoID")
        Params.Add("@NaibuID")
        Params.Add("@JigyoshoCode")
        Params.Add("@JigyoshoName")
        Params.Add("@Todofuken")
        Params.Add("@ShikuchosonCode")
        Params.Add("@Address1")
        Params.Add("@Address2")
        Params.Add("@Tel")
        Params.Add("@JigyoNaiyo")
        Params.Add("@SekininshaName")
        Params.Add("@Kankei")
        Params.Add("@TodofukenZeiJimushoCode")
        Params.Add("@TodofukenZeiJimushoName")
        Params.Add("@ShikuchosonYakubaCode")
        Params.Add("@ShikuchosonYakubaname")
        Params.Add("@LastUpdateUserID")

        Dim Result As Integer = 0
        ' Reads only the table named M_CmmKomonsakiJigyoshoInfo. If it is absent, Tables returns
        ' Nothing and Rows throws. An empty table sends nothing and returns 0.
        For Each row As DataRow In ds.Tables("M_CmmKomonsakiJigyoshoInfo").Rows
            ' The same Params collection serves every row, so all sixteen data parameters must be
            ' reassigned on each pass. Values, DBNull included, are copied as they stand, and a
            ' missing column makes the row indexer throw.
            Params("@JimushoID").Value = row("JimushoID")
            Params("@NaibuID").Value = row("NaibuID")
            Params("@JigyoshoCode").Value = row("JigyoshoCode")
            Params("@JigyoshoName").Value = row("JigyoshoName")
            Params("@Todofuken").Value = row("Todofuken")
            Params("@ShikuchosonCode").Value = row("ShikuchosonCode")
            Params("@Address1").Value = row("Address1")
            Params("@Address2").Value = row("Address2")
            Params("@Tel").Value = row("Tel")
            Params("@JigyoNaiyo").Value = row("JigyoNaiyo")
            Params("@SekininshaName").Value = row("SekininshaName")
            Params("@Kankei").Value = row("Kankei")
            Params("@TodofukenZeiJimushoCode").Value = row("TodofukenZeiJimushoCode")
            Params("@TodofukenZeiJimushoName").Value = row("TodofukenZeiJimushoName")
            Params("@ShikuchosonYakubaCode").Value = row("ShikuchosonYakubaCode")
            Params("@ShikuchosonYakubaname").Value = row("ShikuchosonYakubaname")
            ' The caller's UserId replaces any LastUpdateUserID the row holds, for every row.
            Params("@LastUpdateUserID").Value = UserId

            ' Every row uses the same con and trans, so all inserts of one call share a
            ' caller-supplied transaction.
            If con Is Nothing Then
                ' コネクションが無い場合の処理
                Result += ExecInsert(sqlString, Params, DataVersion)
            Else
                ' コネクションがある場合の処理
                Result += ExecInsert(con, trans, sqlString, Params, DataVersion)
            End If
        Next

        ' The total of ExecInsert's return values. Four rows each returning 1 give 4.
        Return Result

    End Function

    ''' ----------------------------------------------------------------------
    ''' <jaTitle>データベース削除処理</jaTitle>
    ''' <jaBrief>顧問先の事業所情報をデータベースから削除する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaParam name="JimushoID">事務所ID</jaParam>
    ''' <jaParam name="NaibuID">内部ID</jaParam>
    ''' <jaParam name="con">接続オブジェクト</jaParam>
    ''' <jaParam name="trans">トランザクションオブジェクト</jaParam>
    ''' <jaParam name="DataVersion"></jaParam>
    ''' <jaReturns>処理結果</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, _
         Optional ByVal con As System.Data.SqlClient.SqlConnection = Nothing, _
         Optional ByVal trans As System.Data.SqlClient.SqlTransaction = Nothing, _
         Optional ByVal DataVersion As Integer = 0 _
    ) As Integer Implements INkyDac.DeleteInfo

        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sql As New StringBuilder

        ' Removes every row of the JimushoID and NaibuID pair in a single statement.
        sql.Append("DELETE FROM M_CmmKomonsakiJigyoshoInfo ")
        sql.Append("      WHERE (JimushoID = @JimushoID) ")
        ' The two tab characters are only whitespace inside the SQL text and do not change the
        ' statement.
        sql.Append(vbTab & vbTab & " AND (NaibuID = @NaibuID) ")

        Dim sqlString As String = sql.ToString
        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)

        ' ExecDelete's result is returned directly from whichever branch runs, with no running
        ' total.
        If con Is Nothing Then
            ' コネクションが無い場合の処理
            Return ExecDelete(sqlString, Params, DataVersion)
        Else
            ' コネクションがある場合の処理
            Return ExecDelete(con, trans, sqlString, Params, DataVersion)
        End If

    End Function

#Region "GetCmmKomonsakiJigyoshoInfo"
    ''' ----------------------------------------------------------------------
    ''' <jaTitle>空のＤｓ取得処理</jaTitle>
    ''' <jaBrief>顧問先の事業所情報の空のＤｓを取得する</jaBrief>
    ''' <jaDetails></jaDetails>
    ''' <jaReturns>空のＤｓ</jaReturns>
    ''' <jaRemarks></jaRemarks>
    ''' ----------------------------------------------------------------------
    Private Function GetCmmKomonsakiJigyoshoInfo() As DataSet

        ' A new typed dataset is created on every call, so no result from one select is shared
        ' with another.
        Dim ds As New CmmKomonsakiJigyoshoInfoData
        ' CaseSensitive on makes the dataset's own filters, sorting and unique checks treat "ab"
        ' and "AB" as different values.
        ds.CaseSensitive = True
        Return ds

    End Function
#End Region

End Class
