' Reads, inserts, updates and deletes rows of T_NkyKyuyoMeisaiTanka through DacBase's Exec
' helpers. Selects, updates and deletes are all keyed at least by JimushoID and NaibuID. Every
' public method takes an optional connection and transaction. When con is Nothing the overload
' without a connection is called; otherwise con and trans are passed on, so several calls can
' share the caller's transaction. Selects hand GeDBTableInfo to ExecSelect so results land in a
' case-sensitive NkyKyuyoMeisaiTankaData. The row-wise insert and update reuse one parameter
' collection, overwrite its values for each DataRow and add up the per-row counts the helper
' returns.
Option Strict On
Option Explicit On

Imports System.Collections.Generic
Imports System.Text
Imports System.Data.SqlClient

Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.DataAccess

Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与明細単価DACクラス　　(T_NkyKyuyoMeisaiTanka)
''' </summary>
<ClassVersion("1.0.23")> _
Public Class NkyKyuyoMeisaiTankaDac
    Inherits DacBase
    Implements INkyDac
    Implements INkyShainMeisaiDeleteDac

    ''' <summary>
    ''' DataSet ID
    ''' </summary>
    Public ReadOnly Property TypeDataSetId() As String Implements INkyDac.TypeDataSetId
        Get
            ' Identifier that INkyDac callers use for this DAC's data set; it carries the same
            ' name as the typed NkyKyuyoMeisaiTankaData class that GeDBTableInfo creates.
            Return "NkyKyuyoMeisaiTankaData"
        End Get
    End Property

    ''' <summary>
    ''' 給与明細単価　検索
    ''' </summary>
    Public Function SelectInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, _
                                       Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet Implements INkyDac.SelectInfo


        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim SelectSql As StringBuilder = New StringBuilder
        ' Returns every stored row for one JimushoID/NaibuID pair, including all Tsuki, Kai,
        ' KanriID and layout values, together with RowVersion and the last-update audit columns.
        SelectSql.Append("SELECT JimushoID ")
        SelectSql.Append("      ,NaibuID ")
        SelectSql.Append("      ,Tsuki ")
        SelectSql.Append("      ,Kai ")
        SelectSql.Append("      ,KanriID ")
        SelectSql.Append("      ,KoyouKbnID ")
        SelectSql.Append("      ,KoumokuLayoutID ")
        SelectSql.Append("      ,KoumokuKbn ")
        SelectSql.Append("      ,KoumokuID ")
        SelectSql.Append("      ,KoumokuDisplayName ")
        SelectSql.Append("      ,KoumokuSetteichi ")
        SelectSql.Append("      ,KoumokuSetteichiKbn ")
        SelectSql.Append("      ,KoumokuZokuseiCode ")
        SelectSql.Append("      ,KoumokuKeisanKbn ")
        SelectSql.Append("      ,KoumokuKeisanShiki ")
        SelectSql.Append("      ,TankaHasuShoriTanni ")
        SelectSql.Append("      ,TankaHasuShoriKbn ")
        SelectSql.Append("      ,TitlePrintKbn ")
        SelectSql.Append("      ,Hikazei ")
        SelectSql.Append("      ,RowVersion ")
        SelectSql.Append("      ,LastUpdateUserID ")
        SelectSql.Append("      ,LastUpdateTime ")
        SelectSql.Append("  FROM T_NkyKyuyoMeisaiTanka ")
        SelectSql.Append("  WHERE JimushoID = @JimushoID ")
        SelectSql.Append("  AND NaibuID = @NaibuID ")

        ''-- パラメータ設定


        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)

        ' con decides the overload. Nothing picks the ExecSelect without a connection; otherwise
        ' con and trans (which may itself be Nothing) are handed on, so the read can run inside
        ' the caller's transaction.
        If (con Is Nothing) Then
            Return ExecSelect(SelectSql.ToString(), prmc, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, SelectSql.ToString(), prmc, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 給与明細単価　検索
    ''' </summary>
    Public Function SelectInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer, ByVal Tsuki As Integer _
                                , ByVal KoyouKbnID As Integer, ByVal KanriID As String, Optional ByVal con As SqlConnection = Nothing, _
                                       Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As DataSet


        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim SelectSql As StringBuilder = New StringBuilder
        ' Same column list as SelectInfo, narrowed further to one Tsuki and one KoyouKbnID, and
        ' optionally to a set of KanriID values.
        SelectSql.Append("SELECT JimushoID ")
        SelectSql.Append("      ,NaibuID ")
        SelectSql.Append("      ,Tsuki ")
        SelectSql.Append("      ,Kai ")
        SelectSql.Append("      ,KanriID ")
        SelectSql.Append("      ,KoyouKbnID ")
        SelectSql.Append("      ,KoumokuLayoutID ")
        SelectSql.Append("      ,KoumokuKbn ")
        SelectSql.Append("      ,KoumokuID ")
        SelectSql.Append("      ,KoumokuDisplayName ")
        SelectSql.Append("      ,KoumokuSetteichi ")
        SelectSql.Append("      ,KoumokuSetteichiKbn ")
        SelectSql.Append("      ,KoumokuZokuseiCode ")
        SelectSql.Append("      ,KoumokuKeisanKbn ")
        SelectSql.Append("      ,KoumokuKeisanShiki ")
        SelectSql.Append("      ,TankaHasuShoriTanni ")
        SelectSql.Append("      ,TankaHasuShoriKbn ")
        SelectSql.Append("      ,TitlePrintKbn ")
        SelectSql.Append("      ,Hikazei ")
        SelectSql.Append("      ,RowVersion ")
        SelectSql.Append("      ,LastUpdateUserID ")
        SelectSql.Append("      ,LastUpdateTime ")
        SelectSql.Append("  FROM T_NkyKyuyoMeisaiTanka ")
        SelectSql.Append("  WHERE JimushoID = @JimushoID ")
        SelectSql.Append("  AND NaibuID = @NaibuID ")
        SelectSql.Append("  AND Tsuki = @Tsuki ")
        SelectSql.Append("  AND KoyouKbnID = @KoyouKbnID ")
        ' KanriID is a comma-separated list, and an empty string leaves out the KanriID filter, so
        ' every KanriID matches. Its Length is read directly, so Nothing is not an accepted
        ' argument.
        If KanriID.Length > 0 Then
            Dim kanriNames As New List(Of String)
            ' Each item becomes its own numbered parameter instead of being pasted into the SQL,
            ' with surrounding spaces and then single quotes trimmed off. For example, "A01,
            ' 'B02'" yields @KanriID0 = A01 and @KanriID1 = B02, plus the clause AND KanriID in (
            ' @KanriID0,@KanriID1 ). Empty items are kept, so "A,,B" sends an empty string as
            ' @KanriID1.
            For Each kanriValue As String In KanriID.Split(","c)
                ' The suffix is kanriNames.Count read before the Add below, so names run 0, 1, 2 …
                ' in item order and never collide.
                Dim prmName As String = "@KanriID" & kanriNames.Count.ToString()
                prmc.Add(prmName, kanriValue.Trim().Trim("'"c))
                kanriNames.Add(prmName)
            Next
            SelectSql.Append("  AND KanriID in ( ").Append(String.Join(",", kanriNames)).Append(" )")
        End If

        ''-- パラメータ設定
        prmc.Add("@JimushoID", JimushoID)
        prmc.Add("@NaibuID", NaibuID)
        prmc.Add("@Tsuki", Tsuki)
        prmc.Add("@KoyouKbnID", KoyouKbnID)
        If (con Is Nothing) Then
            ' Both branches send the same SQL text and parameters; only the connection and
            ' transaction used differ.
            Return ExecSelect(SelectSql.ToString(), prmc, AddressOf GeDBTableInfo, DataVersion)
        Else
            Return ExecSelect(con, trans, SelectSql.ToString(), prmc, AddressOf GeDBTableInfo, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 取得項目定義取得
    ''' </summary>
    Private Function GeDBTableInfo() As DataSet
        ' Factory handed to ExecSelect as a delegate; it supplies an empty typed
        ' NkyKyuyoMeisaiTankaData. CaseSensitive = True makes string comparisons in its tables,
        ' such as searches and filters, distinguish upper and lower case.
        Dim ds As New NkyKyuyoMeisaiTankaData()
        ds.CaseSensitive = True
        Return ds
    End Function


    ''' <summary>
    ''' 給与明細単価　登録
    ''' </summary>
    Public Overloads Function InsertInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0, _
    Optional ByVal UserID As String = "" _
    ) As Integer Implements INkyDac.InsertInfo

        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim InsertSql As StringBuilder = New StringBuilder


        ' Inserts one row per DataRow. RowVersion is not in the column list, and LastUpdateTime
        ' comes from the database server's GETDATE() rather than from the row.
        InsertSql.Append("INSERT INTO T_NkyKyuyoMeisaiTanka ")
        InsertSql.Append("           (JimushoID ")
        InsertSql.Append("           ,NaibuID ")
        InsertSql.Append("           ,Tsuki ")
        InsertSql.Append("           ,Kai ")
        InsertSql.Append("           ,KanriID ")
        InsertSql.Append("           ,KoyouKbnID ")
        InsertSql.Append("           ,KoumokuLayoutID ")
        InsertSql.Append("           ,KoumokuKbn ")
        InsertSql.Append("           ,KoumokuID ")
        InsertSql.Append("           ,KoumokuDisplayName ")
        InsertSql.Append("           ,KoumokuSetteichi ")
        InsertSql.Append("           ,KoumokuSetteichiKbn ")
        InsertSql.Append("           ,KoumokuZokuseiCode ")
        InsertSql.Append("           ,KoumokuKeisanKbn ")
        InsertSql.Append("           ,KoumokuKeisanShiki ")
        InsertSql.Append("           ,TankaHasuShoriTanni ")
        InsertSql.Append("           ,TankaHasuShoriKbn ")
        InsertSql.Append("           ,TitlePrintKbn ")
        InsertSql.Append("           ,Hikazei ")
        InsertSql.Append("           ,LastUpdateUserID ")
        InsertSql.Append("           ,LastUpdateTime) ")
        InsertSql.Append("     VALUES ")
        InsertSql.Append("           (@JimushoID ")
        InsertSql.Append("           ,@NaibuID ")
        InsertSql.Append("           ,@Tsuki ")
        InsertSql.Append("           ,@Kai ")
        InsertSql.Append("           ,@KanriID ")
        InsertSql.Append("           ,@KoyouKbnID ")
        InsertSql.Append("           ,@KoumokuLayoutID ")
        InsertSql.Append("           ,@KoumokuKbn ")
        InsertSql.Append("           ,@KoumokuID ")
        InsertSql.Append("           ,@KoumokuDisplayName ")
        InsertSql.Append("           ,@KoumokuSetteichi ")
        InsertSql.Append("           ,@KoumokuSetteichiKbn ")
        InsertSql.Append("           ,@KoumokuZokuseiCode ")
        InsertSql.Append("           ,@KoumokuKeisanKbn ")
        InsertSql.Append("           ,@KoumokuKeisanShiki ")
        InsertSql.Append("           ,@TankaHasuShoriTanni ")
        InsertSql.Append("           ,@TankaHasuShoriKbn ")
        InsertSql.Append("           ,@TitlePrintKbn ")
        InsertSql.Append("           ,@Hikazei ")
        InsertSql.Append("           ,@LastUpdateUserID ")
        InsertSql.Append("           ,GETDATE()) ")


        ''-- パラメータ設定
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        prmc.Add("@Tsuki")
        prmc.Add("@Kai")
        prmc.Add("@KanriID")
        prmc.Add("@KoyouKbnID")
        prmc.Add("@KoumokuLayoutID")
        prmc.Add("@KoumokuKbn")
        prmc.Add("@KoumokuID")
        prmc.Add("@KoumokuDisplayName")
        prmc.Add("@KoumokuSetteichi")
        prmc.Add("@KoumokuSetteichiKbn")
        prmc.Add("@KoumokuZokuseiCode")
        prmc.Add("@KoumokuKeisanKbn")
        prmc.Add("@KoumokuKeisanShiki")
        prmc.Add("@TankaHasuShoriTanni")
        prmc.Add("@TankaHasuShoriKbn")
        prmc.Add("@TitlePrintKbn")
        prmc.Add("@Hikazei")
        prmc.Add("@LastUpdateUserID")


        Dim i As Integer = 0
        ' The DataSet must contain a table named T_NkyKyuyoMeisaiTanka, and each row in it is
        ' sent, whatever its RowState.
        For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiTanka").Rows

            prmc("@JimushoID").Value = dr("JimushoID")
            prmc("@NaibuID").Value = dr("NaibuID")
            prmc("@Tsuki").Value = dr("Tsuki")
            prmc("@Kai").Value = dr("Kai")
            prmc("@KanriID").Value = dr("KanriID")
            prmc("@KoyouKbnID").Value = dr("KoyouKbnID")
            prmc("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
            prmc("@KoumokuKbn").Value = dr("KoumokuKbn")
            prmc("@KoumokuID").Value = dr("KoumokuID")
            prmc("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
            prmc("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
            prmc("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
            prmc("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            prmc("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            prmc("@KoumokuKeisanShiki").Value = dr("KoumokuKeisanShiki")
            prmc("@TankaHasuShoriTanni").Value = dr("TankaHasuShoriTanni")
            prmc("@TankaHasuShoriKbn").Value = dr("TankaHasuShoriKbn")
            prmc("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            prmc("@Hikazei").Value = dr("Hikazei")
            ' The audit user comes from the UserID argument, not from the row's own
            ' LastUpdateUserID column.
            prmc("@LastUpdateUserID").Value = UserID
            If (con Is Nothing) Then
                ' i is the sum of the per-row counts ExecInsert returns. Three rows each reporting
                ' 1 return 3, and a table with no rows returns 0.
                i += ExecInsert(InsertSql.ToString(), prmc, DataVersion)
            Else
                i += ExecInsert(con, trans, InsertSql.ToString(), prmc, DataVersion)
            End If


        Next

        Return i

    End Function
    ''' <summary>
    ''' 給与明細単価　登録　（ノーマル）
    ''' </summary>
    Public Overloads Function InsertInfo2(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0, _
    Optional ByVal UserID As String = "" _
    ) As Integer

        ' Unlike InsertInfo, this method writes the audit columns into the caller's DataRows using
        ' the client clock, DateTime.Now, and then hands the whole DataSet to the base ExecInsert
        ' by table name. The caller's rows therefore stay changed even if the insert fails.
        For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiTanka").Rows

            dr("LastUpdateUserID") = UserID
            dr("LastUpdateTime") = DateTime.Now
        Next

        If (con Is Nothing) Then
            ' Whatever ExecInsert reports for the whole DataSet is returned as is; nothing is
            ' summed here.
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiTanka", "T_NkyKyuyoMeisaiTanka", DataVersion)
        Else
            Return ExecInsert(ds, "T_NkyKyuyoMeisaiTanka", "T_NkyKyuyoMeisaiTanka", con, trans, DataVersion)
        End If

    End Function
    ''' <summary>
    ''' 給与明細単価　削除
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer, Optional ByVal con As SqlConnection = Nothing, _
       Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyDac.DeleteInfo

        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim DeleteSql As String = ""

        ' Removes every row for the JimushoID/NaibuID pair across all Tsuki, Kai, KanriID and
        ' layout values; this is the INkyDac delete.
        DeleteSql += "DELETE FROM T_NkyKyuyoMeisaiTanka "
        DeleteSql += "  WHERE JimushoID = @JimushoID "
        DeleteSql += "  AND NaibuID = @NaibuID "

        ''-- パラメータ設定
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")

        ' i only ever receives a single ExecDelete result, so the method returns exactly what that
        ' call reports.
        Dim i As Integer = 0

        prmc("@JimushoID").Value = JimushoID
        prmc("@NaibuID").Value = NaibuID
        If (con Is Nothing) Then
            i += ExecDelete(DeleteSql, prmc, DataVersion)
        Else
            i += ExecDelete(con, trans, DeleteSql, prmc, DataVersion)
        End If

        Return i

    End Function
    ''' <summary>
    ''' 給与明細単価　削除
    ''' </summary>
    Public Function DeleteInfo(ByVal JimushoID As String, ByVal NaibuID As Integer _
                               , ByVal KanriID As Integer, Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer Implements INkyShainMeisaiDeleteDac.DeleteInfo

        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim DeleteSql As String = ""

        ' INkyShainMeisaiDeleteDac overload: the same pair narrowed to a single KanriID, which
        ' arrives here as an Integer and is bound as one parameter.
        DeleteSql += "DELETE FROM T_NkyKyuyoMeisaiTanka "
        DeleteSql += "  WHERE JimushoID = @JimushoID "
        DeleteSql += "  AND NaibuID = @NaibuID AND KanriID =@KanriID"

        ''-- パラメータ設定
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        prmc.Add("@KanriID")
        Dim i As Integer = 0

        prmc("@JimushoID").Value = JimushoID
        prmc("@NaibuID").Value = NaibuID
        prmc("@KanriID").Value = KanriID
        If (con Is Nothing) Then
            i += ExecDelete(DeleteSql, prmc, DataVersion)
        Else
            i += ExecDelete(con, trans, DeleteSql, prmc, DataVersion)
        End If

        Return i

    End Function
    ''' <summary>
    ''' 給与明細単価　削除
    ''' </summary>
    Public Function DeleteInfo3(ByVal JimushoID As String, ByVal NaibuID As Integer _
                               , ByVal Tsuki As Integer _
                                , ByVal KoyouKbnID As Integer _
                               , ByVal KanriID As String, Optional ByVal con As SqlConnection = Nothing, _
                               Optional ByVal trans As SqlTransaction = Nothing, Optional ByVal DataVersion As Integer = 0) As Integer

        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim DeleteSql As String = ""

        ' Deletes rows for one Tsuki and KoyouKbnID. KanriID follows the same comma-list rules as
        ' SelectInfo3, so an empty string removes rows for every KanriID under that Tsuki and
        ' KoyouKbnID.
        DeleteSql += "DELETE FROM T_NkyKyuyoMeisaiTanka "
        DeleteSql += "  WHERE JimushoID = @JimushoID "
        DeleteSql += "  AND NaibuID = @NaibuID AND Tsuki =@Tsuki AND KoyouKbnID = @KoyouKbnID"
        ' As in SelectInfo3, KanriID must not be Nothing because its Length is read directly.
        If KanriID.Length > 0 Then
            Dim kanriNames As New List(Of String)
            For Each kanriValue As String In KanriID.Split(","c)
                Dim prmName As String = "@KanriID" & kanriNames.Count.ToString()
                prmc.Add(prmName, kanriValue.Trim().Trim("'"c))
                kanriNames.Add(prmName)
            Next
            ' The appended text starts with spaces because the base string ends right after
            ' @KoyouKbnID with no trailing space; without them the SQL would read @KoyouKbnIDAND.
            DeleteSql += "  AND KanriID in ( " & String.Join(",", kanriNames) & " )"
        End If
        ''-- パラメータ設定
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        prmc.Add("@Tsuki")
        prmc.Add("@KoyouKbnID")
        Dim i As Integer = 0

        prmc("@JimushoID").Value = JimushoID
        prmc("@NaibuID").Value = NaibuID
        prmc("@Tsuki").Value = Tsuki
        prmc("@KoyouKbnID").Value = KoyouKbnID
        If (con Is Nothing) Then
            i += ExecDelete(DeleteSql, prmc, DataVersion)
        Else
            i += ExecDelete(con, trans, DeleteSql, prmc, DataVersion)
        End If

        Return i

    End Function
    ''' <summary>
    ''' 給与明細単価　更新
    ''' </summary>
    Public Function UpdateInfo(ByVal ds As DataSet, Optional ByVal con As SqlConnection = Nothing, _
    Optional ByVal trans As SqlTransaction = Nothing, _
    Optional ByVal DataVersion As Integer = 0, _
    Optional ByVal UserID As String = "" _
   ) As Integer

        ''-- パラメータ定義
        Dim prmc As DacBase.ParameterCollection = New DacBase.ParameterCollection

        ''-- SQL定義
        Dim UpdateSql As StringBuilder = New StringBuilder

        ' Only non-key columns are set. The seven columns in the WHERE clause identify the target
        ' row and are never changed, so a DataRow whose key values differ from the stored ones
        ' updates nothing.
        UpdateSql.Append("UPDATE T_NkyKyuyoMeisaiTanka ")
        UpdateSql.Append("     SET    KoumokuKbn = @KoumokuKbn ")
        UpdateSql.Append("           ,KoumokuID = @KoumokuID ")
        UpdateSql.Append("           ,KoumokuDisplayName = @KoumokuDisplayName ")
        UpdateSql.Append("           ,KoumokuSetteichi = @KoumokuSetteichi ")
        UpdateSql.Append("           ,KoumokuSetteichiKbn = @KoumokuSetteichiKbn ")
        UpdateSql.Append("           ,KoumokuZokuseiCode = @KoumokuZokuseiCode ")
        UpdateSql.Append("           ,KoumokuKeisanKbn = @KoumokuKeisanKbn ")
        UpdateSql.Append("           ,KoumokuKeisanShiki = @KoumokuKeisanShiki ")
        UpdateSql.Append("           ,TankaHasuShoriTanni = @TankaHasuShoriTanni ")
        UpdateSql.Append("           ,TankaHasuShoriKbn = @TankaHasuShoriKbn ")
        UpdateSql.Append("           ,TitlePrintKbn = @TitlePrintKbn ")
        UpdateSql.Append("           ,Hikazei = @Hikazei ")
        UpdateSql.Append("           ,LastUpdateUserID = @LastUpdateUserID ")
        UpdateSql.Append("           ,LastUpdateTime = GETDATE() ")
        UpdateSql.Append("  WHERE JimushoID = @JimushoID ")
        UpdateSql.Append("        AND NaibuID = @NaibuID ")
        UpdateSql.Append("        AND Tsuki = @Tsuki ")
        UpdateSql.Append("        AND Kai = @Kai ")
        UpdateSql.Append("        AND KanriID = @KanriID ")
        UpdateSql.Append("        AND KoyouKbnID = @KoyouKbnID ")
        UpdateSql.Append("        AND KoumokuLayoutID = @KoumokuLayoutID ")


        ''-- パラメータ設定
        prmc.Add("@JimushoID")
        prmc.Add("@NaibuID")
        prmc.Add("@Tsuki")
        prmc.Add("@Kai")
        prmc.Add("@KanriID")
        prmc.Add("@KoyouKbnID")
        prmc.Add("@KoumokuLayoutID")
        prmc.Add("@KoumokuKbn")
        prmc.Add("@KoumokuID")
        prmc.Add("@KoumokuDisplayName")
        prmc.Add("@KoumokuSetteichi")
        prmc.Add("@KoumokuSetteichiKbn")
        prmc.Add("@KoumokuZokuseiCode")
        prmc.Add("@KoumokuKeisanKbn")
        prmc.Add("@KoumokuKeisanShiki")
        prmc.Add("@TankaHasuShoriTanni")
        prmc.Add("@TankaHasuShoriKbn")
        prmc.Add("@TitlePrintKbn")
        prmc.Add("@Hikazei")
        prmc.Add("@LastUpdateUserID")


        Dim i As Integer = 0
        ' As in InsertInfo, every row of the T_NkyKyuyoMeisaiTanka table is sent through the
        ' shared parameter collection. i totals the ExecUpdate results; for example, two rows each
        ' reporting 1 return 2.
        For Each dr As DataRow In ds.Tables("T_NkyKyuyoMeisaiTanka").Rows

            prmc("@JimushoID").Value = dr("JimushoID")
            prmc("@NaibuID").Value = dr("NaibuID")
            prmc("@Tsuki").Value = dr("Tsuki")
            prmc("@Kai").Value = dr("Kai")
            prmc("@KanriID").Value = dr("KanriID")
            prmc("@KoyouKbnID").Value = dr("KoyouKbnID")
            prmc("@KoumokuLayoutID").Value = dr("KoumokuLayoutID")
            prmc("@KoumokuKbn").Value = dr("KoumokuKbn")
            prmc("@KoumokuID").Value = dr("KoumokuID")
            prmc("@KoumokuDisplayName").Value = dr("KoumokuDisplayName")
            prmc("@KoumokuSetteichi").Value = dr("KoumokuSetteichi")
            prmc("@KoumokuSetteichiKbn").Value = dr("KoumokuSetteichiKbn")
            prmc("@KoumokuZokuseiCode").Value = dr("KoumokuZokuseiCode")
            prmc("@KoumokuKeisanKbn").Value = dr("KoumokuKeisanKbn")
            prmc("@KoumokuKeisanShiki").Value = dr("KoumokuKeisanShiki")
            prmc("@TankaHasuShoriTanni").Value = dr("TankaHasuShoriTanni")
            prmc("@TankaHasuShoriKbn").Value = dr("TankaHasuShoriKbn")
            prmc("@TitlePrintKbn").Value = dr("TitlePrintKbn")
            prmc("@Hikazei").Value = dr("Hikazei")
            ' LastUpdateUserID comes from the UserID argument for every row, while LastUpdateTime
            ' is set by GETDATE() in the SQL.
            prmc("@LastUpdateUserID").Value = UserID
            If (con Is Nothing) Then
                i += ExecUpdate(UpdateSql.ToString(), prmc, DataVersion)
            Else
                i += ExecUpdate(con, trans, UpdateSql.ToString(), prmc, DataVersion)
            End If

        Next

        Return i

    End Function
End Class
