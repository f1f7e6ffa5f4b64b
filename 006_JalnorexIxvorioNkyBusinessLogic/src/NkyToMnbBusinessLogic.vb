' Builds a flat DataSet of employee, spouse and dependant data for the year-end adjustment
' subsystem, and sets or reads two flags on the basic info record. NkyToMnb first settles on an
' internal ID, then loads five data sets through their DAC classes and writes one output row per
' employee into the table that DefineInyoDataSet creates. NkyResetFlg and NkyRecalcFlg have the
' same shape and differ only in the flag column name they pass on. Both take the caller's
' connection and transaction. GetResetFlg reads both flags back.
Option Explicit On
Option Strict On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Data.SqlClient

<ClassVersionAttribute("11.3.1")> _
Public Class NkyToMnbBusinessLogic
    Inherits BusinessLogicBase

    '------------------------------------------------------------------------------------
    ' 定数
    '------------------------------------------------------------------------------------

    Private Const SubSystemIDNky As String = "Nky"

    '*****************************************************************************************************************
    '*  機能：年末調整からマイナンバーへの異動情報取得処理
    '*  引数：userContext ユーザコンテキスト、shainCode 社員コード
    '*  戻値：処理結果
    '*****************************************************************************************************************
    Public Function NkyToMnb(ByVal userContext As UserContextData, ByVal shainCode As String) As DataSet

        '内部ＩＤの取得
        Dim naibuID As Integer = 0
        ' The comparison is case-sensitive, so only the exact "Nky" uses the context's own
        ' internal ID. Any other subsystem looks up the last Nky internal ID for the same
        ' KomonsakiID and then passes it through GetValidNaibuID.
        If userContext.SubSystemID.Equals(SubSystemIDNky) Then
            '年末調整の場合、そのまま内部ＩＤを取得する
            naibuID = userContext.Komonsaki.NaibuID
        Else
            'その他のサブシステムの場合は、年末調整の最終内部ＩＤを取得し、有効な内部ＩＤを取得する
            Dim ksLogic As New FwkKomonsakiUtilLogic
            Dim saiid As Integer = ksLogic.GetLastNaibuID(userContext, _
                                                            userContext.Komonsaki.KomonsakiID, _
                                                            SubSystemIDNky, _
                                                            Nothing, Nothing)
            ' SubSystemID and NaibuID are assigned on the object returned by Copy2NewUserContext,
            ' not on userContext. GetValidNaibuID therefore sees "Nky" and saiid together.
            Dim newuc As UserContextData = ksLogic.Copy2NewUserContext(userContext)
            newuc.SubSystemID = SubSystemIDNky
            newuc.Komonsaki.NaibuID = saiid
            naibuID = ksLogic.GetValidNaibuID(newuc, saiid)
        End If

        '入力データセットの定義
        Dim dt As DataSet = Me.DefineInyoDataSet

        'マイナンバーへの異動情報取得処理
        Dim bukaBiko As NkyBukaData = Nothing
        Dim haigusha As NkyShainHaigushaData = Nothing
        Dim fuyosha As NkyShainFuyoshaData = Nothing
        Dim jigyosho As NkyJigyoshoData = Nothing
        ' An internal ID of 0 skips every query. The caller then gets the DataSet from
        ' DefineInyoDataSet with its table empty.
        If 0 <> naibuID Then
            Dim shainCodes As String = String.Empty
            If Not String.IsNullOrEmpty(shainCode) Then
                ' The single code is wrapped in quotes and any embedded quote is doubled, so O'Ko
                ' becomes 'O''Ko'. When shainCode is Nothing or empty, an empty string is passed
                ' on instead.
                shainCodes = String.Format("'{0}'", shainCode.Replace("'", "''"))
            End If
            ' Only this employee query receives the code filter. The four queries below load every
            ' row for the office and internal ID, and the matching is done in memory for each
            ' employee.
            Dim shain As NkyShainInfoData = DirectCast(New NkyShainInfoDac().SelectInfo2(userContext.JimushoID, _
                                                                              naibuID, _
                                                                              shainCodes, _
                                                                              Nothing, Nothing, 0), NkyShainInfoData)
            haigusha = DirectCast(New NkyShainHaigushaDac().SelectInfo(userContext.JimushoID, _
                                                            naibuID, _
                                                            Nothing, Nothing, 0), NkyShainHaigushaData)
            fuyosha = DirectCast(New NkyShainFuyoshaDac().SelectInfo(userContext.JimushoID, _
                                                          naibuID, _
                                                          Nothing, Nothing, 0), NkyShainFuyoshaData)
            bukaBiko = DirectCast(New NkyBukaDac().SelectInfo(userContext.JimushoID, _
                                                   naibuID, _
                                                   Nothing, Nothing, 0), NkyBukaData)
            jigyosho = DirectCast(New NkyJigyoshoDac().SelectInfo(userContext.JimushoID, _
                                                       naibuID, _
                                                       Nothing, Nothing, 0), NkyJigyoshoData)

            For Each shainRow As NkyShainInfoData.M_NkyShainInfoRow In shain.M_NkyShainInfo.Rows
                ' The spouse row is looked up by the four-part key of JimushoID, NaibuID, KanriID
                ' and StartYmd, and is Nothing when no row matches.
                Dim haigushaRow As NkyShainHaigushaData.M_NkyShainHaigushaRow _
                    = haigusha.M_NkyShainHaigusha.FindByJimushoIDNaibuIDKanriIDStartYmd(shainRow.JimushoID, _
                                                                                        shainRow.NaibuID, _
                                                                                        shainRow.KanriID, _
                                                                                        shainRow.StartYmd)
                ' Dependants are selected by KanriID alone, with the value written into the filter
                ' unquoted. All matching rows are kept, one for each dependant slot.
                Dim fuyoshaRows() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow _
                    = CType(fuyosha.M_NkyShainFuyosha.Select(String.Format("KanriID = {0}", shainRow.KanriID)), _
                            NkyShainFuyoshaData.M_NkyShainFuyoshaRow())
                Dim bukaRows() As NkyBukaData.M_NkyBukaRow _
                    = CType(bukaBiko.M_NkyBuka.Select(String.Format("BukaCode = '{0}'", _
                                                                     Strings.EscapeQ(shainRow.BukaCode, False))), _
                            NkyBukaData.M_NkyBukaRow())
                ' Unlike BukaCode, JigyoshoCode goes into the filter without quotes, so the
                ' expression reads it as a number rather than as text. Only the first matching row
                ' is used.
                Dim jigyoshoRows() As NkyJigyoshoData.M_NkyJigyoshoRow _
                    = CType(jigyosho.M_NkyJigyosho.Select(String.Format("JigyoshoCode = {0}", shainRow.JigyoshoCode)), _
                            NkyJigyoshoData.M_NkyJigyoshoRow())
                ' Any column that is not assigned below stays DBNull. This covers BukaName and
                ' JigyoshoName when no lookup matched, all spouse columns when there is no spouse
                ' row, and every dependant slot that no FuyoID fills.
                Dim r As DataRow = dt.Tables(0).NewRow
                r("KomonsakiNo") = userContext.Komonsaki.KomonsakiID
                r("SubSystemID") = SubSystemIDNky
                r("ShainCode") = shainRow.NShainCode
                r("BukaCode") = shainRow.NBukaCode
                If 0 < bukaRows.Length Then r("BukaName") = bukaRows(0).NBukaName
                r("JigyoshoCode") = shainRow.NJigyoshoCode
                If 0 < jigyoshoRows.Length Then r("JigyoshoName") = jigyoshoRows(0).NJigyoshoName
                r("ShainName") = shainRow.NShainName
                r("Address") = shainRow.Address1 & shainRow.Address2
                ' TaishokuKbn is True exactly when the row has a TaishokuYmd. The date column
                ' itself is filled from the N-prefixed property.
                r("TaishokuKbn") = (Not shainRow.IsTaishokuYmdNull)
                r("TaishokuYmd") = shainRow.NTaishokuYmd
                r("MnbID") = shainRow.ShainMyNumberID
                If haigushaRow IsNot Nothing Then
                    r("HaiName") = haigushaRow.NHaiName
                    ' HaiAddress is always DBNull, even when a spouse row exists.
                    r("HaiAddress") = DBNull.Value
                    ' The result is False only when HaiKojoKbn is exactly the string "0". Any
                    ' other value, including Nothing, gives True.
                    r("HaiKojoResult") = Not ("0".Equals(haigushaRow.HaiKojoKbn))
                    r("HaiMnbID") = haigushaRow.HaiMyNumberID
                End If
                ' FuyoID picks the slot, so FuyoID 3 writes FuyoName3, FuyoKojoResultKbn3 and
                ' FuyoMnbID3. DefineInyoDataSet defines only slots 1 to 10, so any other FuyoID
                ' names a missing column and throws ArgumentException. Two rows with the same
                ' FuyoID overwrite each other, and the later one wins. The deduction flag is False
                ' only when FuyoResultKbn is "5".
                For Each fuyoshaRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow In fuyoshaRows
                    r(String.Format("FuyoName{0}", fuyoshaRow.FuyoID)) = fuyoshaRow.NFuyoName
                    r(String.Format("FuyoKojoResultKbn{0}", fuyoshaRow.FuyoID)) = Not ("5".Equals(fuyoshaRow.FuyoResultKbn))
                    r(String.Format("FuyoMnbID{0}", fuyoshaRow.FuyoID)) = fuyoshaRow.FuyoMyNumberID
                Next fuyoshaRow
                dt.Tables(0).Rows.Add(r)
            Next shainRow
            ' The five loaded data sets are disposed only after every employee row has been added
            ' to dt. The returned dt holds copied values and no references to them.
            shain.Dispose()
            shain = Nothing
            haigusha.Dispose()
            haigusha = Nothing
            fuyosha.Dispose()
            fuyosha = Nothing
            bukaBiko.Dispose()
            bukaBiko = Nothing
            jigyosho.Dispose()
            jigyosho = Nothing
        End If

        Return dt

    End Function

    ''' <summary>
    ''' With allKomonsakiChengeFlg True, the MyNumberResetFlg update goes through
    ''' AllKomonsakiGenericUpdateFlg and targetNaibuID is ignored. Otherwise one row is sent for
    ''' each target internal ID. A Nothing or empty array does nothing. The caller's con and trans
    ''' are handed through, so commit and rollback stay with the caller.
    ''' </summary>
    Public Sub NkyResetFlg(ByVal userContext As UserContextData, ByVal allKomonsakiChengeFlg As Boolean, ByVal targetNaibuID() As Integer _
                         , ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        If allKomonsakiChengeFlg = True Then

            ' データアクセスの生成
            Dim basicDac As New NkyBasicInfoDac()
            basicDac.AllKomonsakiGenericUpdateFlg(userContext, "MyNumberResetFlg", con, trans)

        Else

            If targetNaibuID IsNot Nothing AndAlso 0 < targetNaibuID.Length Then

                Dim resetKomonsaki As New DataTable("ResetKomonsakiTable")
                resetKomonsaki.Columns.Add("JimushoID", GetType(String))
                resetKomonsaki.Columns.Add("NaibuID", GetType(Integer))
                resetKomonsaki.Columns.Add("LastUpdateUserID", GetType(String))
                resetKomonsaki.Columns.Add("LastUpdateTime", GetType(DateTime))

                ' The time is read once before the loop, so every row in one call carries the same
                ' LastUpdateTime.
                Dim dt As DateTime = Now

                ' Duplicate IDs are not removed, and each one becomes its own row. Each row pairs
                ' the context's JimushoID and UserID with one internal ID.
                For Each nbid As Integer In targetNaibuID
                    resetKomonsaki.Rows.Add(New Object() {userContext.JimushoID _
                                                        , nbid _
                                                        , userContext.User.UserID _
                                                        , dt})
                Next
                Dim ds As New DataSet()
                ds.Tables.Add(resetKomonsaki)

                ' データアクセスの生成
                Dim basicDac As New NkyBasicInfoDac()
                basicDac.GenericUpdateFlg(userContext, "MyNumberResetFlg", ds, con, trans)

            End If

        End If
    End Sub

    ''' <summary>
    ''' This method matches NkyResetFlg line for line, table name included, and changes only the
    ''' column name to MyNumberRecalcFlg. A change to the row layout in one method therefore applies
    ''' to the other as well.
    ''' </summary>
    Public Sub NkyRecalcFlg(ByVal userContext As UserContextData, ByVal allKomonsakiChengeFlg As Boolean, ByVal targetNaibuID() As Integer _
                         , ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        If allKomonsakiChengeFlg = True Then

            ' データアクセスの生成
            Dim basicDac As New NkyBasicInfoDac()
            basicDac.AllKomonsakiGenericUpdateFlg(userContext, "MyNumberRecalcFlg", con, trans)

        Else

            If targetNaibuID IsNot Nothing AndAlso 0 < targetNaibuID.Length Then

                Dim resetKomonsaki As New DataTable("ResetKomonsakiTable")
                resetKomonsaki.Columns.Add("JimushoID", GetType(String))
                resetKomonsaki.Columns.Add("NaibuID", GetType(Integer))
                resetKomonsaki.Columns.Add("LastUpdateUserID", GetType(String))
                resetKomonsaki.Columns.Add("LastUpdateTime", GetType(DateTime))

                ' As in NkyResetFlg, a single timestamp is shared by all rows of this call.
                Dim dt As DateTime = Now

                For Each nbid As Integer In targetNaibuID
                    resetKomonsaki.Rows.Add(New Object() {userContext.JimushoID _
                                                        , nbid _
                                                        , userContext.User.UserID _
                                                        , dt})
                Next
                Dim ds As New DataSet()
                ds.Tables.Add(resetKomonsaki)

                ' データアクセスの生成
                Dim basicDac As New NkyBasicInfoDac()
                basicDac.GenericUpdateFlg(userContext, "MyNumberRecalcFlg", ds, con, trans)

            End If

        End If
    End Sub

    '*****************************************************************************************************************
    '*  機能：入力データセットの定義処理
    '*****************************************************************************************************************
    Private Function DefineInyoDataSet() As DataSet

        '------------------------------------------------------------------------------------
        ' 入力データセットの定義
        '------------------------------------------------------------------------------------

        Dim ds As New DataSet

        ' NkyToMnb fills this table by column name. The dependant columns are numbered 1 to 10 to
        ' match FuyoID, so adding slots here raises the highest FuyoID that NkyToMnb can accept.
        Dim dt As New DataTable("C_NkyToMnbInyoData")
        dt.Columns.Add("KomonsakiNo", GetType(String))
        dt.Columns.Add("SubSystemID", GetType(String))
        dt.Columns.Add("ShainCode", GetType(String))
        dt.Columns.Add("BukaCode", GetType(String))
        dt.Columns.Add("BukaName", GetType(String))
        dt.Columns.Add("JigyoshoCode", GetType(String))
        dt.Columns.Add("JigyoshoName", GetType(String))
        dt.Columns.Add("ShainName", GetType(String))
        dt.Columns.Add("Address", GetType(String))
        dt.Columns.Add("TaishokuKbn", GetType(Boolean))
        dt.Columns.Add("TaishokuYmd", GetType(DateTime))
        ' The MnbID columns are Integer, so the My Number ID values written into them must convert
        ' to Integer when the row is filled.
        dt.Columns.Add("MnbID", GetType(Integer))
        dt.Columns.Add("HaiName", GetType(String))
        dt.Columns.Add("HaiAddress", GetType(String))
        dt.Columns.Add("HaiMnbID", GetType(Integer))
        dt.Columns.Add("HaiKojoResult", GetType(Boolean))
        dt.Columns.Add("FuyoName1", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn1", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID1", GetType(Integer))
        dt.Columns.Add("FuyoName2", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn2", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID2", GetType(Integer))
        dt.Columns.Add("FuyoName3", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn3", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID3", GetType(Integer))
        dt.Columns.Add("FuyoName4", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn4", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID4", GetType(Integer))
        dt.Columns.Add("FuyoName5", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn5", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID5", GetType(Integer))
        dt.Columns.Add("FuyoName6", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn6", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID6", GetType(Integer))
        dt.Columns.Add("FuyoName7", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn7", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID7", GetType(Integer))
        dt.Columns.Add("FuyoName8", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn8", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID8", GetType(Integer))
        dt.Columns.Add("FuyoName9", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn9", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID9", GetType(Integer))
        dt.Columns.Add("FuyoName10", GetType(String))
        dt.Columns.Add("FuyoKojoResultKbn10", GetType(Boolean))
        dt.Columns.Add("FuyoMnbID10", GetType(Integer))

        ds.Tables.Add(dt)

        DataSetUtil.SetCaseSensitive(ds, True)

        Return ds

    End Function


    ''' <summary>
    ''' Uses the context's own NaibuID directly, without the Nky internal ID lookup that NkyToMnb
    ''' does. The returned dictionary always holds exactly the two keys MyNumberResetFlg and
    ''' MyNumberRecalcFlg.
    ''' </summary>
    Public Function GetResetFlg(ByVal userContext As UserContextData) As Dictionary(Of String, Boolean)
        Dim ret As New Dictionary(Of String, Boolean)

        Using bscBuff As New NkyBasicInfoData
            ' The query result is merged into bscBuff, which the Using block disposes once both
            ' flags have been copied out.
            bscBuff.Merge(New NkyBasicInfoDac().SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0))
            ' Only the first basic info row is read. When no row exists, both flags default to
            ' False rather than the keys being left out.
            If 0 < bscBuff.M_NkyBasicInfo.Rows.Count Then
                ret("MyNumberResetFlg") = bscBuff.M_NkyBasicInfo.Item(0).MyNumberResetFlg
                ret("MyNumberRecalcFlg") = bscBuff.M_NkyBasicInfo.Item(0).MyNumberRecalcFlg
            Else
                ret("MyNumberResetFlg") = False
                ret("MyNumberRecalcFlg") = False
            End If
        End Using

        Return ret
    End Function
End Class
