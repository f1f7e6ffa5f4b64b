' Builds one social-insurance calculation row from row i of the first table in t_NkyRevision and
' appends it to t_NkyShahoSantei.T_NkyShahoSantei. It relies on form state: m_SanteiKaishiYm
' supplies the start year-month, isTokureiYokugetsu decides whether the payment-base months are
' shifted, and kisoYear1 and kanriIDHash are written as side effects. When the month shift
' applies, the source revision row is changed in place before its values are copied. The caller
' passes each row index in turn, so the target table fills in the same order as the revision
' table.
Option Strict On

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShahoSanteiData

Partial Public Class frmShahoRevision
    Inherits frmNkyBase

#Region "privateメンバ定義"

#End Region

#Region "privateメンバ"
    ''' <summary>
    ''' DataSetに明細を追加する
    ''' </summary>
    ''' <remarks>行数分回すことでリビジョンデータを詰める</remarks>
    Private Sub setUpdShahoSanteiDataSet(ByVal i As Integer)
        Dim rowT_NkyShahoSantei As T_NkyShahoSanteiRow
        ' The new row is created from the typed table but stays detached until Rows.Add at the
        ' end, so an exception part-way through appends nothing.
        rowT_NkyShahoSantei = t_NkyShahoSantei.T_NkyShahoSantei.NewT_NkyShahoSanteiRow()
        ' The identifying columns are converted without a DBNull check, so every revision row must
        ' carry shain_JimushoID, shain_NaibuID and shain_KanriID or the conversion throws.
        rowT_NkyShahoSantei.JimushoID = CStr(t_NkyRevision.Tables(0).Rows(i).Item("shain_JimushoID"))
        rowT_NkyShahoSantei.NaibuID = CInt(t_NkyRevision.Tables(0).Rows(i).Item("shain_NaibuID"))
        rowT_NkyShahoSantei.KanriID = CInt(t_NkyRevision.Tables(0).Rows(i).Item("shain_KanriID"))
        ' Every row gets the same calculation start year-month from the form field, not a value
        ' from the revision row.
        rowT_NkyShahoSantei.SanteiKaishiYm = m_SanteiKaishiYm
        '事業所コード
        If (Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("JigyoshoCode"))) Then
            ' Each optional column is copied only when it is not DBNull; otherwise the new row
            ' keeps whatever value it was created with.
            rowT_NkyShahoSantei.JigyoshoCode = CInt(t_NkyRevision.Tables(0).Rows(i).Item("JigyoshoCode"))
        End If
        '事業所名
        If (Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("JigyoshoName"))) Then
            rowT_NkyShahoSantei.JigyoshoName = CStr(t_NkyRevision.Tables(0).Rows(i).Item("JigyoshoName"))
        End If
        '部課コード
        If (Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("BukaCode"))) Then
            rowT_NkyShahoSantei.BukaCode = CStr(t_NkyRevision.Tables(0).Rows(i).Item("BukaCode"))
        End If
        '部課名
        If (Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("BukaName"))) Then
            rowT_NkyShahoSantei.BukaName = CStr(t_NkyRevision.Tables(0).Rows(i).Item("BukaName"))
        End If
        '健保コード
        If (Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KenpoCode"))) Then
            rowT_NkyShahoSantei.KenpoCode = CStr(t_NkyRevision.Tables(0).Rows(i).Item("KenpoCode"))
            ' KenpoCode is stored twice, as text and as an integer, so it must be numeric whenever
            ' it is present or CInt throws.
            rowT_NkyShahoSantei.IntKenpoCode = CInt(t_NkyRevision.Tables(0).Rows(i).Item("KenpoCode"))
        End If
        '社員コード
        If (Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("ShainCode"))) Then
            rowT_NkyShahoSantei.ShainCode = CStr(t_NkyRevision.Tables(0).Rows(i).Item("ShainCode"))
        End If
        '社員名
        If (Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("ShainName"))) Then
            rowT_NkyShahoSantei.ShainName = CStr(t_NkyRevision.Tables(0).Rows(i).Item("ShainName"))
        End If
        '生年月日
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("Birthday")) Then
            ' CDate needs a value that is already a date or a parsable date string.
            rowT_NkyShahoSantei.Birthday = CDate(t_NkyRevision.Tables(0).Rows(i).Item("Birthday"))
        End If

        '算定開始年を基礎年1とする
        kisoYear1 = CInt(m_SanteiKaishiYm.Substring(0, 4))

        '特例翌月の場合、支払基礎月を1か月前にずらす(1月は12月とする)
        If isTokureiYokugetsu Then
            ' The months are shifted back by one in the source DataRow itself, so calling this
            ' twice for the same index shifts them twice; e.g. months 1, 2, 3 become 12, 1, 2, and
            ' 12 becomes 11.
            For tsukiNo As Integer = 1 To 3
                ' ShiharaiKisoTsuki1 to 3 are converted without a DBNull check, so all three must
                ' be filled.
                If CInt(t_NkyRevision.Tables(0).Rows(i).Item(String.Format("ShiharaiKisoTsuki{0}", tsukiNo))) = 1 Then
                    t_NkyRevision.Tables(0).Rows(i).Item(String.Format("ShiharaiKisoTsuki{0}", tsukiNo)) = 12
                Else
                    t_NkyRevision.Tables(0).Rows(i).Item(String.Format("ShiharaiKisoTsuki{0}", tsukiNo)) = _
                        CInt(t_NkyRevision.Tables(0).Rows(i).Item(String.Format("ShiharaiKisoTsuki{0}", tsukiNo))) - 1
                End If
            Next
        End If
        '1〜3月払い月基礎
        rowT_NkyShahoSantei.ShiharaiKisoTsuki1 = CInt(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiKisoTsuki1"))
        ' The months are read after the optional shift, so the target row receives the shifted
        ' values.
        rowT_NkyShahoSantei.ShiharaiKisoTsuki2 = CInt(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiKisoTsuki2"))
        rowT_NkyShahoSantei.ShiharaiKisoTsuki3 = CInt(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiKisoTsuki3"))
        '1〜3月の基礎日
        rowT_NkyShahoSantei.ShiharaiKisoNissu1 = CInt(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiKisoNissu1"))
        rowT_NkyShahoSantei.ShiharaiKisoNissu2 = CInt(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiKisoNissu2"))
        rowT_NkyShahoSantei.ShiharaiKisoNissu3 = CInt(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiKisoNissu3"))
        '昨年管理ID
        Dim kanriID As String
        Dim last_KanriID As String
        ' The current KanriID is read again as a string because it serves as the key in
        ' kanriIDHash.
        kanriID = CType(t_NkyRevision.Tables(0).Rows(i).Item("shain_KanriID"), String)
        last_KanriID = String.Empty
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("zennenKanriID")) Then
            last_KanriID = CType(t_NkyRevision.Tables(0).Rows(i).Item("zennenKanriID"), String)
            ' A mapping is recorded only when a previous-year ID exists, so rows without one add
            ' no key; last_KanriID stays empty in that case and is not used further.
            Me.kanriIDHash.Add(kanriID, last_KanriID)
        End If
        '金銭支払1
        rowT_NkyShahoSantei.KinsenShiharai1 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("KinsenShiharai1"))
        '現物支払1
        rowT_NkyShahoSantei.GenbutsuShiharai1 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("GenbutsuShiharai1"))
        '金銭支払2
        rowT_NkyShahoSantei.KinsenShiharai2 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("KinsenShiharai2"))
        '現物支払2
        rowT_NkyShahoSantei.GenbutsuShiharai2 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("GenbutsuShiharai2"))
        '金銭支払3
        rowT_NkyShahoSantei.KinsenShiharai3 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("KinsenShiharai3"))
        '現物支払3
        rowT_NkyShahoSantei.GenbutsuShiharai3 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("GenbutsuShiharai3"))
        '従前健保報酬・等級
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("JyuzenKenpoHoushu")) Then
            rowT_NkyShahoSantei.JyuzenKenpoHoushu = CDec(t_NkyRevision.Tables(0).Rows(i).Item("JyuzenKenpoHoushu"))
            ' The grade is read under the remuneration's null check, so a present
            ' JyuzenKenpoHoushu with a DBNull JyuzenKenpoToukyu makes CType throw; the pension
            ' pair below follows the same rule.
            rowT_NkyShahoSantei.JyuzenKenpoToukyu = CType(t_NkyRevision.Tables(0).Rows(i).Item("JyuzenKenpoToukyu"), Integer)
        End If
        '従前厚年報酬・等級
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("JyuzenKounenHoushu")) Then
            rowT_NkyShahoSantei.JyuzenKounenHoushu = CDec(t_NkyRevision.Tables(0).Rows(i).Item("JyuzenKounenHoushu"))
            rowT_NkyShahoSantei.JyuzenKounenToukyu = CType(t_NkyRevision.Tables(0).Rows(i).Item("JyuzenKounenToukyu"), Integer)
        End If
        '従前改定月
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("JyuzenKaiteiTsuki")) Then
            rowT_NkyShahoSantei.JyuzenKaiteiTsuki = CType(t_NkyRevision.Tables(0).Rows(i).Item("JyuzenKaiteiTsuki"), String)
        End If
        '適用開始年月
        rowT_NkyShahoSantei.TekiyoKaishiYm = CType(t_NkyRevision.Tables(0).Rows(i).Item("TekiyoKaishiYm"), String)
        '算定区分
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("SanteiKbn")) Then
            rowT_NkyShahoSantei.SanteiKbn = CType(t_NkyRevision.Tables(0).Rows(i).Item("SanteiKbn"), Integer)
        End If
        '種別
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("ShahoShubetsu")) Then
            rowT_NkyShahoSantei.ShahoShubetsu = CType(t_NkyRevision.Tables(0).Rows(i).Item("ShahoShubetsu"), String)
        End If
        '保険者算定区分
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("HokenshaSanteiKbn")) Then
            rowT_NkyShahoSantei.HokenshaSanteiKbn = CType(t_NkyRevision.Tables(0).Rows(i).Item("HokenshaSanteiKbn"), String)
        End If
        '健保等級結果
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KenpoToukyuKekka")) Then
            rowT_NkyShahoSantei.KenpoToukyuKekka = CType(t_NkyRevision.Tables(0).Rows(i).Item("KenpoToukyuKekka"), String)
        End If
        '厚年等級結果
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KounenToukyuKekka")) Then
            rowT_NkyShahoSantei.KounenToukyuKekka = CType(t_NkyRevision.Tables(0).Rows(i).Item("KounenToukyuKekka"), String)
        End If
        '再算定対象区分
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("SaiSanteiTaishoKbn")) Then
            rowT_NkyShahoSantei.SaiSanteiTaishoKbn = CType(t_NkyRevision.Tables(0).Rows(i).Item("SaiSanteiTaishoKbn"), String)
        End If
        '支払金額計1〜3
        rowT_NkyShahoSantei.ShiharaiGakuKei1 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiGakuKei1"))
        rowT_NkyShahoSantei.ShiharaiGakuKei2 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiGakuKei2"))
        ' The three payment totals and ShikyuGoukei are converted unconditionally, so DBNull in
        ' any of them throws.
        rowT_NkyShahoSantei.ShiharaiGakuKei3 = CDec(t_NkyRevision.Tables(0).Rows(i).Item("ShiharaiGakuKei3"))
        '支給額合計
        rowT_NkyShahoSantei.ShikyuGoukei = CDec(t_NkyRevision.Tables(0).Rows(i).Item("ShikyuGoukei"))
        '支給平均
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("ShikyuHeikin")) Then
            ' The source ShikyuHeikin column feeds the target property NShikyuHeikin.
            rowT_NkyShahoSantei.NShikyuHeikin = CDec(t_NkyRevision.Tables(0).Rows(i).Item("ShikyuHeikin"))
        End If
        '修正平均
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("ShuseiHeikin")) Then
            rowT_NkyShahoSantei.ShuseiHeikin = CDec(t_NkyRevision.Tables(0).Rows(i).Item("ShuseiHeikin"))
        End If
        '決定健保報酬額
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KetteiKenpoHoushu")) Then
            rowT_NkyShahoSantei.KetteiKenpoHoushu = CDec(t_NkyRevision.Tables(0).Rows(i).Item("KetteiKenpoHoushu"))
        End If
        '決定厚年報酬額
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KetteiKounenHoushu")) Then
            rowT_NkyShahoSantei.KetteiKounenHoushu = CDec(t_NkyRevision.Tables(0).Rows(i).Item("KetteiKounenHoushu"))
        End If
        '決定健保等級
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KetteiKenpoToukyu")) Then
            ' The decided grades are written as integers while KenpoToukyuKekka and
            ' KounenToukyuKekka above are kept as strings.
            rowT_NkyShahoSantei.KetteiKenpoToukyu = CType(t_NkyRevision.Tables(0).Rows(i).Item("KetteiKenpoToukyu"), Integer)
        End If
        '決定厚年等級
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KetteiKounenToukyu")) Then
            rowT_NkyShahoSantei.KetteiKounenToukyu = CType(t_NkyRevision.Tables(0).Rows(i).Item("KetteiKounenToukyu"), Integer)
        End If
        '健保等級差
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KenpoToukyuSa")) Then
            rowT_NkyShahoSantei.KenpoToukyuSa = CType(t_NkyRevision.Tables(0).Rows(i).Item("KenpoToukyuSa"), Integer)
        End If
        '厚年等級差
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("KounenToukyuSa")) Then
            rowT_NkyShahoSantei.KounenToukyuSa = CType(t_NkyRevision.Tables(0).Rows(i).Item("KounenToukyuSa"), Integer)
        End If
        '遡及支払
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("SokyuShiharai")) Then
            rowT_NkyShahoSantei.SokyuShiharai = CDec(t_NkyRevision.Tables(0).Rows(i).Item("SokyuShiharai"))
        End If
        '昇降給区分
        rowT_NkyShahoSantei.NShokoukyuKbn = t_NkyRevision.Tables(0).Rows(i).Item("ShokoukyuKbn")
        '昇降給年月
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("ShokoukyuYm")) Then
            rowT_NkyShahoSantei.ShokoukyuYm = CType(t_NkyRevision.Tables(0).Rows(i).Item("ShokoukyuYm"), String)
        End If
        '昇降給理由
        If Not IsDBNull(t_NkyRevision.Tables(0).Rows(i).Item("Riyu")) Then
            rowT_NkyShahoSantei.Riyu = CType(t_NkyRevision.Tables(0).Rows(i).Item("Riyu"), String)
        End If
        '固定給変動区分
        rowT_NkyShahoSantei.NKoteikyuHendouKbn = t_NkyRevision.Tables(0).Rows(i).Item("KoteikyuHendouKbn")
        '固定給変動区分変更区分
        rowT_NkyShahoSantei.NKoteikyuHendouKbnChangeKbn = t_NkyRevision.Tables(0).Rows(i).Item("KoteikyuHendouKbnChangeKbn")

        ' The row is appended only here; if an earlier step throws, the shifted months in the
        ' source row and any kanriIDHash entry made before the failure remain.
        t_NkyShahoSantei.T_NkyShahoSantei.Rows.Add(rowT_NkyShahoSantei)
    End Sub

#End Region

End Class
