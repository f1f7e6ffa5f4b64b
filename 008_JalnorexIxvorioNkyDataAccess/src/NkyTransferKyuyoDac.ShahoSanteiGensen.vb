' Copies one employee's payroll rows from an old internal ID (OldNaibuID) to a new one
' (NewNaibuID) within the same JimushoID, one table per method. Each method builds a single INSERT
' ... SELECT that reads the old rows and writes them back under @NewNaibuID, with LastUpdateUserID
' set to the caller's UserID and LastUpdateTime set to the database server's GETDATE(). Four of
' the methods take a GyomuDate string. Three of them compare it as text against stored date
' strings to drop rows that ended before it and to clear start dates it has already reached; the
' fourth derives from it the assessment month to copy. Each method runs through ExecUpdate on its
' own, or, when a connection is passed, through the overload that also takes the connection and
' transaction, so a caller can put several copies in one transaction. The methods only use local
' variables and do not call each other, so the caller decides their order.
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports System.Data.SqlClient

Partial Public Class NkyTransferKyuyoDac : Inherits DacBase

    '住民税情報(M_NkyShainJyuminzei)から複写するSQL
    Public Function CreateShainJyuminzei(ByVal JimushoID As String,
                                    ByVal OldNaibuID As Integer,
                                    ByVal NewNaibuID As Integer,
                                    ByVal GyomuDate As String,
                                    ByVal UserID As String,
                                    Optional ByVal con As SqlConnection = Nothing,
                                    Optional ByVal trans As SqlTransaction = Nothing,
                                    Optional ByVal DataVersion As Integer = 0) As Integer
        ' Copies the resident-tax rows of OldNaibuID that are still valid on GyomuDate. Codes and
        ' municipality data are carried over, but the monthly amounts are rebuilt from the old
        ' row's Jyuminzei12 value, and column 12 is filled only when the old employee's
        ' M_NkyBasicinfo row has JyuminzeiChoshuStartKbn '1'. Returns whatever ExecUpdate returns
        ' for the statement.
        Dim params As New ParameterCollection

        Dim sqlCmd As New StringBuilder
        ' INSERT ... SELECT pairs target and source columns by position, not by name. Any column
        ' added, removed or moved here needs the same change at the same position in the SELECT
        ' list below, or values land in the wrong columns.
        sqlCmd.Append("INSERT INTO M_NkyShainJyuminzei ")
        sqlCmd.Append(vbTab & " (JimushoID ")
        sqlCmd.Append("      ,NaibuID ")
        sqlCmd.Append("      ,KanriID ")
        sqlCmd.Append("      ,StartYmd ")
        sqlCmd.Append("      ,EndYmd ")
        sqlCmd.Append("      ,ShichosonCode ")
        sqlCmd.Append("      ,JyuminzeiKojinCode ")
        sqlCmd.Append("      ,JyuminzeiChoshuKbn ")
        sqlCmd.Append("      ,ShichosonCodeChangeKbn ")
        sqlCmd.Append("      ,ShichosonCodeAfter6 ")
        sqlCmd.Append("      ,JyuminzeiKojinCodeAfter6 ")
        sqlCmd.Append("      ,JyuminzeiChoshuKbnAfter6 ")
        sqlCmd.Append("      ,Jyuminzei1 ")
        sqlCmd.Append("      ,Jyuminzei2 ")
        sqlCmd.Append("      ,Jyuminzei2Kbn ")
        sqlCmd.Append("      ,Jyuminzei3 ")
        sqlCmd.Append("      ,Jyuminzei3Kbn ")
        sqlCmd.Append("      ,Jyuminzei4 ")
        sqlCmd.Append("      ,Jyuminzei4Kbn ")
        sqlCmd.Append("      ,Jyuminzei5 ")
        sqlCmd.Append("      ,Jyuminzei5Kbn ")
        sqlCmd.Append("      ,Jyuminzei6 ")
        sqlCmd.Append("      ,Jyuminzei7 ")
        sqlCmd.Append("      ,Jyuminzei8 ")
        sqlCmd.Append("      ,Jyuminzei8Kbn ")
        sqlCmd.Append("      ,Jyuminzei9 ")
        sqlCmd.Append("      ,Jyuminzei9Kbn ")
        sqlCmd.Append("      ,Jyuminzei10 ")
        sqlCmd.Append("      ,Jyuminzei10Kbn ")
        sqlCmd.Append("      ,Jyuminzei11 ")
        sqlCmd.Append("      ,Jyuminzei11Kbn ")
        sqlCmd.Append("      ,Jyuminzei12 ")
        sqlCmd.Append("      ,Jyuminzei12Kbn ")
        sqlCmd.Append("      ,Jyuminzei13 ")
        sqlCmd.Append("      ,Jyuminzei13Kbn ")
        sqlCmd.Append("      ,LastUpdateUserID ")
        sqlCmd.Append("      ,LastUpdateTime) ")
        ' Every source column is qualified with the table name because M_NkyBasicinfo is joined in
        ' and shares JimushoID and NaibuID with this table.
        sqlCmd.Append("SELECT M_NkyShainJyuminzei.JimushoID ")
        sqlCmd.Append("      ,@NewNaibuID ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.KanriID ")
        ' Dates are compared as strings, which orders them correctly only while both sides use the
        ' same fixed-width year-month-day digits. With GyomuDate '20240401', a StartYmd of
        ' '20230101' becomes '00000000' so the copied row starts open-ended, while '20240501' is
        ' kept as it is.
        sqlCmd.Append("      ,CASE WHEN M_NkyShainJyuminzei.StartYmd <= @GyomuDate THEN '00000000' ELSE M_NkyShainJyuminzei.StartYmd END ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.EndYmd ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.ShichosonCode ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.JyuminzeiKojinCode ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.JyuminzeiChoshuKbn ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.ShichosonCodeChangeKbn ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.ShichosonCodeAfter6 ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.JyuminzeiKojinCodeAfter6 ")
        ' Resets the after-June collection code from '1' to '0' only when the old row's
        ' ShichosonCodeChangeKbn is 1. Every other combination copies JyuminzeiChoshuKbnAfter6
        ' unchanged, including a code of '1' with any other change flag.
        sqlCmd.Append("      ,CASE WHEN M_NkyShainJyuminzei.ShichosonCodeChangeKbn = 1 AND M_NkyShainJyuminzei.JyuminzeiChoshuKbnAfter6 = '1' THEN '0'")
        sqlCmd.Append("            ELSE M_NkyShainJyuminzei.JyuminzeiChoshuKbnAfter6 END")
        ' The old row's Jyuminzei12 is written into Jyuminzei1 through Jyuminzei5, and each paired
        ' Kbn column is set to 0. For example, if Jyuminzei12 is 8000, then Jyuminzei1, 2, 3, 4
        ' and 5 all become 8000. Jyuminzei1 has no Kbn column in the target list, which is why the
        ' first 0 follows Jyuminzei2.
        sqlCmd.Append("      ,M_NkyShainJyuminzei.Jyuminzei12 ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.Jyuminzei12 ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.Jyuminzei12 ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.Jyuminzei12 ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,M_NkyShainJyuminzei.Jyuminzei12 ")
        sqlCmd.Append("      ,0 ")
        ' Jyuminzei6 through Jyuminzei11 are left NULL, and the Kbn columns of 8 through 11 are
        ' set to 0. Jyuminzei6 and Jyuminzei7 have no Kbn column, which is why three NULLs come
        ' before the first 0.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,0 ")
        '特別徴収の場合、開始月には次年度特徴額を設定　6月以降の開始は、通常年額
        sqlCmd.Append("      ,CASE WHEN M_NkyBasicinfo.JyuminzeiChoshuStartKbn = '1' THEN M_NkyShainJyuminzei.Jyuminzei12 ELSE NULL END ")
        ' The Kbn flag for column 12 follows the same test as the amount, so a copied amount is
        ' always flagged 1 and a NULL amount is flagged 0.
        sqlCmd.Append("      ,CASE WHEN M_NkyBasicinfo.JyuminzeiChoshuStartKbn = '1' THEN 1 ELSE 0 END ")
        ' Jyuminzei13 always starts empty in the copy, with its Kbn column set to 0.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,@UserID ")
        sqlCmd.Append("      ,GETDATE() ")
        sqlCmd.Append("  FROM M_NkyShainJyuminzei ")
        ' The join is on the old NaibuID, so the start-kind flag comes from the old employee's
        ' basic info. Because it is an INNER JOIN, nothing is copied if that employee has no
        ' M_NkyBasicinfo row.
        sqlCmd.Append("  INNER JOIN M_NkyBasicinfo ")
        sqlCmd.Append("  ON M_NkyShainJyuminzei.JimushoID = M_NkyBasicinfo.JimushoID ")
        sqlCmd.Append("  AND M_NkyShainJyuminzei.NaibuID = M_NkyBasicinfo.NaibuID ")
        ' Keeps only rows whose EndYmd is on or after GyomuDate. With GyomuDate '20240401', a row
        ' ending '20240331' is dropped and one ending '20240401' is copied. If no rows match,
        ' nothing is inserted.
        sqlCmd.Append("  WHERE (M_NkyShainJyuminzei.JimushoID = @JimushoID) AND (M_NkyShainJyuminzei.NaibuID = @OldNaibuID) AND (M_NkyShainJyuminzei.EndYmd >= @GyomuDate) ")
        Dim Sql As String = sqlCmd.ToString()

        ' Each parameter name must match its placeholder in the SQL text. The old ID and JimushoID
        ' select the source rows, and the new ID is written into each inserted row.
        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@GyomuDate", GyomuDate)
        params.Add("@UserID", UserID)

        ' Without a connection, ExecUpdate is called without any connection or transaction. With
        ' one, the insert uses the caller's connection and transaction, so it commits or rolls
        ' back along with the caller's other statements.
        If (con Is Nothing) Then
            Return ExecUpdate(Sql, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql, params, DataVersion)
        End If

    End Function

    '通勤定期情報(M_NkyShainTsukinTeiki)から複写するSQL
    Public Function CreateShainTsukinTeiki(ByVal JimushoID As String,
                                    ByVal OldNaibuID As Integer,
                                    ByVal NewNaibuID As Integer,
                                    ByVal GyomuDate As String,
                                    ByVal UserID As String,
                                    Optional ByVal con As SqlConnection = Nothing,
                                    Optional ByVal trans As SqlTransaction = Nothing,
                                    Optional ByVal DataVersion As Integer = 0) As Integer
        ' Copies the commuter-pass rows of OldNaibuID that are still valid on GyomuDate, keeping
        ' each TsukinTeikiID and all amounts. The pay month is the only value that is
        ' recalculated, and ExecUpdate's result is returned.
        Dim params As New ParameterCollection

        Dim sqlCmd As New StringBuilder
        sqlCmd.Append("INSERT INTO M_NkyShainTsukinTeiki ")
        sqlCmd.Append("           (JimushoID ")
        sqlCmd.Append("           ,NaibuID ")
        sqlCmd.Append("           ,KanriID ")
        sqlCmd.Append("           ,TsukinTeikiID ")
        sqlCmd.Append("           ,StartYmd ")
        sqlCmd.Append("           ,EndYmd ")
        sqlCmd.Append("           ,TeikiTsukisu ")
        sqlCmd.Append("           ,TeikiShikyuTsuki ")
        sqlCmd.Append("           ,TeikiShikyu ")
        sqlCmd.Append("           ,TeikiTsukinKbn ")
        sqlCmd.Append("           ,TeikiShikyuKbn ")
        sqlCmd.Append("           ,Biko ")
        sqlCmd.Append("           ,LastUpdateUserID ")
        sqlCmd.Append("           ,LastUpdateTime) ")
        sqlCmd.Append("SELECT JimushoID ")
        sqlCmd.Append("      ,@NewNaibuID ")
        sqlCmd.Append("      ,KanriID ")
        sqlCmd.Append("      ,TsukinTeikiID ")
        ' Same start-date rule as the resident-tax copy: a start on or before GyomuDate becomes
        ' '00000000', and a later start is kept as it is.
        sqlCmd.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sqlCmd.Append("      ,EndYmd ")
        sqlCmd.Append("      ,TeikiTsukisu ")
        ' Moves the pay month forward only when adding the pass length crosses past month 12. For
        ' example, month 10 with 6 months gives 16, which becomes month 4. Month 3 with 6 months
        ' gives 9, which is not over 12, so the month stays 3 rather than becoming 9. A NULL in
        ' either column makes the test fail, so the stored month is copied.
        sqlCmd.Append("      ,CASE WHEN TeikiShikyuTsuki + TeikiTsukisu > 12 THEN TeikiShikyuTsuki + TeikiTsukisu - 12 ELSE TeikiShikyuTsuki END ")
        sqlCmd.Append("      ,TeikiShikyu ")
        sqlCmd.Append("      ,TeikiTsukinKbn ")
        sqlCmd.Append("      ,TeikiShikyuKbn ")
        sqlCmd.Append("      ,Biko ")
        sqlCmd.Append("      ,@UserID ")
        sqlCmd.Append("      ,GETDATE() ")
        sqlCmd.Append("  FROM M_NkyShainTsukinTeiki ")
        ' Uses the same validity filter as the other date-based copies: rows whose EndYmd is
        ' before GyomuDate are not carried over.
        sqlCmd.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim Sql As String = sqlCmd.ToString()

        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@GyomuDate", GyomuDate)
        params.Add("@UserID", UserID)

        ' Runs standalone or inside the caller's transaction, depending on whether a connection is
        ' passed.
        If (con Is Nothing) Then
            Return ExecUpdate(Sql, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql, params, DataVersion)
        End If

    End Function

    '振込預金情報(M_NkyShainFurikomiKoza)から複写するSQL
    Public Function CreateShainFurikomiKoza(ByVal JimushoID As String,
                                    ByVal OldNaibuID As Integer,
                                    ByVal NewNaibuID As Integer,
                                    ByVal GyomuDate As String,
                                    ByVal UserID As String,
                                    Optional ByVal con As SqlConnection = Nothing,
                                    Optional ByVal trans As SqlTransaction = Nothing,
                                    Optional ByVal DataVersion As Integer = 0) As Integer
        ' Copies the bank-transfer account rows of OldNaibuID that are still valid on GyomuDate.
        ' Every bank, branch and account column is copied as stored, with only NaibuID, StartYmd
        ' and the update stamp changed.
        Dim params As New ParameterCollection

        Dim sqlCmd As New StringBuilder
        ' The target and source column lists below must stay in the same order, because INSERT ...
        ' SELECT matches them by position.
        sqlCmd.Append("INSERT INTO M_NkyShainFurikomiKoza ")
        sqlCmd.Append("           (JimushoID ")
        sqlCmd.Append("           ,NaibuID ")
        sqlCmd.Append("           ,KanriID ")
        sqlCmd.Append("           ,KyuyoShoyoKbn ")
        sqlCmd.Append("           ,FurikomiKozaID ")
        sqlCmd.Append("           ,StartYmd ")
        sqlCmd.Append("           ,EndYmd ")
        sqlCmd.Append("           ,FurikomiBankID ")
        sqlCmd.Append("           ,BankCode ")
        sqlCmd.Append("           ,BankName ")
        sqlCmd.Append("           ,BankNameKbn ")
        sqlCmd.Append("           ,BankNameFurigana ")
        sqlCmd.Append("           ,BankNameFuriganaKbn ")
        sqlCmd.Append("           ,ShitenCode ")
        sqlCmd.Append("           ,ShitenCodeKbn ")
        sqlCmd.Append("           ,ShitenName ")
        sqlCmd.Append("           ,ShitenNameKbn ")
        sqlCmd.Append("           ,ShitenNameFurigana ")
        sqlCmd.Append("           ,ShitenNameFuriganaKbn ")
        sqlCmd.Append("           ,KozaShubetsu ")
        sqlCmd.Append("           ,KozaCode ")
        sqlCmd.Append("           ,KozaName ")
        sqlCmd.Append("           ,KozaNameFurigana ")
        sqlCmd.Append("           ,Furikomi ")
        sqlCmd.Append("           ,LastUpdateUserID ")
        sqlCmd.Append("           ,LastUpdateTime) ")
        sqlCmd.Append("SELECT JimushoID ")
        sqlCmd.Append("      ,@NewNaibuID ")
        sqlCmd.Append("      ,KanriID ")
        sqlCmd.Append("      ,KyuyoShoyoKbn ")
        sqlCmd.Append("      ,FurikomiKozaID ")
        ' A start on or before GyomuDate is cleared to '00000000', so an account already in use
        ' becomes open-ended in the copy. A future start keeps its own date.
        sqlCmd.Append("      ,CASE WHEN StartYmd <= @GyomuDate THEN '00000000' ELSE StartYmd END ")
        sqlCmd.Append("      ,EndYmd ")
        sqlCmd.Append("      ,FurikomiBankID ")
        sqlCmd.Append("      ,BankCode ")
        sqlCmd.Append("      ,BankName ")
        sqlCmd.Append("      ,BankNameKbn ")
        sqlCmd.Append("      ,BankNameFurigana ")
        sqlCmd.Append("      ,BankNameFuriganaKbn ")
        sqlCmd.Append("      ,ShitenCode ")
        sqlCmd.Append("      ,ShitenCodeKbn ")
        sqlCmd.Append("      ,ShitenName ")
        sqlCmd.Append("      ,ShitenNameKbn ")
        sqlCmd.Append("      ,ShitenNameFurigana ")
        sqlCmd.Append("      ,ShitenNameFuriganaKbn ")
        sqlCmd.Append("      ,KozaShubetsu ")
        sqlCmd.Append("      ,KozaCode ")
        sqlCmd.Append("      ,KozaName ")
        sqlCmd.Append("      ,KozaNameFurigana ")
        sqlCmd.Append("      ,Furikomi ")
        sqlCmd.Append("      ,@UserID ")
        sqlCmd.Append("      ,GETDATE() ")
        sqlCmd.Append("  FROM M_NkyShainFurikomiKoza ")
        ' Each row whose EndYmd is on or after GyomuDate is copied, so several rows with different
        ' KyuyoShoyoKbn or FurikomiKozaID values can be copied in one call.
        sqlCmd.Append("  WHERE (JimushoID = @JimushoID) AND (NaibuID = @OldNaibuID) AND (EndYmd >= @GyomuDate) ")
        Dim Sql As String = sqlCmd.ToString()

        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@GyomuDate", GyomuDate)
        params.Add("@UserID", UserID)

        ' Runs standalone or inside the caller's transaction, depending on whether a connection is
        ' passed.
        If (con Is Nothing) Then
            Return ExecUpdate(Sql, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql, params, DataVersion)
        End If

    End Function

    '社保査定(T_NkyShahoSantei)から複写するSQL
    Public Function CreateShahoSantei(ByVal JimushoID As String,
                                    ByVal OldNaibuID As Integer,
                                    ByVal NewNaibuID As Integer,
                                    ByVal GyomuDate As String,
                                    ByVal UserID As String,
                                    Optional ByVal con As SqlConnection = Nothing,
                                    Optional ByVal trans As SqlTransaction = Nothing,
                                    Optional ByVal DataVersion As Integer = 0) As Integer
        ' Copies the social-insurance assessment rows of OldNaibuID for one assessment start
        ' month, which is derived from GyomuDate. Unlike the other date-based copies, there is no
        ' start or end date filter here, and every column except NaibuID and the update stamp is
        ' copied unchanged.
        Dim params As New ParameterCollection

        Dim sqlCmd As New StringBuilder
        ' The target and source lists below are matched by position, so adding a column means
        ' adding it at the same place in both.
        sqlCmd.Append("INSERT INTO T_NkyShahoSantei ")
        sqlCmd.Append("           (JimushoID, ")
        sqlCmd.Append("           NaibuID, ")
        sqlCmd.Append("           KanriID, ")
        sqlCmd.Append("           SanteiKaishiYm, ")
        sqlCmd.Append("           TekiyoKaishiYm, ")
        sqlCmd.Append("           ShainCode, ")
        sqlCmd.Append("           ShainName, ")
        sqlCmd.Append("           JigyoshoCode, ")
        sqlCmd.Append("           JigyoshoName, ")
        sqlCmd.Append("           BUKACODE, ")
        sqlCmd.Append("           BukaName, ")
        sqlCmd.Append("           KenpoCode, ")
        sqlCmd.Append("           Birthday, ")
        sqlCmd.Append("           SanteiKbn, ")
        sqlCmd.Append("           ShahoShubetsu, ")
        sqlCmd.Append("           HokenshaSanteiKbn, ")
        sqlCmd.Append("           KenpoToukyuKekka, ")
        sqlCmd.Append("           KounenToukyuKekka, ")
        sqlCmd.Append("           SaiSanteiTaishoKbn, ")
        sqlCmd.Append("           JyuzenKaiteiTsuki, ")
        sqlCmd.Append("           JyuzenKenpoHoushu, ")
        sqlCmd.Append("           JyuzenKounenHoushu, ")
        sqlCmd.Append("           JyuzenKenpoToukyu, ")
        sqlCmd.Append("           JyuzenKounenToukyu, ")
        sqlCmd.Append("           ShiharaiKisoTsuki1, ")
        sqlCmd.Append("           ShiharaiKisoTsuki2, ")
        sqlCmd.Append("           ShiharaiKisoTsuki3, ")
        sqlCmd.Append("           ShiharaiKisoNissu1, ")
        sqlCmd.Append("           ShiharaiKisoNissu1Kbn, ")
        sqlCmd.Append("           ShiharaiKisoNissu2, ")
        sqlCmd.Append("           ShiharaiKisoNissu2Kbn, ")
        sqlCmd.Append("           ShiharaiKisoNissu3, ")
        sqlCmd.Append("           ShiharaiKisoNissu3Kbn, ")
        sqlCmd.Append("           KinsenShiharai1, ")
        sqlCmd.Append("           KinsenShiharai1Kbn, ")
        sqlCmd.Append("           KinsenShiharai2, ")
        sqlCmd.Append("           KinsenShiharai2Kbn, ")
        sqlCmd.Append("           KinsenShiharai3, ")
        sqlCmd.Append("           KinsenShiharai3Kbn, ")
        sqlCmd.Append("           GenbutsuShiharai1, ")
        sqlCmd.Append("           GenbutsuShiharai1Kbn, ")
        sqlCmd.Append("           GenbutsuShiharai2, ")
        sqlCmd.Append("           GenbutsuShiharai2Kbn, ")
        sqlCmd.Append("           GenbutsuShiharai3, ")
        sqlCmd.Append("           GenbutsuShiharai3Kbn, ")
        sqlCmd.Append("           ShiharaiGakuKei1, ")
        sqlCmd.Append("           ShiharaiGakuKei2, ")
        sqlCmd.Append("           ShiharaiGakuKei3, ")
        sqlCmd.Append("           ShikyuGoukei, ")
        sqlCmd.Append("           ShikyuHeikin, ")
        sqlCmd.Append("           ShuseiHeikin, ")
        sqlCmd.Append("           KetteiKenpoHoushu, ")
        sqlCmd.Append("           KetteiKounenHoushu, ")
        sqlCmd.Append("           KetteiKenpoToukyu, ")
        sqlCmd.Append("           KetteiKounenToukyu, ")
        sqlCmd.Append("           KenpoToukyuSa, ")
        sqlCmd.Append("           KounenToukyuSa, ")
        sqlCmd.Append("           SokyuShiharai, ")
        sqlCmd.Append("           ShokoukyuKbn, ")
        sqlCmd.Append("           ShokoukyuSa, ")
        sqlCmd.Append("           ShokoukyuYm, ")
        sqlCmd.Append("           Riyu, ")
        sqlCmd.Append("           KoteikyuHendouKbn, ")
        sqlCmd.Append("           KoteikyuHendouKbnChangeKbn, ")
        sqlCmd.Append("           LastUpdateUserID, ")
        sqlCmd.Append("           LastUpdateTime) ")
        sqlCmd.Append("SELECT JimushoID, ")
        sqlCmd.Append("@NewNaibuID, ")
        sqlCmd.Append("KanriID, ")
        sqlCmd.Append("SanteiKaishiYm, ")
        sqlCmd.Append("TekiyoKaishiYm, ")
        sqlCmd.Append("ShainCode, ")
        sqlCmd.Append("ShainName, ")
        sqlCmd.Append("JigyoshoCode, ")
        sqlCmd.Append("JigyoshoName, ")
        sqlCmd.Append("BUKACODE, ")
        sqlCmd.Append("BukaName, ")
        sqlCmd.Append("KenpoCode, ")
        sqlCmd.Append("Birthday, ")
        sqlCmd.Append("SanteiKbn, ")
        sqlCmd.Append("ShahoShubetsu, ")
        sqlCmd.Append("HokenshaSanteiKbn, ")
        sqlCmd.Append("KenpoToukyuKekka, ")
        sqlCmd.Append("KounenToukyuKekka, ")
        sqlCmd.Append("SaiSanteiTaishoKbn, ")
        sqlCmd.Append("JyuzenKaiteiTsuki, ")
        sqlCmd.Append("JyuzenKenpoHoushu, ")
        sqlCmd.Append("JyuzenKounenHoushu, ")
        sqlCmd.Append("JyuzenKenpoToukyu, ")
        sqlCmd.Append("JyuzenKounenToukyu, ")
        sqlCmd.Append("ShiharaiKisoTsuki1, ")
        sqlCmd.Append("ShiharaiKisoTsuki2, ")
        sqlCmd.Append("ShiharaiKisoTsuki3, ")
        sqlCmd.Append("ShiharaiKisoNissu1, ")
        sqlCmd.Append("ShiharaiKisoNissu1Kbn, ")
        sqlCmd.Append("ShiharaiKisoNissu2, ")
        sqlCmd.Append("ShiharaiKisoNissu2Kbn, ")
        sqlCmd.Append("ShiharaiKisoNissu3, ")
        sqlCmd.Append("ShiharaiKisoNissu3Kbn, ")
        sqlCmd.Append("KinsenShiharai1, ")
        sqlCmd.Append("KinsenShiharai1Kbn, ")
        sqlCmd.Append("KinsenShiharai2, ")
        sqlCmd.Append("KinsenShiharai2Kbn, ")
        sqlCmd.Append("KinsenShiharai3, ")
        sqlCmd.Append("KinsenShiharai3Kbn, ")
        sqlCmd.Append("GenbutsuShiharai1, ")
        sqlCmd.Append("GenbutsuShiharai1Kbn, ")
        sqlCmd.Append("GenbutsuShiharai2, ")
        sqlCmd.Append("GenbutsuShiharai2Kbn, ")
        sqlCmd.Append("GenbutsuShiharai3, ")
        sqlCmd.Append("GenbutsuShiharai3Kbn, ")
        sqlCmd.Append("ShiharaiGakuKei1, ")
        sqlCmd.Append("ShiharaiGakuKei2, ")
        sqlCmd.Append("ShiharaiGakuKei3, ")
        sqlCmd.Append("ShikyuGoukei, ")
        sqlCmd.Append("ShikyuHeikin, ")
        sqlCmd.Append("ShuseiHeikin, ")
        sqlCmd.Append("KetteiKenpoHoushu, ")
        sqlCmd.Append("KetteiKounenHoushu, ")
        sqlCmd.Append("KetteiKenpoToukyu, ")
        sqlCmd.Append("KetteiKounenToukyu, ")
        sqlCmd.Append("KenpoToukyuSa, ")
        sqlCmd.Append("KounenToukyuSa, ")
        sqlCmd.Append("SokyuShiharai, ")
        sqlCmd.Append("ShokoukyuKbn, ")
        sqlCmd.Append("ShokoukyuSa, ")
        sqlCmd.Append("ShokoukyuYm, ")
        sqlCmd.Append("Riyu, ")
        sqlCmd.Append("KoteikyuHendouKbn, ")
        sqlCmd.Append("KoteikyuHendouKbnChangeKbn, ")
        ' The last two values fill LastUpdateUserID and LastUpdateTime, so the copy records who
        ' made it and when, not the source row's stamp.
        sqlCmd.Append("@UserID, ")
        sqlCmd.Append("GETDATE() ")
        sqlCmd.Append("FROM T_NkyShahoSantei ")
        sqlCmd.Append("WHERE JimushoID = @JimushoID ")
        sqlCmd.Append("AND NaibuID = @OldNaibuID ")
        ' Selects only the rows whose SanteiKaishiYm equals the month computed further down, so
        ' assessments for other months are not copied.
        sqlCmd.Append("AND SanteiKaishiYm = @SanteiKaishiYm ")
        Dim Sql As String = sqlCmd.ToString()

        ' The parameters are added before @SanteiKaishiYm is computed. The SQL text is only run at
        ' the end, so the order in which parameters are added does not matter.
        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@GyomuDate", GyomuDate)
        params.Add("@UserID", UserID)

        '査定開始ｙｙｙｙ年を設定
        Dim wkSanteiKaishiYm As String = Nothing
        ' Takes the first four characters of GyomuDate as the year, subtracts 1, and appends "10".
        ' For example, '20240401' gives 2023 and then '202310'. A GyomuDate of four characters or
        ' fewer leaves the value as Nothing. Non-digit leading characters make Integer.Parse
        ' throw, and a GyomuDate of Nothing fails on .Length.
        If GyomuDate.Length > 4 Then
            wkSanteiKaishiYm = (Integer.Parse(GyomuDate.Substring(0, 4)) - 1).ToString + "10"
        End If
        ' The computed month, or Nothing, is passed as @SanteiKaishiYm, the only value that
        ' decides which assessment rows are copied.
        params.Add("@SanteiKaishiYm", wkSanteiKaishiYm)

        ' Runs standalone or inside the caller's transaction, depending on whether a connection is
        ' passed.
        If (con Is Nothing) Then
            Return ExecUpdate(Sql, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql, params, DataVersion)
        End If

    End Function

    '原泉(M_NkyGensen)　から複写するSQL
    Public Function CreateGensen(ByVal JimushoID As String,
                                    ByVal OldNaibuID As Integer,
                                    ByVal NewNaibuID As Integer,
                                    ByVal UserID As String,
                                    Optional ByVal con As SqlConnection = Nothing,
                                    Optional ByVal trans As SqlTransaction = Nothing,
                                    Optional ByVal DataVersion As Integer = 0) As Integer
        ' Copies every withholding row of OldNaibuID, with no date filter because this method
        ' takes no GyomuDate. It keeps the identifying, dependent-count and spouse-name data, but
        ' sets several amounts to NULL and sets the Kbn flags next to copied counts and amounts to
        ' 0.
        Dim params As New ParameterCollection

        Dim sqlCmd As New StringBuilder
        ' The target list below is paired with the SELECT list by position. Because many source
        ' values are literal NULLs and 0s, a shifted line would silently put a value into the
        ' wrong column instead of raising an error.
        sqlCmd.Append("INSERT INTO M_NkyGensen ")
        sqlCmd.Append("           (JimushoID ")
        sqlCmd.Append("           ,NaibuID ")
        sqlCmd.Append("           ,KanriID ")
        sqlCmd.Append("           ,ShubetsuOver ")
        sqlCmd.Append("           ,ShubetsuUnder ")
        sqlCmd.Append("           ,ShiharaiKingakuUchi ")
        sqlCmd.Append("           ,ShiharaiKingaku ")
        sqlCmd.Append("           ,ShiharaiKingakuKbn ")
        sqlCmd.Append("           ,ShotokuKojogoKingaku ")
        sqlCmd.Append("           ,ShotokuKojoTotal ")
        sqlCmd.Append("           ,GensenChoshuZeiUchi ")
        sqlCmd.Append("           ,SanshutsuShotokuzeigaku ")
        sqlCmd.Append("           ,NenchoNenzeigaku ")
        sqlCmd.Append("           ,GensenChoshuZei ")
        sqlCmd.Append("           ,ZeigakuTotal ")
        sqlCmd.Append("           ,SashihikiKafusokugaku ")
        sqlCmd.Append("           ,KojoTaishoHaigushaUmu ")
        sqlCmd.Append("           ,HaiTokubetsuKojo ")
        sqlCmd.Append("           ,FuyoTokuteiSu ")
        sqlCmd.Append("           ,FuyoTokuteiSuJu ")
        sqlCmd.Append("           ,FuyoRojinSuUchi ")
        sqlCmd.Append("           ,FuyoRojinSu ")
        sqlCmd.Append("           ,FuyoRojinSuJu ")
        sqlCmd.Append("           ,FuyoOtherSu ")
        sqlCmd.Append("           ,FuyoOtherSuJu ")
        sqlCmd.Append("           ,NenshoSu ")
        sqlCmd.Append("           ,NenshoSuKbn ")
        sqlCmd.Append("           ,ShogaiTokubetsuSuUchi ")
        sqlCmd.Append("           ,ShogaiTokubetsuSuUchiKbn ")
        sqlCmd.Append("           ,ShogaiTokubetsuSu ")
        sqlCmd.Append("           ,ShogaiTokubetsuSuKbn ")
        sqlCmd.Append("           ,ShogaiOtherSu ")
        sqlCmd.Append("           ,ShogaiOtherSuKbn ")
        sqlCmd.Append("           ,HiKyojushaSu ")
        sqlCmd.Append("           ,HiKyojushaSuKbn ")
        sqlCmd.Append("           ,ShakaiHokenryoUchi ")
        sqlCmd.Append("           ,ShakaiHokenryoUchiKbn ")
        sqlCmd.Append("           ,ShakaiHokenryo ")
        sqlCmd.Append("           ,ShakaiHokenryoKbn ")
        sqlCmd.Append("           ,SeimeiHokenKojo ")
        sqlCmd.Append("           ,JishinHokenKojo ")
        sqlCmd.Append("           ,JutakuKariireKinTokubetsuKojo ")
        sqlCmd.Append("           ,Tekiyo ")
        sqlCmd.Append("           ,TekiyoKbn ")
        sqlCmd.Append("           ,TekiyoZenshoku1 ")
        sqlCmd.Append("           ,TekiyoZenshoku2 ")
        sqlCmd.Append("           ,SeimeiHokenryoNew ")
        sqlCmd.Append("           ,SeimeiHokenryoOld ")
        sqlCmd.Append("           ,KaigoIryoHokenryo ")
        sqlCmd.Append("           ,KojinNenkinHokenryoNew ")
        sqlCmd.Append("           ,KojinNenkinHokenryoOld ")
        sqlCmd.Append("           ,JutakuKariireKinTokubetsuKojoTekiyoSu ")
        sqlCmd.Append("           ,JutakuKariireKinTokubetsuKojoTekiyoSuKbn ")
        sqlCmd.Append("           ,JutakuKariireKinTokubetsuKojoKanogaku ")
        sqlCmd.Append("           ,KyojuKaishiYmd1 ")
        sqlCmd.Append("           ,JutakuKariireKinTokuteiKbn1 ")
        sqlCmd.Append("           ,JutakuKariireKinTokubetsuKojoKbn1 ")
        sqlCmd.Append("           ,JutakuKariireKinNenmatsuZandaka1 ")
        sqlCmd.Append("           ,KyojuKaishiYmd2 ")
        sqlCmd.Append("           ,JutakuKariireKinTokuteiKbn2 ")
        sqlCmd.Append("           ,JutakuKariireKinTokubetsuKojoKbn2 ")
        sqlCmd.Append("           ,JutakuKariireKinNenmatsuZandaka2 ")
        sqlCmd.Append("           ,HaiNameFurigana ")
        sqlCmd.Append("           ,HaiName ")
        sqlCmd.Append("           ,HaiKokugaiFuyoKbn ")
        sqlCmd.Append("           ,HaiGokeiShotoku ")
        sqlCmd.Append("           ,KokuminNenkinHokenryo ")
        sqlCmd.Append("           ,KyuChokiSongaiHokenryo ")
        sqlCmd.Append("           ,MiseinenKbn ")
        sqlCmd.Append("           ,ForeignKbn ")
        sqlCmd.Append("           ,ShiboTaishokuKbn ")
        sqlCmd.Append("           ,SaigaishaKbn ")
        sqlCmd.Append("           ,ShushokuKbn ")
        sqlCmd.Append("           ,TaishokuKbn ")
        sqlCmd.Append("           ,ShushokuYmd ")
        sqlCmd.Append("           ,TaishokuYmd ")
        sqlCmd.Append("           ,PrtGakuseiKbn ")
        sqlCmd.Append("           ,PrtKafuKbn ")
        sqlCmd.Append("           ,LastUpdateUserID ")
        sqlCmd.Append("           ,LastUpdateTime) ")
        sqlCmd.Append("SELECT JimushoID ")
        sqlCmd.Append("      ,@NewNaibuID ")
        sqlCmd.Append("      ,KanriID ")
        sqlCmd.Append("      ,ShubetsuOver ")
        sqlCmd.Append("      ,ShubetsuUnder ")
        ' ShiharaiKingakuUchi is set to NULL while ShiharaiKingaku itself is copied, and its Kbn
        ' column is set to 0 two positions later.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,ShiharaiKingaku ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,ShotokuKojogoKingaku ")
        sqlCmd.Append("      ,ShotokuKojoTotal ")
        ' GensenChoshuZeiUchi is set to NULL. The tax amounts and totals that follow are copied as
        ' stored.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,SanshutsuShotokuzeigaku ")
        sqlCmd.Append("      ,NenchoNenzeigaku ")
        sqlCmd.Append("      ,GensenChoshuZei ")
        sqlCmd.Append("      ,ZeigakuTotal ")
        sqlCmd.Append("      ,SashihikiKafusokugaku ")
        sqlCmd.Append("      ,KojoTaishoHaigushaUmu ")
        sqlCmd.Append("      ,HaiTokubetsuKojo ")
        sqlCmd.Append("      ,FuyoTokuteiSu ")
        sqlCmd.Append("      ,FuyoTokuteiSuJu ")
        sqlCmd.Append("      ,FuyoRojinSuUchi ")
        sqlCmd.Append("      ,FuyoRojinSu ")
        sqlCmd.Append("      ,FuyoRojinSuJu ")
        sqlCmd.Append("      ,FuyoOtherSu ")
        sqlCmd.Append("      ,FuyoOtherSuJu ")
        sqlCmd.Append("      ,NenshoSu ")
        ' NenshoSu is copied but NenshoSuKbn is set to 0. The same pattern repeats for the
        ' disability, non-resident and social-insurance counts and amounts: each value is copied
        ' and its following Kbn column is set to 0.
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,ShogaiTokubetsuSuUchi ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,ShogaiTokubetsuSu ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,ShogaiOtherSu ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,HiKyojushaSu ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,ShakaiHokenryoUchi ")
        sqlCmd.Append("      ,0 ")
        sqlCmd.Append("      ,ShakaiHokenryo ")
        sqlCmd.Append("      ,0 ")
        ' SeimeiHokenKojo, JishinHokenKojo and JutakuKariireKinTokubetsuKojo are set to NULL,
        ' while the Tekiyo columns after them are copied.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,Tekiyo ")
        sqlCmd.Append("      ,TekiyoKbn ")
        sqlCmd.Append("      ,TekiyoZenshoku1 ")
        sqlCmd.Append("      ,TekiyoZenshoku2 ")
        ' SeimeiHokenryoNew, SeimeiHokenryoOld, KaigoIryoHokenryo, KojinNenkinHokenryoNew and
        ' KojinNenkinHokenryoOld are all set to NULL in the copy.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,JutakuKariireKinTokubetsuKojoTekiyoSu ")
        sqlCmd.Append("      ,JutakuKariireKinTokubetsuKojoTekiyoSuKbn ")
        ' JutakuKariireKinTokubetsuKojoKanogaku is set to NULL, while the count of applicable
        ' loans and its flag just above are copied.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,KyojuKaishiYmd1 ")
        sqlCmd.Append("      ,JutakuKariireKinTokuteiKbn1 ")
        sqlCmd.Append("      ,JutakuKariireKinTokubetsuKojoKbn1 ")
        ' For each of the two loan slots, the residence start date and the two flags are copied,
        ' but the year-end balance (JutakuKariireKinNenmatsuZandaka1 here, and slot 2 below) is
        ' set to NULL.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,KyojuKaishiYmd2 ")
        sqlCmd.Append("      ,JutakuKariireKinTokuteiKbn2 ")
        sqlCmd.Append("      ,JutakuKariireKinTokubetsuKojoKbn2 ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,HaiNameFurigana ")
        sqlCmd.Append("      ,HaiName ")
        sqlCmd.Append("      ,HaiKokugaiFuyoKbn ")
        ' HaiGokeiShotoku, KokuminNenkinHokenryo and KyuChokiSongaiHokenryo are set to NULL, while
        ' the spouse's name and overseas flag above are copied.
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,NULL ")
        sqlCmd.Append("      ,MiseinenKbn ")
        sqlCmd.Append("      ,ForeignKbn ")
        sqlCmd.Append("      ,ShiboTaishokuKbn ")
        sqlCmd.Append("      ,SaigaishaKbn ")
        sqlCmd.Append("      ,ShushokuKbn ")
        sqlCmd.Append("      ,TaishokuKbn ")
        sqlCmd.Append("      ,ShushokuYmd ")
        sqlCmd.Append("      ,TaishokuYmd ")
        sqlCmd.Append("      ,PrtGakuseiKbn ")
        sqlCmd.Append("      ,PrtKafuKbn ")
        sqlCmd.Append("      ,@UserID ")
        sqlCmd.Append("      ,GETDATE() ")
        sqlCmd.Append("  FROM M_NkyGensen ")
        ' The only filter is JimushoID and the old NaibuID, so every withholding row of that
        ' employee is copied regardless of date. If there are none, nothing is inserted.
        sqlCmd.Append("  WHERE JimushoID = @JimushoID ")
        sqlCmd.Append("  AND NaibuID = @OldNaibuID ")
        Dim Sql As String = sqlCmd.ToString()

        params.Add("@JimushoID", JimushoID)
        params.Add("@OldNaibuID", OldNaibuID)
        params.Add("@NewNaibuID", NewNaibuID)
        params.Add("@UserID", UserID)

        ' Runs standalone or inside the caller's transaction, depending on whether a connection is
        ' passed.
        If (con Is Nothing) Then
            Return ExecUpdate(Sql, params, DataVersion)
        Else
            Return ExecUpdate(con, trans, Sql, params, DataVersion)
        End If

    End Function

End Class
