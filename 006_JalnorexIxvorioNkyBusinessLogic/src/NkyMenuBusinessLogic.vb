' Serves the menu screen and merges duplicate municipality codes. GetData loads the menu data and
' follows ZennenNaibuID up to two steps back, loading those earlier Komonsaki rows. CheckGyoseiku
' strips any ward part from each municipality name, finds a different code with the same name, and
' writes that code into ReplaceCode. ChangeGyoseiku takes that result, repoints NkyShainJyuminzei
' rows, removes the replaced master rows, renumbers ShichosonID, and saves both tables.
' ChangeGyoseiku needs the NkyShichosonData that CheckGyoseiku attaches.
Option Explicit On
Option Strict On
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports System.Collections.Generic
Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' メニュー
''' </summary>
''' <remarks>メニュー表示処理のビジネスロジック。</remarks>
<ClassVersion("11.3.0")> _
Public Class NkyMenuBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' メニューのデータを取得します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <returns></returns>
    ''' 
    Public Function GetData(ByVal userContext As UserContextData) As NkyMenuResultData

        Dim menuDac As New NkyMenuResultDac
        Dim resultData As NkyMenuResultData = menuDac.SelectData(userContext)

        '前年小算所属取得
        Dim komonsakiinfoDac As New CmmKomonsakiInfoDac
        ' Only the first row's ZennenNaibuID is followed. With no rows, both earlier-year sets
        ' stay as SelectData left them.
        If resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then

            '前年所属
            Dim _zenNen As Integer = resultData.CmmKomonsakiInfoData.M_CmmKomonsakiInfo(0).ZennenNaibuID
            Dim ds As DataSet = komonsakiinfoDac.SelectInfo(userContext.JimushoID, _zenNen, Nothing, Nothing, userContext.SubSystemVersion)

            ' Merge appends the fetched rows to the typed set already on resultData, so callers
            ' reach them through the same result object.
            resultData.CmmZenKomonsakiInfoData.Merge(ds)

            ' The second step reads the first row of the set just merged, which reaches two links
            ' back in total.
            If resultData.CmmZenKomonsakiInfoData.M_CmmKomonsakiInfo.Rows.Count > 0 Then

                '前年前年所属
                Dim _zenZenNen As Integer = resultData.CmmZenKomonsakiInfoData.M_CmmKomonsakiInfo(0).ZennenNaibuID
                Dim ds2 As DataSet = komonsakiinfoDac.SelectInfo(userContext.JimushoID, _zenZenNen, Nothing, Nothing, userContext.SubSystemVersion)

                resultData.CmmZenZenKomonsakiInfoData.Merge(ds2)

            End If

        End If

        Return resultData
    End Function

    ''' <summary>
    ''' メニューを更新します。
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="resultData"></param>
    ''' <remarks></remarks>
    ''' 
    Public Sub SetData(ByVal userContext As UserContextData, ByVal resultData As NkyMenuResultData)

        Dim menuDac As New NkyMenuResultDac
        ' Persists resultData in one call; the DAC decides which rows are deleted and inserted
        ' again.
        menuDac.DeleteInsertData(userContext, resultData)

    End Sub

    ''' <summary>
    ''' 行政区確認をします
    ''' </summary>
    ''' <returns>行政区変更対象があればデータセットを返す。
    ''' なければ、Nothingを返す。</returns>
    ''' <remarks></remarks>
    Public Function CheckGyoseiku(ByVal userContext As NkyUserContextData) As NkyMenuResultData

        '住民税

        Dim ds As DataSet = New NkyShainInfoHistoryDac().SelectInfoShainJyuminzeiGyoseikuData(userContext.JimushoID, _
                                                                       userContext.Komonsaki.NaibuID, _
                                                                       userContext.GyomuDate.ToString("yyyyMMdd"), _
                                                                       Nothing, Nothing, _
                                                                       userContext.SubSystemVersion)


        ' Only table 0 is examined. With zero rows, the method returns Nothing.
        Dim rowCount As Integer = ds.Tables(0).Rows.Count

        If 0 < rowCount Then
            '行政区確認がOK、市町村マスタと社員住民税に一件でもあればここに来る

            '行政区確認時
            '削除対象

            Dim hashTable As New System.Collections.Generic.Dictionary(Of String, String)(rowCount)

            Dim shichosonCode As String
            Dim shichosonName As String
            Dim pos As Integer
            Dim kuPos As Integer

            ' hashTable caches code-to-replacement pairs, so a repeated code reuses the first
            ' match. codeList remembers codes that found no match, so each such code is searched
            ' only once.
            Dim codeList As New List(Of String)(rowCount)

            Dim name As String

            ' The master for GyomuDate is fetched once, before the loop, and every row is then
            ' searched in memory.
            Dim shichosonData As NkyShichosonData = CType(New NkyShichosonHistoryDac().SelectInfo(userContext.JimushoID, _
                                                                                         userContext.Komonsaki.NaibuID, _
                                                                                         userContext.GyomuDate.ToString("yyyyMMdd"), _
                                                                                         Nothing, Nothing, _
                                                                                         userContext.SubSystemVersion), NkyShichosonData)

            For Each dr As DataRow In ds.Tables(0).Rows

                shichosonCode = NullReplace.NStr(dr("ShichosonCode"))
                shichosonName = NullReplace.NStr(dr("ShichosonName"))

                'どこかで置き換え済み
                If hashTable.ContainsKey(shichosonCode) = True Then
                    ' A row whose code was already matched gets the cached replacement without
                    ' another Select.
                    dr("ReplaceCode") = hashTable(shichosonCode)
                Else
                    If codeList.Contains(shichosonCode) = False Then
                        'まだ対象にしていない

                        '市町村名が同じかどうかを確認する
                        pos = shichosonName.LastIndexOf("市")
                        kuPos = shichosonName.LastIndexOf("区")

                        ' Example: for a name of the form X市Y区, 区 comes after 市, so name becomes
                        ' X市. Names without 市, or with 区 before 市, are compared in full.
                        If -1 < pos AndAlso pos < kuPos Then
                            name = shichosonName.Substring(0, pos + 1)
                        Else
                            name = shichosonName
                        End If

                        ' Looks for a different code whose name equals the trimmed name; the name
                        ' goes through EscapeQ first. If several rows match, the first row
                        ' returned is used.
                        Dim rows() As DataRow = shichosonData.M_NkyShichoson.Select( _
                                        String.Format("ShichosonCode <> '{0}' AND ShichosonName = '{1}'", _
                                        shichosonCode, Jalnorex.Ixvorio.Framework.Library.Strings.EscapeQ(name, False)))

                        If 0 < rows.Length Then
                            hashTable.Add(shichosonCode, NullReplace.NStr(rows(0)("ShichosonCode")))
                            dr("ReplaceCode") = hashTable(shichosonCode)
                        Else
                            codeList.Add(shichosonCode)
                        End If
                    End If
                End If
            Next

            ' NkyShichosonData is attached only when at least one ReplaceCode was set, and is not
            ' assigned otherwise.
            Dim menuResultData As New NkyMenuResultData
            menuResultData.CheckGyoseikuResultData = ds

            If 0 < hashTable.Count Then
                '置き換え対象がある場合は更新前に必要なデータを渡す
                menuResultData.NkyShichosonData = shichosonData
            End If
            Return menuResultData

        End If

        Return Nothing

    End Function

    ''' <summary>
    ''' 行政区更新処理
    ''' </summary>
    ''' <param name="menuResultData"></param>
    ''' <remarks></remarks>
    Public Sub ChangeGyoseiku(ByVal userContext As NkyUserContextData, ByVal menuResultData As NkyMenuResultData)

        ' When there is no check result, or no rows carry ReplaceCode, the method ends without
        ' touching the database.
        If menuResultData.CheckGyoseikuResultData Is Nothing Then
            '処理なし
            Return
        End If

        Dim rows() As DataRow = menuResultData.CheckGyoseikuResultData.Tables(0).Select("ReplaceCode IS NOT NULL")
        If rows.Length <= 0 Then
            '処理なし
            Return
        End If

        ' This comes from CheckGyoseiku, which attaches it only when a replacement was found.
        Dim shichosonData As NkyShichosonData = menuResultData.NkyShichosonData

        ' The count before any removal; it is compared afterwards to see whether master rows were
        ' dropped.
        Dim gyoseikuCount As Integer = shichosonData.M_NkyShichoson.Count

        ' All NkyShainJyuminzei rows for the user's IDs are loaded once, and KanriID matching then
        ' happens in memory.
        Dim jyuminzeiData As NkyShainJyuminzeiData = _
            CType(New NkyShainJyuminzeiDac().SelectInfo( _
                    userContext.JimushoID, _
                    userContext.Komonsaki.NaibuID, _
                    Nothing, Nothing, _
                    userContext.SubSystemVersion), NkyShainJyuminzeiData)

        Dim rowsJyuminzei() As NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow
        Dim rowsShichoson() As NkyShichosonData.M_NkyShichosonRow

        For Each dr As DataRow In rows

            'shainJyuminzei
            rowsJyuminzei = CType(jyuminzeiData.M_NkyShainJyuminzei.Select( _
                     String.Format("KanriID = {0}", NullReplace.NInt(dr("KanriID")))), _
                     NkyShainJyuminzeiData.M_NkyShainJyuminzeiRow())

            ' Only the first row with the matching KanriID is repointed.
            If 0 < rowsJyuminzei.Length Then
                rowsJyuminzei(0).ShichosonCode = NullReplace.NStr(dr("ReplaceCode"))
            End If

            '市町村マスタ
            rowsShichoson = CType(shichosonData.M_NkyShichoson.Select( _
                    String.Format("ShichosonCode = '{0}'", NullReplace.NStr(dr("ShichosonCode")))), _
                    NkyShichosonData.M_NkyShichosonRow())

            If 0 < rowsShichoson.Length Then
                ' RemoveM_NkyShichosonRow takes the row out of the table instead of marking it
                ' deleted, so the row is absent from the data sent to the DAC.
                shichosonData.M_NkyShichoson.RemoveM_NkyShichosonRow(rowsShichoson(0))
            End If

        Next

        ' The table is rebuilt only when rows were removed. A copy is taken, the table is cleared,
        ' and the copy's rows are merged back sorted by ShichosonCode. Then ShichosonID is
        ' renumbered 1, 2, 3 in code order. Example: codes 100, 200 and 300, with 200 removed,
        ' give IDs 1 and 2 for 100 and 300.
        If gyoseikuCount <> shichosonData.M_NkyShichoson.Count Then
            Dim ds As DataSet = shichosonData.Copy
            shichosonData.M_NkyShichoson.Clear()

            shichosonData.Merge(ds.Tables(0).Select(String.Empty, "ShichosonCode"))

            ds.Dispose()

            Dim indexCount As Integer = 1

            Dim primaryKey As DataColumn() = shichosonData.M_NkyShichoson.PrimaryKey

            ' The primary key is detached while IDs are rewritten and restored afterwards, so
            ' intermediate values cannot collide if ShichosonID is part of that key.
            shichosonData.M_NkyShichoson.PrimaryKey = Nothing

            For Each dr As NkyShichosonData.M_NkyShichosonRow In shichosonData.M_NkyShichoson
                dr.ShichosonID = indexCount
                indexCount += 1
            Next

            shichosonData.M_NkyShichoson.PrimaryKey = primaryKey

        End If

        'データ更新
        Dim menuResultDac As New NkyMenuResultDac

        ' The edited master and the edited NkyShainJyuminzei data are saved together, after all
        ' in-memory changes are finished.
        menuResultDac.DeleteInsertGyoseikuChangeData(userContext, _
                                                    shichosonData, _
                                                    jyuminzeiData)

    End Sub


End Class
