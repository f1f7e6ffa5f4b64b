' Copies the rows of ten M_NkyKyuyo master tables for one JimushoID from an old NaibuID to a new
' one, one table per method. Each method builds an INSERT ... SELECT that reads the rows matching
' the old code whose EndYmd is on or after the business date and writes them back into the same
' table under NewNaibuID. The copies are stamped with the given user and the server time. A start
' date on or before the business date becomes '00000000'; later start dates and all end dates are
' kept. The methods share no state and need no fixed call order. Each runs its statement through
' the inherited ExecUpdate, either alone or on a connection and transaction the caller passes in,
' and returns what ExecUpdate returns.
Option Strict Off
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyTransferKyuyoDac
    Inherits DacBase

#Region " 新年号へ内部コードを登録 "
    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoTanka( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Each call builds a fresh parameter collection and builder, so nothing carries over
        ' between calls or between the sibling methods.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoTanka ")
        ' The target column list and the SELECT list below match by position, not by name: 28
        ' columns on each side here. Adding, removing or reordering a column needs the same change
        ' at the same place in the SELECT, or values land in the wrong columns or the statement
        ' fails.
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoumokuName ")
        sql.Append("           ,KoumokuUseFlg ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,Hikazei ")
        sql.Append("           ,KeisanShikiUseFlg ")
        sql.Append("           ,KeisanLevel ")
        sql.Append("           ,ShoteiRoudouKbn ")
        sql.Append("           ,ShoteiRoudouKbn2 ")
        sql.Append("           ,ShoteiRoudouKbn3 ")
        sql.Append("           ,ShoteiRoudouKbn4 ")
        sql.Append("           ,ShoteiRoudouKbn5 ")
        sql.Append("           ,ShoteiRoudouKbn6 ")
        sql.Append("           ,ShoteiRoudouKbn7 ")
        sql.Append("           ,WarimashiRitsu ")
        sql.Append("           ,MaeTankaHasuShoriTanni ")
        sql.Append("           ,MaeTankaHasuShoriKbn ")
        sql.Append("           ,TankaHasuShoriTanni ")
        sql.Append("           ,TankaHasuShoriKbn ")
        sql.Append("           ,ShikyuSentakuKbn ")
        sql.Append("           ,HyojiJunjo ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        ' NaibuID is the only key column not copied from the source row. A copy differs from its
        ' source only in NaibuID, StartYmd and the two update columns. JimushoID is taken from the
        ' source, which the WHERE clause pins to @JimushoID.
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        ' Start dates on or before the business date collapse to '00000000', which sorts before
        ' any other eight-digit string; later ones are kept. With @GyomuDate '50000000': a start
        ' of '40000000' becomes '00000000'. A start of '50000000' also becomes '00000000' because
        ' the test is inclusive. A start of '60000000' stays '60000000'.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,Hikazei ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,ShoteiRoudouKbn ")
        sql.Append("      ,ShoteiRoudouKbn2 ")
        sql.Append("      ,ShoteiRoudouKbn3 ")
        sql.Append("      ,ShoteiRoudouKbn4 ")
        sql.Append("      ,ShoteiRoudouKbn5 ")
        sql.Append("      ,ShoteiRoudouKbn6 ")
        sql.Append("      ,ShoteiRoudouKbn7 ")
        sql.Append("      ,WarimashiRitsu ")
        sql.Append("      ,MaeTankaHasuShoriTanni ")
        sql.Append("      ,MaeTankaHasuShoriKbn ")
        sql.Append("      ,TankaHasuShoriTanni ")
        sql.Append("      ,TankaHasuShoriKbn ")
        sql.Append("      ,ShikyuSentakuKbn ")
        sql.Append("      ,HyojiJunjo ")
        ' LastUpdateUserID takes the caller's @UserID, not the source row's value. LastUpdateTime
        ' takes GETDATE(), read on the database server once for the statement, so every row copied
        ' by one call carries the same time.
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        ' Source and target are the same table. SQL Server reads the matching rows before
        ' inserting, so rows added by this statement are not selected again by it.
        sql.Append("  FROM M_NkyKyuyoTanka ")
        ' Only rows still in force on the business date are copied. With @GyomuDate '50000000', an
        ' EndYmd of '50000000' is copied and '49999999' is not. @GyomuDate is referenced twice in
        ' the statement but added once as a parameter. If nothing matches, the statement inserts
        ' no rows and raises no error of its own.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)

        'SQL実行

        If con Is Nothing Then
            ' Without a connection, only the SQL, the parameters and DataVersion go to ExecUpdate,
            ' and the overload chooses how the statement runs.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' With a connection, con and trans are passed through as given. trans may still be
            ' Nothing here, since only con is tested. DataVersion is forwarded unchanged in both
            ' branches.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoShikyu( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Applies the same copy as CreateKyuyoTanka to M_NkyKyuyoShikyu. Only the column set
        ' differs; the key handling, date rule, filter and execution path are identical.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoShikyu ")
        ' 26 columns are listed here, and the SELECT below must supply 26 expressions in the same
        ' order. KeisanShikiUseFlg, KeisanTableUseFlg and KeisanLevel sit next to each other on
        ' both sides, and a shift there would swap their values silently.
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoumokuName ")
        sql.Append("           ,KoumokuUseFlg ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,KagenKbn ")
        sql.Append("           ,KazeiKbn ")
        sql.Append("           ,KoteiHendouKbn ")
        sql.Append("           ,KoteigakuHendouKbn ")
        sql.Append("           ,ChinginShukeiKbn ")
        sql.Append("           ,HoushuShukeiKbn ")
        sql.Append("           ,ZangyouFushurouKbn ")
        sql.Append("           ,ZangyouTankaKbn ")
        sql.Append("           ,FushurouTankaKbn ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,KeisanShikiUseFlg ")
        sql.Append("           ,KeisanTableUseFlg ")
        sql.Append("           ,KeisanLevel ")
        sql.Append("           ,ShikyuHasuShori ")
        sql.Append("           ,HyojiJunjo ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        ' Same inclusive test as the other tables: with @GyomuDate '30000000', a start of
        ' '30000000' becomes '00000000' and '30000001' is kept.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KagenKbn ")
        sql.Append("      ,KazeiKbn ")
        sql.Append("      ,KoteiHendouKbn ")
        sql.Append("      ,KoteigakuHendouKbn ")
        sql.Append("      ,ChinginShukeiKbn ")
        sql.Append("      ,HoushuShukeiKbn ")
        sql.Append("      ,ZangyouFushurouKbn ")
        sql.Append("      ,ZangyouTankaKbn ")
        sql.Append("      ,FushurouTankaKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanTableUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,ShikyuHasuShori ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoShikyu ")
        ' Rows of another JimushoID, or rows of this office under any NaibuID other than
        ' @OldNaibuID, are never read. Rows whose EndYmd is below @GyomuDate stay only under the
        ' old code.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)

        'SQL実行
        If con Is Nothing Then
            ' Runs the statement without a caller connection. The result is whatever ExecUpdate
            ' reports for this INSERT.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' Runs on the caller's connection, so this copy can share a transaction with the other
            ' Create methods called with the same con and trans.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoKojo( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Starts the copy for M_NkyKyuyoKojo with a new collection and builder, independent of any
        ' earlier call.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        sql.Append("INSERT INTO M_NkyKyuyoKojo ")
        ' This column list has no leading indentation, unlike its siblings, but each fragment
        ' still ends with a space. The joined text therefore keeps every column name separate. The
        ' 18 names here pair by position with the 18 SELECT expressions that follow.
        sql.Append("(JimushoID ")
        sql.Append(",NaibuID ")
        sql.Append(",KoumokuKbn ")
        sql.Append(",KoumokuID ")
        sql.Append(",StartYmd ")
        sql.Append(",EndYmd ")
        sql.Append(",KoumokuName ")
        sql.Append(",KoumokuUseFlg ")
        sql.Append(",KoumokuZokuseiCode ")
        sql.Append(",KoteiHendouKbn ")
        sql.Append(",KoteigakuHendouKbn ")
        sql.Append(",TitlePrintKbn ")
        sql.Append(",KeisanShikiUseFlg ")
        sql.Append(",KeisanLevel ")
        sql.Append(",KojoHasuShori ")
        sql.Append(",HyojiJunjo ")
        sql.Append(",LastUpdateUserID ")
        sql.Append(",LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        ' StartYmd is the fifth column on both sides, so the CASE result lands in StartYmd. Rows
        ' starting on or before @GyomuDate become '00000000'; later starts are copied as they are.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,KoteiHendouKbn ")
        sql.Append("      ,KoteigakuHendouKbn ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,KeisanShikiUseFlg ")
        sql.Append("      ,KeisanLevel ")
        sql.Append("      ,KojoHasuShori ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoKojo ")
        ' A row is selected only if all three conditions hold. For example, with @OldNaibuID 3 and
        ' @GyomuDate '50000000', a row with NaibuID 3 and EndYmd '70000000' is copied, while one
        ' with NaibuID 4 or EndYmd '40000000' is not.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")

        ' The statement text is fixed once here; the values reach it only through the named
        ' parameters, never by string concatenation.
        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)

        'SQL実行
        If con Is Nothing Then
            ' Without a connection, ExecUpdate receives the same three arguments used by every
            ' sibling method.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' With a connection, con and trans are passed together. The caller keeps control of
            ' both, since this method neither opens, commits nor closes anything.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoSonota( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies rows for M_NkyKyuyoSonota, whose column set is the smallest of the Koumoku-keyed
        ' tables here.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoSonota ")
        ' 13 target columns pair by position with the 13 SELECT expressions below. TitlePrintKbn
        ' and HyojiJunjo sit between KoumokuZokuseiCode and the update columns on both sides.
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoumokuName ")
        sql.Append("           ,KoumokuUseFlg ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,HyojiJunjo ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        ' Start dates not after @GyomuDate become '00000000'. Because the comparison works on the
        ' stored strings, it follows date order only when both values have the same width and
        ' digit layout.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuName ")
        sql.Append("      ,KoumokuUseFlg ")
        sql.Append("      ,KoumokuZokuseiCode ")
        sql.Append("      ,TitlePrintKbn ")
        sql.Append("      ,HyojiJunjo ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoSonota ")
        ' A second call with the same arguments selects the same source rows again and tries to
        ' insert them again under @NewNaibuID.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)

        'SQL実行
        If con Is Nothing Then
            ' No connection was passed, so ExecUpdate runs the statement with only the SQL, the
            ' parameters and DataVersion.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' A connection was passed, so the statement runs on it and under trans as given.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoYuukyu( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies rows for M_NkyKyuyoYuukyu. Its column set has no HyojiJunjo, unlike most of the
        ' other Koumoku-keyed tables.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoYuukyu ")
        ' 14 columns, in the same order as the SELECT expressions below. YuukyuInputKbn, KagenKbn
        ' and TitlePrintKbn follow KoumokuZokuseiCode on both sides.
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoumokuName ")
        sql.Append("           ,KoumokuUseFlg ")
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,YuukyuInputKbn ")
        sql.Append("           ,KagenKbn ")
        sql.Append("           ,TitlePrintKbn ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        ' Several SELECT fragments here have no trailing space. The joined text stays valid only
        ' because each following fragment starts with spaces, for example "SELECT JimushoID
        ' ,@NewNaibuID" and "FROM M_NkyKyuyoYuukyu  WHERE". Removing those leading spaces would
        ' run tokens together.
        sql.Append("SELECT JimushoID")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoumokuKbn")
        sql.Append("      ,KoumokuID")
        ' Same date rule: with @GyomuDate '50000000', a start of '20000000' becomes '00000000' and
        ' '80000000' is kept.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd")
        sql.Append("      ,KoumokuName")
        sql.Append("      ,KoumokuUseFlg")
        sql.Append("      ,KoumokuZokuseiCode")
        sql.Append("      ,YuukyuInputKbn")
        sql.Append("      ,KagenKbn")
        sql.Append("      ,TitlePrintKbn")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoYuukyu")
        ' Rows whose EndYmd is below @GyomuDate are not carried to the new code.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)

        'SQL実行
        If con Is Nothing Then
            ' Runs through the overload that takes no connection.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' Runs on the caller's connection and transaction; DataVersion is forwarded unchanged.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoKoumokuZokusei( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies rows for M_NkyKyuyoKoumokuZokusei. Here rows are keyed by KoumokuZokuseiCode
        ' rather than KoumokuID.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoKoumokuZokusei ")
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoumokuKbn ")
        ' KoumokuZokuseiCode takes the fourth position that KoumokuID holds in the sibling tables.
        ' The SELECT below mirrors this, with 10 columns on each side.
        sql.Append("           ,KoumokuZokuseiCode ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoumokuZokuseiName ")
        sql.Append("           ,Comment ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuZokuseiCode ")
        ' StartYmd is the fifth column here too. Start values on or before @GyomuDate become
        ' '00000000', and later ones are kept.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuZokuseiName ")
        sql.Append("      ,Comment ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoKoumokuZokusei ")
        ' Only this office's rows under @OldNaibuID that are still in force on @GyomuDate are
        ' read.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)

        'SQL実行
        If con Is Nothing Then
            ' Without a connection, the statement goes to ExecUpdate with its parameters and
            ' DataVersion only.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' With a connection, the statement runs on con and trans.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoKeisanShiki( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies rows for M_NkyKyuyoKeisanShiki, whose rows also carry KoyouKbnID and
        ' KeisanShikiID.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoKeisanShiki ")
        ' 15 columns. KoyouKbnID comes right after NaibuID, and KeisanShikiID comes before
        ' StartYmd, so StartYmd is seventh here rather than fifth. The CASE below sits at that
        ' same seventh place.
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KeisanShikiID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,ParameterEnzanshiKbn ")
        sql.Append("           ,ParameterKbn ")
        sql.Append("           ,ParameterKoteichi ")
        sql.Append("           ,ParameterKoumokuKbn ")
        sql.Append("           ,ParameterKoumokuID ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KeisanShikiID ")
        ' Seventh expression, matching StartYmd. With @GyomuDate '50000000', a start of '50000000'
        ' becomes '00000000' and '50000001' is kept.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,ParameterEnzanshiKbn ")
        sql.Append("      ,ParameterKbn ")
        sql.Append("      ,ParameterKoteichi ")
        sql.Append("      ,ParameterKoumokuKbn ")
        sql.Append("      ,ParameterKoumokuID ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoKeisanShiki ")
        ' Every row with an EndYmd of @GyomuDate or higher is copied, whatever its KoyouKbnID or
        ' KeisanShikiID.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)
        'SQL実行
        If con Is Nothing Then
            ' Runs without a caller connection.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' Runs on the caller's connection and transaction.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoKeisanUchiwake( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies rows for M_NkyKyuyoKeisanUchiwake, laid out like KeisanShiki plus UchiwakeName
        ' and ShikyuHasuShori.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoKeisanUchiwake ")
        ' 17 columns pair by position with the SELECT below. UchiwakeName follows EndYmd, and
        ' ShikyuHasuShori comes just before the update columns on both sides.
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KeisanShikiID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,UchiwakeName ")
        sql.Append("           ,ParameterEnzanshiKbn ")
        sql.Append("           ,ParameterKbn ")
        sql.Append("           ,ParameterKoteichi ")
        sql.Append("           ,ParameterKoumokuKbn ")
        sql.Append("           ,ParameterKoumokuID ")
        sql.Append("           ,ShikyuHasuShori ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KeisanShikiID ")
        ' Seventh expression, matching StartYmd after KoyouKbnID, KoumokuKbn, KoumokuID and
        ' KeisanShikiID. It resets start dates not after @GyomuDate to '00000000'.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,UchiwakeName ")
        sql.Append("      ,ParameterEnzanshiKbn ")
        sql.Append("      ,ParameterKbn ")
        sql.Append("      ,ParameterKoteichi ")
        sql.Append("      ,ParameterKoumokuKbn ")
        sql.Append("      ,ParameterKoumokuID ")
        sql.Append("      ,ShikyuHasuShori ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoKeisanUchiwake ")
        ' Same filter as the other tables. When no row matches, the INSERT adds nothing.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)
        'SQL実行
        If con Is Nothing Then
            ' Runs through the overload without a connection.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' Runs on the connection and transaction handed in by the caller.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoKeisanTable( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies rows for M_NkyKyuyoKeisanTable, the widest key here, with RankID added.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoKeisanTable ")
        ' 20 columns. StartYmd is eighth, after KoyouKbnID, KoumokuKbn, KoumokuID, RankID and
        ' KeisanShikiID. RankKagen and RankJyogen are adjacent on both sides, so swapping one
        ' side's order would exchange their values without an error.
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,RankID ")
        sql.Append("           ,KeisanShikiID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KisoKoumokuID ")
        sql.Append("           ,KisoKoumokuKbn ")
        sql.Append("           ,RankKagen ")
        sql.Append("           ,RankJyogen ")
        sql.Append("           ,ParameterEnzanshiKbn ")
        sql.Append("           ,ParameterKbn ")
        sql.Append("           ,ParameterKoteichi ")
        sql.Append("           ,ParameterKoumokuKbn ")
        sql.Append("           ,ParameterKoumokuID ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,RankID ")
        sql.Append("      ,KeisanShikiID ")
        ' Eighth expression, matching StartYmd. With @GyomuDate '50000000', a start of '10000000'
        ' becomes '00000000' and '90000000' is kept.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KisoKoumokuID ")
        sql.Append("      ,KisoKoumokuKbn ")
        sql.Append("      ,RankKagen ")
        sql.Append("      ,RankJyogen ")
        sql.Append("      ,ParameterEnzanshiKbn ")
        sql.Append("      ,ParameterKbn ")
        sql.Append("      ,ParameterKoteichi ")
        sql.Append("      ,ParameterKoumokuKbn ")
        sql.Append("      ,ParameterKoumokuID ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoKeisanTable ")
        ' Only rows of this office and old code that are still in force on @GyomuDate are copied.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)
        'SQL実行
        If con Is Nothing Then
            ' Without a connection, ExecUpdate receives the SQL, the parameters and DataVersion.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' With a connection, con and trans go to ExecUpdate as given.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function


    ''' <summary>
    ''' 新年号へ内部コードを登録
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="OldNaibuID">元内部コード</param>
    ''' <param name="NewNaibuID">新内部コード</param>
    ''' <param name="GyomuDate">JalnorexDate.業務日付</param>
    ''' <param name="UserID">ログインユーザID</param>
    ''' <param name="con">SqlConnection</param>
    ''' <param name="trans">SqlTransaction</param>
    ''' <param name="DataVersion">DataVersionNo</param>
    ''' <returns>Integer</returns>
    ''' <remarks></remarks>
    Public Function CreateKyuyoLayout( _
                    ByVal JimushoID As String, _
                    ByVal OldNaibuID As Integer, _
                    ByVal NewNaibuID As Integer, _
                    ByVal GyomuDate As String, _
                    ByVal UserID As String, _
                    Optional ByVal con As SqlConnection = Nothing, _
                    Optional ByVal trans As SqlTransaction = Nothing, _
                    Optional ByVal DataVersion As Integer = 0) As Integer

        ' Copies rows for M_NkyKyuyoLayout, keyed by KoyouKbnID and KoumokuLayoutID.
        Dim parameter As New ParameterCollection
        Dim sql As New StringBuilder
        '新年号へ内部コードを登録する
        '*** Add 2009/01/06
        sql.Append("INSERT INTO M_NkyKyuyoLayout ")
        ' In this table StartYmd and EndYmd come before KoumokuKbn and KoumokuID, unlike the
        ' siblings. The SELECT below keeps the same order, with 12 columns on each side. Copying a
        ' column list from another method here would misplace values.
        sql.Append("           (JimushoID ")
        sql.Append("           ,NaibuID ")
        sql.Append("           ,KoyouKbnID ")
        sql.Append("           ,KoumokuLayoutID ")
        sql.Append("           ,StartYmd ")
        sql.Append("           ,EndYmd ")
        sql.Append("           ,KoumokuKbn ")
        sql.Append("           ,KoumokuID ")
        sql.Append("           ,KoumokuDisplayName ")
        sql.Append("           ,KoumokuHyojiNameKbn ")
        sql.Append("           ,LastUpdateUserID ")
        sql.Append("           ,LastUpdateTime) ")
        sql.Append("SELECT JimushoID ")
        sql.Append("      ,@NewNaibuID ")
        sql.Append("      ,KoyouKbnID ")
        sql.Append("      ,KoumokuLayoutID ")
        ' Fifth expression, matching StartYmd. Start values not after @GyomuDate become
        ' '00000000'.
        sql.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sql.Append("      ,EndYmd ")
        sql.Append("      ,KoumokuKbn ")
        sql.Append("      ,KoumokuID ")
        sql.Append("      ,KoumokuDisplayName ")
        sql.Append("      ,KoumokuHyojiNameKbn ")
        sql.Append("      ,@UserID ")
        sql.Append("      ,GETDATE() ")
        sql.Append("  FROM M_NkyKyuyoLayout ")
        ' Rows whose EndYmd is below @GyomuDate are left only under @OldNaibuID.
        sql.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        '*** End Add

        Dim Sql_s_Head As String = sql.ToString()
        '事務所ID
        parameter.Add("@JimushoID", JimushoID)
        '元内部コード
        parameter.Add("@OldNaibuID", OldNaibuID)
        '新内部コード
        parameter.Add("@NewNaibuID", NewNaibuID)
        'JalnorexDate.業務日付
        parameter.Add("@GyomuDate", GyomuDate)
        'ログインユーザID
        parameter.Add("@UserID", UserID)
        'SQL実行
        If con Is Nothing Then
            ' Runs without a caller connection.
            Return ExecUpdate(Sql_s_Head, parameter, DataVersion)
        Else
            ' Runs on the caller's connection and transaction, like every other Create method in
            ' this region.
            Return ExecUpdate(con, trans, Sql_s_Head, parameter, DataVersion)
        End If

    End Function

#End Region
End Class
