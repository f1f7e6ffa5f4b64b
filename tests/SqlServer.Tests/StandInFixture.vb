' Tests of the SQL Server stand-in (stubs/SqlServer): starts it with its start.sh when it is not running
' and lays out the tables, type and procedure the tests use in a database of their own.

Public Class StandInFixture
    ''' <summary>
    ''' A field initializer runs before the constructor body, so ConnectionString can already use
    ''' Port; an unset SQLSERVER_PORT gives 1433.
    ''' </summary>
    Public ReadOnly Port As String = If(Environment.GetEnvironmentVariable("SQLSERVER_PORT"), "1433")
    Public ReadOnly ConnectionString As String

    Public Sub New()
        ' The fixture does not create the StandInTests database here; the Schema statements run
        ' against it as it already is.
        ConnectionString = "Data Source=127.0.0.1," & Port & ";Initial Catalog=StandInTests;User ID=sa;Password=sa;Encrypt=false"
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        ' The loop ends either at the folder that holds Ixvorio.sln or when GetDirectoryName
        ' returns Nothing above the file-system root. The trim strips only forward slashes.
        While dir IsNot Nothing AndAlso Not File.Exists(Path.Combine(dir, "Ixvorio.sln"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        End While
        Dim psi As New ProcessStartInfo("bash", Path.Combine(dir, "stubs", "SqlServer", "start.sh")) With {.UseShellExecute = False}
        psi.EnvironmentVariables("SQLSERVER_PORT") = Port
        Using p = Process.Start(psi)
            p.WaitForExit()
            ' A failed start aborts the fixture, so no test in the "StandIn" collection runs
            ' against a half-started server.
            If p.ExitCode <> 0 Then Throw New InvalidOperationException("start.sh failed: " & p.ExitCode)
        End Using
        ' Each statement runs on its own connection, in array order, because the later CREATE
        ' statements depend on the tables and drops that come before them.
        For Each statement In Schema
            Execute(statement)
        Next
    End Sub

    ''' <summary>
    ''' The connection is returned already open; the caller owns it and must dispose it.
    ''' </summary>
    Public Function Open() As SqlConnection
        Dim con As New SqlConnection(ConnectionString)
        con.Open()
        Return con
    End Function

    Public Function Execute(sql As String, ParamArray prms As Object()) As Integer
        Using con = Open(), cmd As New SqlCommand(sql, con)
            For i = 0 To prms.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(prms(i)), prms(i + 1))
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>
    ''' The adapter finds the connection already open and leaves it open; the Using block closes it
    ''' after Fill.
    ''' </summary>
    Public Function Query(sql As String, ParamArray prms As Object()) As DataTable
        Using con = Open(), cmd As New SqlCommand(sql, con), da As New SqlDataAdapter(cmd)
            For i = 0 To prms.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(prms(i)), prms(i + 1))
            Next
            Dim t As New DataTable()
            da.Fill(t)
            Return t
        End Using
    End Function

    ''' <summary>
    ''' Every object is dropped if it exists before it is created, so the list can run again on a
    ''' database laid out by an earlier run. UP_TestShainName returns 1 with no result set when the
    ''' office and section have no employees. Otherwise it sets ShainName to the prefix plus
    ''' ShainCode and returns one row of Loops and Shain, both equal to the employee count. It then
    ''' returns 0. For J1/1 after Reset that is 2 and 2, giving S-S01 and S-S02.
    ''' </summary>
    Private Shared ReadOnly Schema As String() = {
        "IF OBJECT_ID('M_NkyShainInfo') IS NOT NULL DROP TABLE M_NkyShainInfo",
        "CREATE TABLE [dbo].[M_NkyShainInfo] (
            [JimushoID] varchar(10) NOT NULL, [NaibuID] int NOT NULL, [KanriID] int NOT NULL,
            [StartYmd] varchar(8) NOT NULL, [EndYmd] varchar(8) NOT NULL,
            [ShainCode] varchar(50) NULL, [ShainName] nvarchar(100) NULL, [ShainStatus] char(1) NULL,
            [NyushaYmd] datetime NULL, [TaishokuYmd] datetime NULL,
            [ShortTimeWorkKbn] bit NOT NULL DEFAULT ((0)), [Tsukinhi] decimal(11, 0) NULL,
            [RowVersion] timestamp NOT NULL, [LastUpdateUserID] varchar(80) NULL, [LastUpdateTime] datetime NULL DEFAULT (GETDATE()),
            CONSTRAINT [PK_M_NkyShainInfo] PRIMARY KEY CLUSTERED ([JimushoID] ASC, [NaibuID] ASC, [KanriID] ASC, [StartYmd] ASC)
         ) ON [PRIMARY]",
        "IF OBJECT_ID('T_NkyShahoSantei') IS NOT NULL DROP TABLE T_NkyShahoSantei",
        "CREATE TABLE T_NkyShahoSantei (JimushoID varchar(10), NaibuID int, KanriID int, SanteiKaishiYm varchar(6),
            JyuzenKaiteiTsuki varchar(6), JyuzenKenpoHoushu decimal(11, 0))",
        "IF OBJECT_ID('M_NkyShainFurikomiKoza') IS NOT NULL DROP TABLE M_NkyShainFurikomiKoza",
        "CREATE TABLE M_NkyShainFurikomiKoza (JimushoID varchar(10), NaibuID int, KanriID int, KyuyoShoyoKbn varchar(1),
            FurikomiKozaID int, BankCode varchar(4), BankName nvarchar(50))",
        "IF OBJECT_ID('M_CmmBankCategory') IS NOT NULL DROP TABLE M_CmmBankCategory",
        "CREATE TABLE M_CmmBankCategory (BankCategory nvarchar(50), BankKyodoCodeFrom varchar(4), BankKyodoCodeTo varchar(4))",
        "DROP PROCEDURE IF EXISTS UP_TestShainName", "DROP TYPE IF EXISTS TT_ShainCode", "DROP FUNCTION IF EXISTS UF_TestShainMaster",
        "CREATE FUNCTION [dbo].[UF_TestShainMaster] (@JimushoID varchar(10), @NaibuID int, @GyomuYmd varchar(8))
         RETURNS TABLE AS RETURN (
            SELECT KanriID, ShainCode, CONVERT(char(8), NyushaYmd, 112) AS NyushaYmd8
              FROM M_NkyShainInfo WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID AND @GyomuYmd BETWEEN StartYmd AND EndYmd)",
        "CREATE TYPE [dbo].[TT_ShainCode] AS TABLE (JimushoID varchar(10), NaibuID int, KanriID int, ShainCode varchar(50))",
        "CREATE PROCEDURE [dbo].[UP_TestShainName]
            @JimushoID varchar(10),
            @NaibuID int,
            @Prefix nvarchar(10) = N'S-'
         AS
         BEGIN
            SET NOCOUNT ON
            DECLARE @n int, @i int
            SET @i = 0
            SELECT KanriID, ShainCode INTO #work FROM M_NkyShainInfo WHERE JimushoID = @JimushoID AND NaibuID = @NaibuID
            SELECT @n = COUNT(*) FROM #work
            IF @n = 0
                RETURN 1
            WHILE @i < @n
            BEGIN
                SET @i = @i + 1
            END
            UPDATE M_NkyShainInfo SET ShainName = @Prefix + W.ShainCode
              FROM M_NkyShainInfo INNER JOIN #work W ON W.KanriID = M_NkyShainInfo.KanriID
             WHERE M_NkyShainInfo.JimushoID = @JimushoID AND M_NkyShainInfo.NaibuID = @NaibuID
            SELECT @i AS Loops, COUNT(*) AS Shain FROM #work
            RETURN 0
         END"}

    ''' <summary>Empties the tables and puts in two employees of office J1: 1 (S01, hired 2020-04-01, retired 2024-11-15) and 2 (S02).</summary>
    Public Sub Reset()
        ' These four tables are emptied so that rows inserted by one test cannot reach the next
        ' test.
        For Each t In {"M_NkyShainInfo", "T_NkyShahoSantei", "M_NkyShainFurikomiKoza", "M_CmmBankCategory"}
            Execute("DELETE FROM " & t)
        Next
        ' Both rows are valid from 20200101 to 99991231, have status '1' and a NULL ShainName.
        ' Only employee 1 has a retirement date, which the month-window test depends on.
        Execute("INSERT INTO M_NkyShainInfo (JimushoID, NaibuID, KanriID, StartYmd, EndYmd, ShainCode, ShainStatus, NyushaYmd, TaishokuYmd, LastUpdateUserID)
                 VALUES ('J1', 1, 1, '20200101', '99991231', 'S01', '1', '2020-04-01', '2024-11-15', 'u'),
                        ('J1', 1, 2, '20200101', '99991231', 'S02', '1', '2021-04-01', NULL, 'u')")
    End Sub
End Class

''' <summary>
''' xUnit shares one StandInFixture across the collection and does not run its tests in parallel, so
''' a Reset cannot land in the middle of another test.
''' </summary>
<CollectionDefinition("StandIn")>
Public Class StandInCollection
    Implements ICollectionFixture(Of StandInFixture)
End Class
