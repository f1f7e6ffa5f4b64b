' Runs the bulk resets and renumbering for one JimushoID/NaibuID pair when payroll is created in
' bulk. Each public function builds one parameterised UPDATE against a payroll master table and
' passes it to the inherited ExecUpdate. The functions share no state and none calls another; each
' builds its own StringBuilder and ParameterCollection. Most take an optional connection and
' transaction. Without a connection they use the ExecUpdate overload that takes none; with one,
' the statement runs on the caller's connection and transaction, so a caller can group several of
' these updates into one unit. Several statements join office-level masters to copy their values
' into per-employee or per-layout rows.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Text
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' 給与一括作成で行う更新処理を定義しているクラスです。
''' </summary>
<ClassVersion("1.0.44")> _
Public Class NkyBasicInfoIkatsuUpdDac
    Inherits DacBase

    ''' <summary>
    ''' 社員コードを採番して更新します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="UserID">ユーザーID</param>
    ''' <param name="DataVersion">更新データバージョン</param>
    Public Function UpdShainCode(JimushoID As String, _
                                      NaibuID As Integer, _
                                      UserID As String, _
                      Optional con As SqlConnection = Nothing, _
                      Optional trans As SqlTransaction = Nothing, _
                      Optional DataVersion As Integer = 0) As Integer


        ' Renumbers every employee of the JimushoID/NaibuID pair from 1 in KanriID order,
        ' overwriting whatever ShainCode each row held before.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyShainInfo ")
        sb.Append(" SET ")
        sb.Append("     M_NkyShainInfo.ShainCode = SaibanQuery.ShainCode, ")
        sb.Append("     M_NkyShainInfo.LastUpdateUserID = @UserID, ")
        sb.Append("     M_NkyShainInfo.LastUpdateTime = GETDATE() ")
        sb.Append(" FROM ")
        sb.Append("     ( ")
        sb.Append("         SELECT KanriID, ")
        ' ROW_NUMBER is left-padded to six digits. For example, row 1 becomes '000000' + '1' =
        ' '0000001', and RIGHT(…, 6) keeps '000001'; row 123 gives '000123'. The derived table
        ' sees only rows of the same JimushoID/NaibuID, so numbering restarts at 000001 for each
        ' pair.
        sb.Append("             RIGHT('000000' + CONVERT(VARCHAR(6), ROW_NUMBER() OVER (ORDER BY KanriID)), 6) AS ShainCode ")
        sb.Append("         FROM M_NkyShainInfo")
        sb.Append(" WHERE ")
        sb.Append("     JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        sb.Append("     ) SaibanQuery ")
        ' SaibanQuery exposes only KanriID and ShainCode, so the unqualified JimushoID and NaibuID
        ' here refer to M_NkyShainInfo. The KanriID match ties each target row to its own computed
        ' code.
        sb.Append(" WHERE ")
        sb.Append("     JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        sb.Append("     AND M_NkyShainInfo.KanriID = SaibanQuery.KanriID ")

        Params.Add("@JimushoID", JimushoID)
        Params.Add("@NaibuID", NaibuID)
        Params.Add("@UserID", UserID)

        ' A null connection selects the overload without connection or transaction. Otherwise the
        ' update runs on the supplied connection and trans, and is committed or rolled back with
        ' the caller's other work. DataVersion is passed through unchanged in both branches.
        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Moves every employee whose ShikyuKbnID equals the given value back to 0. The argument is
    ''' used only to select rows, never as the new value. For example, shikyuKbnID 3 changes all
    ''' rows holding 3 to 0. Rows with a NULL ShikyuKbnID are never matched, because NULL = 3 is not
    ''' true.
    ''' </summary>
    Public Function UpdShikyuKbnID(jimushoID As String, _
                                   naibuID As Integer, _
                                   shikyuKbnID As Integer, _
                                   UserID As String, _
                             Optional con As SqlConnection = Nothing, _
                             Optional trans As SqlTransaction = Nothing, _
                             Optional DataVersion As Integer = 0) As Integer

        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyShainInfo ")
        sb.Append(" SET ")
        sb.Append("     ShikyuKbnID = 0, ")
        sb.Append("     LastUpdateUserID = @UserID, ")
        sb.Append("     LastUpdateTime = GETDATE() ")
        sb.Append(" WHERE ")
        sb.Append("     JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        sb.Append("     AND ShikyuKbnID = @ShikyuKbnID ")

        Params.Add("@JimushoID", jimushoID)
        Params.Add("@NaibuID", naibuID)
        Params.Add("@ShikyuKbnID", shikyuKbnID)
        Params.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Copies office-level salary pay days into the per-employee salary pay-day rows of one
    ''' JimushoID/NaibuID.
    ''' </summary>
    Public Function UpdShainKyuyoShikyubi(jimushoID As String, _
                                          naibuID As Integer, _
                                          UserID As String, _
                            Optional con As SqlConnection = Nothing, _
                            Optional trans As SqlTransaction = Nothing, _
                            Optional DataVersion As Integer = 0) As Integer

        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyShainKyuyoShikyubi ")
        sb.Append(" SET ")
        sb.Append("     Shikyubi = ")
        ' ShikyubiKbn is not a column of subQuery, so it is read from the row being updated. Only
        ' rows with ShikyubiKbn 0 take the office-level Shikyubi. Every other row keeps its own
        ' value but still gets a new LastUpdateUserID and LastUpdateTime.
        sb.Append("         CASE ShikyubiKbn WHEN 0 THEN subQuery.Shikyubi ELSE M_NkyShainKyuyoShikyubi.Shikyubi END, ")
        sb.Append("     LastUpdateUserID = @UserID, ")
        sb.Append("     LastUpdateTime = GETDATE() ")
        sb.Append("     FROM ( ")
        sb.Append("         SELECT M_NkyKyuyoShikyubi.Shikyubi, M_NkyKyuyoShikyubi.Tsuki, M_NkyKyuyoShikyubi.Kai, M_NkyShainInfo.JimushoID, M_NkyShainInfo.NaibuID, KanriID")
        sb.Append("         FROM M_NkyShainInfo ")
        sb.Append("         INNER JOIN M_NkyKyuyoShikyubi ")
        sb.Append("         ON M_NkyShainInfo.JimushoID = M_NkyKyuyoShikyubi.JimushoID ")
        sb.Append("         AND M_NkyShainInfo.NaibuID = M_NkyKyuyoShikyubi.NaibuID ")
        ' An employee whose ShikyuKbnID is NULL is matched against the master's ShikyuKbnID 0.
        ' Because the join is INNER, an employee with no pay-day row for its category produces no
        ' subQuery row, so its pay-day rows stay untouched.
        sb.Append("         AND ISNULL(M_NkyShainInfo.ShikyuKbnID, 0) = M_NkyKyuyoShikyubi.ShikyuKbnID ")
        sb.Append("     ) subQuery ")
        sb.Append("  WHERE ")
        sb.Append("     M_NkyShainKyuyoShikyubi.JimushoID = subQuery.JimushoID ")
        sb.Append("     AND M_NkyShainKyuyoShikyubi.NaibuID = subQuery.NaibuID ")
        ' Rows are paired per Tsuki and Kai as well as per employee (KanriID). Each month and
        ' instalment therefore receives the matching master pay day rather than one shared date.
        sb.Append("     AND M_NkyShainKyuyoShikyubi.Tsuki = subQuery.Tsuki ")
        sb.Append("     AND M_NkyShainKyuyoShikyubi.Kai = subQuery.Kai ")
        sb.Append("     AND M_NkyShainKyuyoShikyubi.KanriID = subQuery.KanriID ")
        sb.Append("     AND M_NkyShainKyuyoShikyubi.JimushoID = @JimushoID ")
        sb.Append("     AND M_NkyShainKyuyoShikyubi.NaibuID = @NaibuID")

        Params.Add("@JimushoID", jimushoID)
        Params.Add("@NaibuID", naibuID)
        Params.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Does the same as UpdShainKyuyoShikyubi, but for bonus pay days. It reads M_NkyShoyoShikyubi
    ''' and writes M_NkyShainShoyoShikyubi, with the same ShikyubiKbn 0 rule, NULL-as-0 category
    ''' match and Tsuki/Kai pairing.
    ''' </summary>
    Public Function UpdShainShoyoShikyubi(jimushoID As String, _
                                          naibuID As Integer, _
                                          UserID As String, _
                            Optional con As SqlConnection = Nothing, _
                            Optional trans As SqlTransaction = Nothing, _
                            Optional DataVersion As Integer = 0) As Integer

        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyShainShoyoShikyubi ")
        sb.Append(" SET ")
        sb.Append("     Shikyubi = ")
        sb.Append("         CASE ShikyubiKbn WHEN 0 THEN subQuery.Shikyubi ELSE M_NkyShainShoyoShikyubi.Shikyubi END, ")
        sb.Append("     LastUpdateUserID = @UserID, ")
        sb.Append("     LastUpdateTime = GETDATE() ")
        sb.Append("     FROM ( ")
        sb.Append("         SELECT M_NkyShoyoShikyubi.Shikyubi, M_NkyShoyoShikyubi.Tsuki, M_NkyShoyoShikyubi.Kai, M_NkyShainInfo.JimushoID, M_NkyShainInfo.NaibuID, KanriID")
        sb.Append("         FROM M_NkyShainInfo ")
        sb.Append("         INNER JOIN M_NkyShoyoShikyubi ")
        sb.Append("         ON M_NkyShainInfo.JimushoID = M_NkyShoyoShikyubi.JimushoID ")
        sb.Append("         AND M_NkyShainInfo.NaibuID = M_NkyShoyoShikyubi.NaibuID ")
        sb.Append("         AND ISNULL(M_NkyShainInfo.ShikyuKbnID, 0) = M_NkyShoyoShikyubi.ShikyuKbnID ")
        sb.Append("     ) subQuery ")
        sb.Append("  WHERE ")
        sb.Append("     M_NkyShainShoyoShikyubi.JimushoID = subQuery.JimushoID ")
        sb.Append("     AND M_NkyShainShoyoShikyubi.NaibuID = subQuery.NaibuID ")
        sb.Append("     AND M_NkyShainShoyoShikyubi.Tsuki = subQuery.Tsuki ")
        sb.Append("     AND M_NkyShainShoyoShikyubi.Kai = subQuery.Kai ")
        sb.Append("     AND M_NkyShainShoyoShikyubi.KanriID = subQuery.KanriID ")
        sb.Append("     AND M_NkyShainShoyoShikyubi.JimushoID = @JimushoID ")
        sb.Append("     AND M_NkyShainShoyoShikyubi.NaibuID = @NaibuID")

        Params.Add("@JimushoID", jimushoID)
        Params.Add("@NaibuID", naibuID)
        Params.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' Sets ShortTimeWorkKbn to 0 for every employee of the JimushoID/NaibuID pair. Unlike the
    ''' other functions, the connection and transaction are required here, and no DataVersion is
    ''' passed to ExecUpdate.
    ''' </summary>
    Public Function InitializeShortTimeWorkKubun(jimushoID As String, _
                                           naibuID As Integer, _
                                           userID As String, _
                                           con As SqlConnection, _
                                           trans As SqlTransaction) As Integer

        Dim params As New DacBase.ParameterCollection()
        params.Add("@JimushoID", jimushoID)
        params.Add("@NaibuID", naibuID)
        params.Add("@LastUpdateUserID", userID)
        ' The timestamp comes from the application's clock through Date.Now, whereas the other
        ' statements here take GETDATE() from the database server. The two times can therefore
        ' differ if the clocks disagree.
        params.Add("@LastUpdateTime", Date.Now)

        Dim sql As String
        sql = "UPDATE M_NkyShainInfo " & _
              "  SET ShortTimeWorkKbn = 0 " & _
              "    , LastUpdateUserID = @LastUpdateUserID " & _
              "    , LastUpdateTime = @LastUpdateTime" & _
              " WHERE JimushoID = @JimushoID" & _
              "   AND NaibuID = @NaibuID"
        Return ExecUpdate(con, trans, sql, params)

    End Function

    ''' <summary>
    ''' 給与計算式を更新します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <param name="UserID">ユーザーID</param>
    Public Function UpdKyuyoKeisanShiki(jimushoID As String, _
                                      naibuID As Integer, _
                                      koyouKbnID As Integer, _
                                      UserID As String, _
                            Optional con As SqlConnection = Nothing, _
                            Optional trans As SqlTransaction = Nothing, _
                            Optional DataVersion As Integer = 0) As Integer


        ' Resets the salary formula rows of one employment category (KoyouKbnID) to an empty
        ' parameter state. It sets ParameterKbn to '0' and clears the fixed value and item
        ' references.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyKyuyoKeisanShiki ")
        sb.Append(" SET ")
        sb.Append("     ParameterEnzanshiKbn = ")
        ' The operator code depends on the row's formula type. A row with KeisanShikiID 1 gets
        ' NULL, and every other formula type gets '1'.
        sb.Append("         CASE KeisanShikiID WHEN 1 THEN NULL ELSE '1' END, ")
        sb.Append("     ParameterKbn = '0', ")
        sb.Append("     ParameterKoteichi = NULL, ")
        sb.Append("     ParameterKoumokuKbn = NULL, ")
        sb.Append("     ParameterKoumokuID = NULL, ")
        sb.Append("     LastUpdateUserID = @UserID, ")
        sb.Append("     LastUpdateTime = GETDATE() ")
        sb.Append(" WHERE ")
        sb.Append("     JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        sb.Append("     AND KoyouKbnID = @KoyouKbnID ")

        Params.Add("@JimushoID", jimushoID)
        Params.Add("@NaibuID", naibuID)
        Params.Add("@KoyouKbnID", koyouKbnID)
        Params.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算式内訳を更新します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <param name="UserID">ユーザーID</param>
    Public Function UpdKyuyoKeisanUchiwake(jimushoID As String, _
                                      naibuID As Integer, _
                                      koyouKbnID As Integer, _
                                      UserID As String, _
                            Optional con As SqlConnection = Nothing, _
                            Optional trans As SqlTransaction = Nothing, _
                            Optional DataVersion As Integer = 0) As Integer

        ' Applies the same reset as UpdKyuyoKeisanShiki to the formula breakdown rows of the
        ' category, and also clears UchiwakeName. The KeisanShikiID 1 → NULL, otherwise '1' rule
        ' for ParameterEnzanshiKbn is the same.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyKyuyoKeisanUchiwake ")
        sb.Append(" SET ")
        sb.Append("     UchiwakeName = NULL, ")
        sb.Append("     ParameterEnzanshiKbn = ")
        sb.Append("         CASE KeisanShikiID WHEN 1 THEN NULL ELSE '1' END, ")
        sb.Append("     ParameterKbn = '0', ")
        sb.Append("     ParameterKoteichi = NULL, ")
        sb.Append("     ParameterKoumokuKbn = NULL, ")
        sb.Append("     ParameterKoumokuID = NULL, ")
        sb.Append("     LastUpdateUserID = @UserID, ")
        sb.Append("     LastUpdateTime = GETDATE() ")
        sb.Append(" WHERE ")
        sb.Append("     JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        sb.Append("     AND KoyouKbnID = @KoyouKbnID ")

        Params.Add("@JimushoID", jimushoID)
        Params.Add("@NaibuID", naibuID)
        Params.Add("@KoyouKbnID", koyouKbnID)
        Params.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 給与計算テーブルを更新します。
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="koyouKbnID">雇用区分ID</param>
    ''' <param name="UserID">ユーザーID</param>
    Public Function UpdKyuyoKeisanTable(jimushoID As String, _
                                      naibuID As Integer, _
                                      koyouKbnID As Integer, _
                                      UserID As String, _
                            Optional con As SqlConnection = Nothing, _
                            Optional trans As SqlTransaction = Nothing, _
                            Optional DataVersion As Integer = 0) As Integer
        ' Resets the salary calculation table rows of one employment category. It clears the base
        ' item and the rank bounds along with the parameter fields.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyKyuyoKeisanTable ")
        sb.Append(" SET ")
        sb.Append("     KisoKoumokuKbn = NULL, ")
        sb.Append("     KisoKoumokuID = NULL, ")
        sb.Append("     RankKagen = NULL, ")
        sb.Append("     RankJyogen = NULL, ")
        sb.Append("     ParameterEnzanshiKbn = ")
        ' The operator code is mapped from the formula type. KeisanShikiID 1 gives '2', 2 gives
        ' '3', 3 gives '1', and any other value, including NULL, gives NULL.
        sb.Append("         CASE KeisanShikiID WHEN 1 THEN '2' ")
        sb.Append("                            WHEN 2 THEN '3' ")
        sb.Append("                            WHEN 3 THEN '1' ELSE NULL END, ")
        sb.Append("     ParameterKbn = '0' , ")
        sb.Append("     ParameterKoteichi = NULL, ")
        sb.Append("     ParameterKoumokuKbn = NULL, ")
        sb.Append("     ParameterKoumokuID = NULL, ")
        sb.Append("     LastUpdateUserID = @UserID, ")
        sb.Append("     LastUpdateTime = GETDATE() ")
        sb.Append(" WHERE ")
        sb.Append("     JimushoID = @JimushoID ")
        sb.Append("     AND NaibuID = @NaibuID ")
        sb.Append("     AND KoyouKbnID = @KoyouKbnID ")

        Params.Add("@JimushoID", jimushoID)
        Params.Add("@NaibuID", naibuID)
        Params.Add("@KoyouKbnID", koyouKbnID)
        Params.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    Public Function UpdKyuyoLayout(jimushoID As String, _
                                      naibuID As Integer, _
                                      koyouKbnID As Integer, _
                                      UserID As String, _
                            Optional con As SqlConnection = Nothing, _
                            Optional trans As SqlTransaction = Nothing, _
                            Optional DataVersion As Integer = 0) As Integer

        ' Clears the salary layout of one employment category except for a fixed set of
        ' KoumokuLayoutID slots. Slots in the set keep their item. Some of them keep their display
        ' name, and the rest are renamed from the deduction master.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyKyuyoLayout ")
        sb.Append(" SET ")
        sb.Append("     KoumokuKbn = CASE ")
        ' The same ID list must appear in the KoumokuKbn and KoumokuID CASEs so that a kept slot
        ' retains both halves of its item key. Every other slot gets NULL in both.
        sb.Append("         WHEN KoumokuLayoutID IN (224, 301, 302, 303, 304, 305, 306, 307, 308, 309, 334, 335, 336) THEN M_NkyKyuyoLayout.KoumokuKbn ")
        sb.Append("         ELSE NULL END, ")
        sb.Append("     KoumokuID = CASE ")
        sb.Append("         WHEN KoumokuLayoutID IN (224, 301, 302, 303, 304, 305, 306, 307, 308, 309, 334, 335, 336) THEN M_NkyKyuyoLayout.KoumokuID ")
        sb.Append("         ELSE NULL END, ")
        sb.Append("     KoumokuDisplayName = CASE ")
        sb.Append("         WHEN KoumokuLayoutID IN (224, 307, 334, 335, 336) THEN M_NkyKyuyoLayout.KoumokuDisplayName ")
        ' For example, slot 302, whose KoumokuKbn/KoumokuID match an M_NkyKyuyoKojo row, takes
        ' that row's KoumokuName. Slot 224 keeps its own name, and slot 100 gets NULL. If no
        ' deduction row matches, the LEFT JOIN yields a NULL KoumokuName, and the display name
        ' becomes NULL.
        sb.Append("         WHEN KoumokuLayoutID IN (301, 302, 303, 304, 305, 306, 308, 309) THEN M_NkyKyuyoKojo.KoumokuName ")
        sb.Append("         ELSE NULL END, ")
        sb.Append("     KoumokuHyojiNameKbn = 0, ")
        sb.Append("     LastUpdateUserID = @UserID, ")
        sb.Append("     LastUpdateTime = GETDATE() ")
        sb.Append(" FROM M_NkyKyuyoLayout ")
        ' The join uses the layout row's KoumokuKbn and KoumokuID as they stood before this
        ' statement. The SET expressions also read pre-update values, so the name lookup is
        ' unaffected by the item columns being cleared in the same UPDATE.
        sb.Append(" LEFT JOIN M_NkyKyuyoKojo ")
        sb.Append(" ON ")
        sb.Append("     M_NkyKyuyoLayout.JimushoID = M_NkyKyuyoKojo.JimushoID ")
        sb.Append("     AND M_NkyKyuyoLayout.NaibuID = M_NkyKyuyoKojo.NaibuID ")
        sb.Append("     AND M_NkyKyuyoLayout.KoumokuKbn = M_NkyKyuyoKojo.KoumokuKbn ")
        sb.Append("     AND M_NkyKyuyoLayout.KoumokuID = M_NkyKyuyoKojo.KoumokuID ")
        sb.Append(" WHERE ")
        sb.Append("     M_NkyKyuyoLayout.JimushoID = @JimushoID ")
        sb.Append("     AND M_NkyKyuyoLayout.NaibuID = @NaibuID ")
        sb.Append("     AND M_NkyKyuyoLayout.KoyouKbnID = @KoyouKbnID ")

        Params.Add("@JimushoID", jimushoID)
        Params.Add("@NaibuID", naibuID)
        Params.Add("@KoyouKbnID", koyouKbnID)
        Params.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    Public Function UpdShoyoLayout(jimushoID As String, _
                                      naibuID As Integer, _
                                      koyouKbnID As Integer, _
                                      UserID As String, _
                            Optional con As SqlConnection = Nothing, _
                            Optional trans As SqlTransaction = Nothing, _
                            Optional DataVersion As Integer = 0) As Integer
        ' Applies to the bonus layout the same reset as UpdKyuyoLayout, using M_NkyShoyoLayout and
        ' M_NkyShoyoKojo.
        Dim Params As DacBase.ParameterCollection = New DacBase.ParameterCollection
        Dim sb As StringBuilder = New StringBuilder

        sb.Append("UPDATE M_NkyShoyoLayout ")
        sb.Append(" SET ")
        sb.Append("     KoumokuKbn = CASE ")
        ' The kept bonus slots are 218, 301–308 and 319–321. Of these, 218, 307 and 319–321 keep
        ' their own display name, while 301–306 and 308 take KoumokuName from the bonus deduction
        ' master.
        sb.Append("         WHEN KoumokuLayoutID IN (218, 301, 302, 303, 304, 305, 306, 307, 308, 319, 320, 321) THEN M_NkyShoyoLayout.KoumokuKbn ")
        sb.Append("         ELSE NULL END, ")
        sb.Append("     KoumokuID = CASE ")
        sb.Append("         WHEN KoumokuLayoutID IN (218, 301, 302, 303, 304, 305, 306, 307, 308, 319, 320, 321) THEN M_NkyShoyoLayout.KoumokuID ")
        sb.Append("         ELSE NULL END, ")
        sb.Append("     KoumokuDisplayName = CASE ")
        sb.Append("         WHEN KoumokuLayoutID IN (218, 307, 319, 320, 321) THEN M_NkyShoyoLayout.KoumokuDisplayName ")
        sb.Append("         WHEN KoumokuLayoutID IN (301, 302, 303, 304, 305, 306, 308) THEN M_NkyShoyoKojo.KoumokuName ")
        sb.Append("         ELSE NULL END, ")
        sb.Append("     KoumokuHyojiNameKbn = 0, ")
        sb.Append("     LastUpdateUserID = @UserID, ")
        sb.Append("     LastUpdateTime = GETDATE() ")
        sb.Append(" FROM M_NkyShoyoLayout ")
        sb.Append(" LEFT JOIN M_NkyShoyoKojo ")
        sb.Append(" ON ")
        sb.Append("     M_NkyShoyoLayout.JimushoID = M_NkyShoyoKojo.JimushoID ")
        sb.Append("     AND M_NkyShoyoLayout.NaibuID = M_NkyShoyoKojo.NaibuID ")
        sb.Append("     AND M_NkyShoyoLayout.KoumokuKbn = M_NkyShoyoKojo.KoumokuKbn ")
        sb.Append("     AND M_NkyShoyoLayout.KoumokuID = M_NkyShoyoKojo.KoumokuID ")
        sb.Append(" WHERE ")
        sb.Append("     M_NkyShoyoLayout.JimushoID = @JimushoID ")
        sb.Append("     AND M_NkyShoyoLayout.NaibuID = @NaibuID ")
        sb.Append("     AND M_NkyShoyoLayout.KoyouKbnID = @KoyouKbnID ")

        Params.Add("@JimushoID", jimushoID)
        Params.Add("@NaibuID", naibuID)
        Params.Add("@KoyouKbnID", koyouKbnID)
        Params.Add("@UserID", UserID)

        If con Is Nothing Then
            Return ExecUpdate(sb.ToString, Params, DataVersion)
        Else
            Return ExecUpdate(con, trans, sb.ToString, Params, DataVersion)
        End If

    End Function

    ''' <summary>
    ''' 計算式内訳テーブル利用不可項目の廃止
    ''' </summary>
    ''' <param name="JimushoID">事務所ID</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="GyomuDate">業務日付</param>
    Public Function UpdateKeisanShikiUseFlg(JimushoID As String, _
                                            NaibuID As Integer, _
                                            GyomuDate As String, _
                                            UserID As String, _
                          Optional con As SqlConnection = Nothing, _
                          Optional trans As SqlTransaction = Nothing, _
                          Optional DataVersion As Integer = 0) As Integer


        ' Clears KeisanShikiUseFlg on attendance, payment and deduction items valid on GyomuDate
        ' that no longer have a usable type-1 salary formula. The result is the sum of the three
        ' ExecUpdate results.
        Dim Params As DacBase.ParameterCollection
        Dim sb As StringBuilder
        Dim sql As String
        Dim ret As Integer = 0

        Try
            sb = New StringBuilder
            sb.Append("update K ")
            sb.Append("set KeisanShikiUseFlg=0,")
            sb.Append("LastUpdateUserID=@LastUpdateUserID,")
            sb.Append("LastUpdateTime=getdate() ")
            ' {0} is a placeholder for the target table name, filled in by String.Format below.
            ' The one SQL text and one parameter collection therefore serve all three item tables.
            sb.Append("from {0} K ")
            sb.Append("where K.JimushoID=@JimushoID ")
            sb.Append("and K.NaibuID=@NaibuID ")
            ' An item keeps its flag only if a formula row exists for the same JimushoID, NaibuID,
            ' KoumokuKbn and KoumokuID with KeisanShikiID 1. That row must be valid on GyomuDate
            ' and have either a fixed value or a referenced item.
            sb.Append("and not exists (")
            sb.Append("	select * from M_NkyKyuyoKeisanShiki S")
            sb.Append("	where S.JimushoID=K.JimushoID")
            sb.Append("	and S.NaibuID=K.NaibuID")
            sb.Append("	and S.KoumokuKbn=K.KoumokuKbn")
            sb.Append("	and S.KoumokuID=K.KoumokuID")
            sb.Append("	and S.KeisanShikiID=1")
            sb.Append("	and @GyomuDate between S.StartYmd and S.EndYmd")
            sb.Append("	and (S.ParameterKoteichi is not null or S.ParameterKoumokuID is not null))")
            ' Only item rows valid on GyomuDate with the flag currently 1 are touched. Rows
            ' already at 0, or outside their date range, keep their LastUpdateUserID and
            ' LastUpdateTime.
            sb.Append("and @GyomuDate between K.StartYmd and K.EndYmd ")
            sb.Append("and K.KeisanShikiUseFlg=1")
            sql = sb.ToString

            Params = New DacBase.ParameterCollection
            Params.Add("@JimushoID", JimushoID)
            Params.Add("@NaibuID", NaibuID)
            Params.Add("@GyomuDate", GyomuDate)
            Params.Add("@LastUpdateUserID", UserID)

            If con Is Nothing Then
                ' The three tables are updated one after another, in the order attendance,
                ' payment, deduction. If any call throws, the Finally block still runs, the
                ' exception propagates and no total is returned.
                ret += ExecUpdate(String.Format(sql, "M_NkyKyuyoKintai"), Params, DataVersion)
                ret += ExecUpdate(String.Format(sql, "M_NkyKyuyoShikyu"), Params, DataVersion)
                ret += ExecUpdate(String.Format(sql, "M_NkyKyuyoKojo"), Params, DataVersion)
            Else
                ' With a connection, all three updates run on the caller's connection and trans,
                ' so the caller's transaction decides whether they are kept together.
                ret += ExecUpdate(con, trans, String.Format(sql, "M_NkyKyuyoKintai"), Params, DataVersion)
                ret += ExecUpdate(con, trans, String.Format(sql, "M_NkyKyuyoShikyu"), Params, DataVersion)
                ret += ExecUpdate(con, trans, String.Format(sql, "M_NkyKyuyoKojo"), Params, DataVersion)
            End If

        Finally
            sql = Nothing
            sb = Nothing
            Params = Nothing
        End Try

        ' Returns 0 when none of the three calls reports any change. Otherwise it returns the sum
        ' of the three values returned by ExecUpdate.
        Return ret

    End Function

End Class
