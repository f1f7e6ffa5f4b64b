' Tests of the SQL Server stand-in (stubs/SqlServer) through System.Data.SqlClient, as the program reaches it.

<Collection("StandIn")>
Public Class StandInTests
    Private ReadOnly _db As StandInFixture

    Public Sub New(db As StandInFixture)
        _db = db
        ' xUnit makes a new instance for each test, so every test starts from the same two
        ' employees.
        _db.Reset()
    End Sub

    <Fact>
    Public Sub Select_Insert_Update_Delete_WithParameters()
        ' string parameters against int and datetime columns convert as SQL Server converts them
        Assert.Equal(1, _db.Execute("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, NyushaYmd, ShortTimeWorkKbn, Tsukinhi)
                                     VALUES (@JimushoID, @NaibuID, @KanriID, @StartYmd, @EndYmd, @ShainCode, @NyushaYmd, @Flg, @Tsukinhi)",
                                    "@JimushoID", "J1", "@NaibuID", "1", "@KanriID", 3, "@StartYmd", "20240401", "@EndYmd", "99991231",
                                    "@ShainCode", "S03", "@NyushaYmd", "20240401", "@Flg", True, "@Tsukinhi", 12500D))
        ' The lower-case table name must resolve to M_NkyShainInfo. The filter drops employee 1
        ' (hired 2020-04-01) and keeps 2 (2021-04-01) and the inserted 3 (2024-04-01).
        Dim t = _db.Query("SELECT * FROM m_nkyshaininfo WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND NyushaYmd >= @From ORDER BY KanriID",
                          "@JimushoID", "J1", "@NaibuID", 1, "@From", "20210101")
        Assert.Equal({2, 3}, t.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("KanriID"))))
        ' Index 5 holds only if SELECT * keeps the declared column order: JimushoID, NaibuID,
        ' KanriID, StartYmd, EndYmd, ShainCode.
        Assert.Equal("ShainCode", t.Columns(5).ColumnName)
        Assert.Equal(GetType(Boolean), t.Columns("ShortTimeWorkKbn").DataType)
        Assert.Equal(GetType(Byte()), t.Columns("RowVersion").DataType)
        ' Rows(1) is KanriID 3, the row inserted with string and Boolean parameters.
        Assert.Equal(New DateTime(2024, 4, 1), t.Rows(1)("NyushaYmd"))
        Assert.Equal(12500D, t.Rows(1)("Tsukinhi"))
        Assert.True(CBool(t.Rows(1)("ShortTimeWorkKbn")))

        ' A timestamp column changes on every update of its row, so the value read after the
        ' UPDATE must differ from this one.
        Dim before = CType(t.Rows(1)("RowVersion"), Byte())
        Assert.Equal(1, _db.Execute("UPDATE M_NkyShainInfo SET ShainName = @Name, ShortTimeWorkKbn = 0 WHERE KanriID = @KanriID", "@Name", "山田 太郎", "@KanriID", 3))
        Dim row = _db.Query("SELECT ShainName, ShortTimeWorkKbn, RowVersion FROM M_NkyShainInfo WHERE KanriID = 3").Rows(0)
        Assert.Equal("山田 太郎", row("ShainName"))
        Assert.False(CBool(row("ShortTimeWorkKbn")))
        Assert.NotEqual(before, CType(row("RowVersion"), Byte()))

        ' KanriID 2 and 3 match, so 2 rows go and only employee 1 remains.
        Assert.Equal(2, _db.Execute("DELETE FROM M_NkyShainInfo WHERE KanriID >= @KanriID", "@KanriID", 2))
        Assert.Equal(1, _db.Query("SELECT COUNT(*) FROM M_NkyShainInfo").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub Transaction_RolledBack_LeavesNoRow()
        ' Each command must be given the transaction because the connection has one open. The
        ' change is visible inside it, and Rollback brings back S01.
        Using con = _db.Open()
            Using trans = con.BeginTransaction()
                Using cmd As New SqlCommand("UPDATE M_NkyShainInfo SET ShainCode = 'X' WHERE KanriID = 1", con, trans)
                    Assert.Equal(1, cmd.ExecuteNonQuery())
                End Using
                Using cmd As New SqlCommand("SELECT ShainCode FROM M_NkyShainInfo WHERE KanriID = 1", con, trans)
                    Assert.Equal("X", cmd.ExecuteScalar())
                End Using
                trans.Rollback()
            End Using
            Using cmd As New SqlCommand("SELECT ShainCode FROM M_NkyShainInfo WHERE KanriID = 1", con)
                Assert.Equal("S01", cmd.ExecuteScalar())
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Transaction_FailedStatement_RaisesSqlException_AndKeepsTheTransaction()
        ' The INSERT repeats the key (J1, 1, 2, 20200101) of employee 2 and fails with 2627. Only
        ' that statement fails, so Commit still keeps the earlier 'X'.
        Using con = _db.Open()
            Using trans = con.BeginTransaction()
                Using cmd As New SqlCommand("UPDATE M_NkyShainInfo SET ShainCode = 'X' WHERE KanriID = 1", con, trans)
                    cmd.ExecuteNonQuery()
                End Using
                Using cmd As New SqlCommand("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd) VALUES ('J1', 1, 2, '20200101', '99991231')", con, trans)
                    Dim ex = Assert.Throws(Of SqlException)(Sub() cmd.ExecuteNonQuery())
                    Assert.Equal(2627, ex.Number)
                End Using
                trans.Commit()
            End Using
        End Using
        Assert.Equal("X", _db.Query("SELECT ShainCode FROM M_NkyShainInfo WHERE KanriID = 1").Rows(0)(0))
        ' 208 is the error for an unknown object. RAISERROR at severity 16 surfaces as a
        ' SqlException with %s replaced by 'S01'.
        Dim missing = Assert.Throws(Of SqlException)(Sub() _db.Query("SELECT * FROM M_NoSuchTable"))
        Assert.Equal(208, missing.Number)
        Dim raised = Assert.Throws(Of SqlException)(Sub() _db.Execute("RAISERROR('Shain %s is locked', 16, 1, 'S01')"))
        Assert.Equal("Shain S01 is locked", raised.Errors(0).Message)
    End Sub

    ''' <summary>NkyShainInfoDac: a temp table made by SELECT TOP 0 … INTO, filled, then used by a DELETE, each a command of its own.</summary>
    <Fact>
    Public Sub TempTable_LastsAcrossCommandsOfTheConnection()
        ' The commands that create and drop the temp table carry no parameters, so they go out as
        ' plain batches and the table belongs to the session. The parameterized INSERT still sees
        ' it.
        Using con = _db.Open()
            Using trans = con.BeginTransaction()
                ' Mirrors the fixture's Execute, but binds every command to this connection and
                ' its transaction, which the temp table needs.
                Dim run = Function(sql As String, prms As Object()) As Integer
                              Using cmd As New SqlCommand(sql, con, trans)
                                  For i = 0 To prms.Length - 1 Step 2
                                      cmd.Parameters.AddWithValue(CStr(prms(i)), prms(i + 1))
                                  Next
                                  Return cmd.ExecuteNonQuery()
                              End Using
                          End Function
                ' Temp tables live in tempdb, so the existence probe has to name tempdb..
                run("IF OBJECT_ID('tempdb..#deleteNkyShainInfo') IS NOT NULL DROP TABLE #deleteNkyShainInfo ", {})
                ' TOP 0 copies the four key columns' shape with no rows.
                run("SELECT TOP 0 JimushoID, NaibuID, KanriID, StartYmd INTO #deleteNkyShainInfo FROM M_NkyShainInfo ", {})
                run("INSERT INTO #deleteNkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd) VALUES (@JimushoID, @NaibuID, @KanriID, @StartYmd)",
                    {"@JimushoID", "J1", "@NaibuID", 1, "@KanriID", 2, "@StartYmd", "20200101"})
                ' The match is on all four key columns, so only employee 2 is deleted and the
                ' count is 1.
                Dim deleted = run("DELETE FROM M_NkyShainInfo WHERE EXISTS ( SELECT * FROM #deleteNkyShainInfo  WHERE M_NkyShainInfo.JimushoID = #deleteNkyShainInfo.JimushoID " &
                                  " AND   M_NkyShainInfo.NaibuID = #deleteNkyShainInfo.NaibuID  AND   M_NkyShainInfo.KanriID = #deleteNkyShainInfo.KanriID " &
                                  " AND   M_NkyShainInfo.StartYmd = #deleteNkyShainInfo.StartYmd ) ", {})
                Assert.Equal(1, deleted)
                run("IF OBJECT_ID('tempdb..#deleteNkyShainInfo') IS NOT NULL DROP TABLE #deleteNkyShainInfo ", {})
                trans.Commit()
            End Using
        End Using
        Assert.Equal(1, _db.Query("SELECT KanriID FROM M_NkyShainInfo").Rows.Count)
    End Sub

    <Fact>
    Public Sub StoredProcedure_ByRpcAndByExec()
        ' Sent as a procedure call. @Prefix is left out, so the default N'S-' applies.
        Using con = _db.Open(), cmd As New SqlCommand("UP_TestShainName", con)
            cmd.CommandType = CommandType.StoredProcedure
            cmd.Parameters.AddWithValue("@JimushoID", "J1")
            cmd.Parameters.AddWithValue("@NaibuID", 1)
            Dim rc = cmd.Parameters.Add("@RETURN_VALUE", SqlDbType.Int)
            rc.Direction = ParameterDirection.ReturnValue
            Using rd = cmd.ExecuteReader()
                Assert.True(rd.Read())
                Assert.Equal("Loops", rd.GetName(0))
                Assert.Equal(2, rd.GetInt32(0))
                Assert.Equal(2, rd.GetInt32(1))
            End Using
            ' The return value is read only after the reader is closed, as SqlClient fills return
            ' values only then.
            Assert.Equal(0, rc.Value)
        End Using
        Assert.Equal("S-S01", _db.Query("SELECT ShainName FROM M_NkyShainInfo WHERE KanriID = 1").Rows(0)(0))

        ' EXEC with named arguments inside a text batch; no employees: RETURN 1 before the result set
        Dim t = _db.Query("EXEC [dbo].[UP_TestShainName] @JimushoID = @Jimusho, @NaibuID = 9, @Prefix = N'X'", "@Jimusho", "J1")
        ' NaibuID 9 has no employees, so the procedure returns 1 before any SELECT and the table
        ' gets no columns.
        Assert.Equal(0, t.Columns.Count)
        ' The required @JimushoID is missing, which is error 201.
        Dim ex = Assert.Throws(Of SqlException)(Sub() _db.Execute("EXEC UP_TestShainName @NaibuID = 1"))
        Assert.Equal(201, ex.Number)
    End Sub

    <Fact>
    Public Sub TableValuedParameter_JoinsAsATable()
        ' The columns follow the order of TT_ShainCode, because table-valued parameter rows are
        ' matched by position.
        Dim tvp As New DataTable()
        tvp.Columns.Add("JimushoID", GetType(String))
        tvp.Columns.Add("NaibuID", GetType(Integer))
        tvp.Columns.Add("KanriID", GetType(Integer))
        tvp.Columns.Add("ShainCode", GetType(String))
        tvp.Rows.Add("J1", 1, 1, "A01")
        tvp.Rows.Add("J1", 1, 2, "A02")
        Using con = _db.Open(), cmd As New SqlCommand("UPDATE M_NkyShainInfo SET ShainCode = P.ShainCode FROM M_NkyShainInfo INNER JOIN @Shain P " &
                                                      "ON P.JimushoID = M_NkyShainInfo.JimushoID AND P.NaibuID = M_NkyShainInfo.NaibuID AND P.KanriID = M_NkyShainInfo.KanriID", con)
            Dim p = cmd.Parameters.AddWithValue("@Shain", tvp)
            ' Both the Structured type and the table type name are needed for the DataTable to be
            ' sent as a table.
            p.SqlDbType = SqlDbType.Structured
            p.TypeName = "dbo.TT_ShainCode"
            Assert.Equal(2, cmd.ExecuteNonQuery())
        End Using
        Assert.Equal({"A01", "A02"}, _db.Query("SELECT ShainCode FROM M_NkyShainInfo ORDER BY KanriID").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
    End Sub

    ''' <summary>The text-conversion DACs: select top 1 * from an inline table-valued function with parameters.</summary>
    <Fact>
    Public Sub TableValuedFunction_InTheFromClause()
        ' Both employees are valid on 20240401. Descending KanriID with TOP 1 keeps employee 2,
        ' and style 112 turns 2021-04-01 into "20210401".
        Dim t = _db.Query("select top 1 * from UF_TestShainMaster(@JimushoID,@NaibuID,@GyomuYmd) order by KanriID desc",
                          "@JimushoID", "J1", "@NaibuID", 1, "@GyomuYmd", "20240401")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("S02", t.Rows(0)("ShainCode"))
        Assert.Equal("20210401", t.Rows(0)("NyushaYmd8"))
    End Sub

    ''' <summary>NkyShoyoMeisaiInputDac.GetShainList: an employee stays listed up to the second month after retirement
    ''' (DATEADD/DATEDIFF from 0, CONVERT style 112, LEFT on yyyyMM text).</summary>
    <Theory>
    <InlineData("202501", 2)>
    <InlineData("202502", 1)>
    Public Sub Dac_RetirementMonthWindow(shikyubi As String, expected As Integer)
        ' Employee 1 retired 2024-11-15. DATEDIFF from 0 counts whole months, and +2 with DATEADD
        ' gives 2025-01-01. Style 112 and LEFT 6 turn that into "202501". Shikyubi "202501" keeps
        ' employee 1 and "202502" drops it, while employee 2 (no retirement date) always stays: 2
        ' and 1 rows.
        Dim sql = "SELECT A.*   FROM M_NkyShainInfo AS A  WHERE (A.JimushoID = @JimushoID)  " &
                  "	    AND (A.NaibuID = @NaibuID) " &
                  "	    AND (@GyomuYmd  BETWEEN A.StartYmd AND A.EndYmd) " &
                  "	    AND (A.ShainStatus = '1' " &
                  "	        OR (A.ShainStatus = '3' " &
                  "	            AND (A.NyushaYmd is NULL " &
                  "	                OR @Shikyubi >=  LEFT(CONVERT(varchar(8), A.NyushaYmd, 112), 6)))) " &
                  "	    AND (A.TaishokuYmd is NULL " &
                  "	        OR LEFT(CONVERT(VARCHAR, DATEADD(mm, DATEDIFF(mm,0,A.TaishokuYmd) + 2 , 0), 112), 6) >= LEFT(@Shikyubi, 6) ) " &
                  "  ORDER BY A.ShainCode ASC"
        Dim t = _db.Query(sql, "@JimushoID", "J1", "@NaibuID", 1, "@GyomuYmd", "20250101", "@Shikyubi", shikyubi)
        Assert.Equal(expected, t.Rows.Count)
    End Sub

    ''' <summary>NkyBasicinfoIkatsuUpdDac.UpdShainCode: UPDATE … FROM a derived table numbered with ROW_NUMBER, '+' on strings, RIGHT.</summary>
    <Fact>
    Public Sub Dac_UpdateFromDerivedTable_RenumbersShainCode()
        ' ROW_NUMBER over KanriID gives 1 and 2. '000000' + '1' is '0000001', and RIGHT 6 leaves
        ' '000001'. The outer join on KanriID updates both rows.
        Dim sql = "UPDATE M_NkyShainInfo  SET      M_NkyShainInfo.ShainCode = SaibanQuery.ShainCode,      M_NkyShainInfo.LastUpdateUserID = @UserID, " &
                  "     M_NkyShainInfo.LastUpdateTime = GETDATE()  FROM      (          SELECT KanriID, " &
                  "             RIGHT('000000' + CONVERT(VARCHAR(6), ROW_NUMBER() OVER (ORDER BY KanriID)), 6) AS ShainCode " &
                  "         FROM M_NkyShainInfo WHERE      JimushoID = @JimushoID      AND NaibuID = @NaibuID      ) SaibanQuery " &
                  " WHERE      JimushoID = @JimushoID      AND NaibuID = @NaibuID      AND M_NkyShainInfo.KanriID = SaibanQuery.KanriID "
        Assert.Equal(2, _db.Execute(sql, "@JimushoID", "J1", "@NaibuID", 1, "@UserID", "admin"))
        Dim t = _db.Query("SELECT ShainCode, LastUpdateUserID FROM M_NkyShainInfo ORDER BY KanriID")
        Assert.Equal({"000001", "000002"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Assert.Equal("admin", t.Rows(1)(1))
    End Sub

    ''' <summary>NkyOfficeStationOutputDac: OUTER APPLY (SELECT TOP 1 CONVERT(DATETIME, ym + '01') … ORDER BY … desc).</summary>
    <Fact>
    Public Sub Dac_OuterApplyTop1_TakesTheLatestRevision()
        ' Employee 1 gets three revisions. The '000000' one is filtered out, so TOP 1 by
        ' SanteiKaishiYm desc picks 202309: '202310' + '01' becomes 2023-10-01, with 300000.
        _db.Execute("INSERT INTO T_NkyShahoSantei VALUES ('J1', 1, 1, '202209', '202210', 280000), ('J1', 1, 1, '202309', '202310', 300000), ('J1', 1, 1, '202409', '000000', 0)")
        Dim sql = "SELECT A.KanriID, D.JyuzenKaiteiTsuki, D.JyuzenKenpoHoushu FROM     M_NkyShainInfo A" &
                  "	OUTER APPLY (SELECT TOP 1 	                    CONVERT(DATETIME, JyuzenKaiteiTsuki + '01') AS JyuzenKaiteiTsuki , " &
                  "	                    JyuzenKenpoHoushu 	                    FROM T_NkyShahoSantei D " &
                  "	   WHERE (D.JyuzenKaiteiTsuki <> '000000' AND D.JyuzenKaiteiTsuki IS NOT NULL) " &
                  "	   AND   A.JimushoID = D.JimushoID 	   AND   A.NaibuID   = D.NaibuID 	   AND   A.KanriID   = D.KanriID " &
                  "	ORDER BY SanteiKaishiYm desc) D  WHERE     A.JimushoID = @JimushoID     AND A.NaibuID = @NaibuID ORDER BY A.KanriID"
        Dim t = _db.Query(sql, "@JimushoID", "J1", "@NaibuID", 1)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(New DateTime(2023, 10, 1), t.Rows(0)("JyuzenKaiteiTsuki"))
        Assert.Equal(300000D, t.Rows(0)("JyuzenKenpoHoushu"))
        ' OUTER APPLY keeps employee 2 even though no revision matches, filling the applied
        ' columns with NULL.
        Assert.Equal(DBNull.Value, t.Rows(1)("JyuzenKaiteiTsuki"))
    End Sub

    ''' <summary>NkyShainFurikomiKozaDac.SelectInfoShikinIdoGyosha: CROSS APPLY of a filtered list, DISTINCT, BETWEEN on codes.</summary>
    <Fact>
    Public Sub Dac_CrossApply_ListsBanksInsideACategoryRange()
        ' Only the first category matches the LIKE prefix, so the range is 0500–0599.
        _db.Execute("INSERT INTO M_CmmBankCategory VALUES (N'資金移動業者A', '0500', '0599'), (N'銀行', '0001', '0499')")
        ' Bank code 0005 falls outside that range. The two 0510 rows differ only in KanriID, which
        ' is not selected, so DISTINCT folds them into one.
        _db.Execute("INSERT INTO M_NkyShainFurikomiKoza VALUES ('J1', 1, 1, '1', 2, '0510', N'ペイ'), ('J1', 1, 2, '1', 2, '0510', N'ペイ'), ('J1', 1, 2, '1', 2, '0005', N'銀行')")
        Dim sql = "SELECT Distinct JimushoID       ,NaibuID       ,KyuyoShoyoKbn       ,BankCode       ,BankName   FROM M_NkyShainFurikomiKoza " &
                  "  CROSS APPLY   (SELECT BankKyodoCodeFrom, BankKyodoCodeTo FROM M_CmmBankCategory WHERE BankCategory LIKE '資金移動業者%') Category " &
                  "  WHERE  JimushoID = @JimushoID    AND NaibuID = @NaibuID   AND KyuyoShoyoKbn = @KyuyoShoyoKbn   AND FurikomiKozaID = 2 " &
                  "  AND BankCode BETWEEN Category.BankKyodoCodeFrom and Category.BankKyodoCodeTo   ORDER BY BankCode "
        Dim t = _db.Query(sql, "@JimushoID", "J1", "@NaibuID", 1, "@KyuyoShoyoKbn", "1")
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("0510", t.Rows(0)("BankCode"))
    End Sub

    ''' <summary>NkyKyuyoInfoOutputDac.SelectPrintData: the ORDER BY of a UNION of parenthesized SELECTs names a column
    ''' of the first SELECT by its table alias (A.ShainCode, output as ShainCodeA), as SQL Server resolves it.</summary>
    <Fact>
    Public Sub Dac_UnionOrderBy_NamesTheFirstSelectsColumn()
        ' The first SELECT yields S02 with TableKbn '1', the second S01 with '3'. Sorting by
        ' A.ShainCode puts S01 first, so row 0 carries '3'.
        Dim sql = "(SELECT A.JimushoID AS JimushoIDA, A.ShainCode AS ShainCodeA, '1' AS TableKbn FROM M_NkyShainInfo A " &
                  "  WHERE A.JimushoID = @JimushoID AND A.KanriID = 2 ) " &
                  "UNION (SELECT A.JimushoID AS JimushoIDA, A.ShainCode AS ShainCodeA, '3' AS TableKbn FROM M_NkyShainInfo A " &
                  "  WHERE A.JimushoID = @JimushoID AND A.KanriID = 1 ) " &
                  "  ORDER BY A.ShainCode ASC "
        Dim t = _db.Query(sql, "@JimushoID", "J1")
        Assert.Equal({"S01", "S02"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("ShainCodeA"))))
        Assert.Equal("3", t.Rows(0)("TableKbn"))
    End Sub

    ''' <summary>UpdateDac (002): the sysobjects probe of a table.</summary>
    <Fact>
    Public Sub Dac_SysobjectsProbe()
        ' OBJECT_ID gives NULL for an unknown name, so the count is 1 for the existing table and 0
        ' for the missing one.
        Assert.Equal(1, CInt(_db.Query("SELECT count(*) FROM dbo.sysobjects WHERE id = OBJECT_ID(N'M_NkyShainInfo')").Rows(0)(0)))
        Assert.Equal(0, CInt(_db.Query("SELECT count(*) FROM dbo.sysobjects WHERE id = OBJECT_ID(N'M_FwkNoSuchTable')").Rows(0)(0)))
    End Sub
End Class
