' Builds the list of selectable items for the pickup-setting form by appending rows to the "info"
' table of KyuyoM, using the masters already loaded in NkyTextConvertResultData. The method walks
' the item categories in a fixed order: the DataKoumokuKbn '30' detail items first, then the
' attendance, unit-price, payment, deduction, adjustment and paid-leave masters. For each master
' row that has a counterpart in M_NkyDataKoumoku, it writes one row carrying that counterpart's
' Kbn, ID and sub-ID. Each category keeps its own running number, which fills both Kjun and the
' numeric tail of KCode, so numbering restarts at 1 per category. The method never clears the
' table, so rows from any earlier call stay in place.
#Region " Option "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyTextConvertManager

Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.Data

#End Region

Partial Public Class frmNkyTextConvertPickupSetting
    Inherits frmNkyBase

#Region "Method"

#Region "kyuyom_Load"

    ''' <summary>
    ''' Requires KyuyoM to already hold an "info" table with the KName, Kjun, KKbn, KID, SubKID,
    ''' KCode and KFlg columns, and requires the NkyTextConvertResultData masters to be filled. If
    ''' the table is missing, Tables("info") returns Nothing and NewRow fails. Every row appended
    ''' here gets KFlg "0".
    ''' </summary>
    Private Sub kyuyom_Load()
        'KyuyoMサンプルデータの作成
        Dim KintaiRows As DataRow() = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuKbn='30'", "HyojiJunjo ASC")
        Dim KyuyoRows As Integer = 1
        For Each dr_d In KintaiRows

            Dim dr_I As DataRow
            dr_I = Me.KyuyoM.Tables("info").NewRow()
            ' The name puts a space between the fixed "給与明細" label and the master's
            ' DataKoumokuName. CStr throws if that column holds DBNull.
            dr_I.Item("KName") = "給与明細 " & CStr(dr_d("DataKoumokuName"))
            dr_I.Item("Kjun") = KyuyoRows
            dr_I.Item("KKbn") = dr_d("DataKoumokuKbn")
            dr_I.Item("KID") = dr_d("DataKoumokuID")
            dr_I.Item("SubKID") = dr_d("DataSubKoumokuID")
            ' KCode is the category prefix plus the running number before it is incremented, so
            ' the third detail row gets Kjun 3 and KCode "③給与3".
            dr_I.Item("KCode") = "③給与" & KyuyoRows
            KyuyoRows += 1
            dr_I.Item("KFlg") = "0"
            Me.KyuyoM.Tables("info").Rows.Add(dr_I)

        Next

        ' Attendance master rows of KoumokuKbn '1' are split into two sets. Those with an
        ' attribute code are listed first, ordered by that code, and those without one follow
        ' below in display order.
        Dim k_kintai As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoKintaiData.M_NkyKyuyoKintai.Select("KoumokuKbn='1' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        Dim k_kintai_2 As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoKintaiData.M_NkyKyuyoKintai.Select("KoumokuKbn='1' and KoumokuZokuseiCode IS NULL", "HyojiJunjo ASC ")
        ' This counter is shared by both attendance passes, so numbering continues from the coded
        ' rows into the uncoded ones. For example, after 4 coded rows are added, the first uncoded
        ' row gets Kjun 5 and KCode "③給勤5".
        Dim kintai_cnt As Integer = 1
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow In k_kintai
            ' Looks up the common item with the same ID under DataKoumokuKbn '31' and sub-ID '0'.
            ' The KKbn, KID and SubKID written below come from this match, not from the attendance
            ' row itself.
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='31'" _
                                                                                     & " and DataSubKoumokuID='0'")
            ' The new row is attached to the table only when a match exists; otherwise it stays
            ' detached and is dropped at the end of the iteration.
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            ' Master rows with no common item are skipped without using up a number, so Kjun and
            ' KCode stay consecutive within the category.
            If KCommon_F.Length > 0 Then
                ' Items in use show their name after a space. Unused ones show only the display
                ' order padded to two digits: HyojiJunjo 3 gives "給与勤怠03", 12 gives "給与勤怠12", and
                ' a three-digit value is kept whole, not cut.
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与勤怠 " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与勤怠" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = kintai_cnt
                ' If several common rows share the ID, only the first one's values are used; by
                ' the filter its Kbn is always '31'.
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給勤" & kintai_cnt
                kintai_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Uncoded attendance rows get the same lookup and numbering as the coded ones; only the
        ' name format differs.
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKintaiData.M_NkyKyuyoKintaiRow In k_kintai_2
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='31'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    ' In this pass an in-use item keeps the padded display number before its name,
                    ' so HyojiJunjo 7 with name X gives "給与勤怠07 X". The coded pass, by contrast,
                    ' drops the number.
                    dr_I.Item("KName") = "給与勤怠" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c) & " " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与勤怠" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = kintai_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給勤" & kintai_cnt
                kintai_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Unit-price items repeat the attendance pattern with KoumokuKbn '2', common items under
        ' DataKoumokuKbn '32', their own counter tanka_cnt and the KCode prefix "③給単".
        Dim k_tanka As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoTankaData.M_NkyKyuyoTanka.Select("KoumokuKbn='2' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        Dim k_tanka_2 As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoTankaData.M_NkyKyuyoTanka.Select("KoumokuKbn='2' and KoumokuZokuseiCode IS NULL", "HyojiJunjo ASC ")
        Dim tanka_cnt As Integer = 1
        ' Coded unit-price rows come first in attribute-code order, and their names use the "給与単価"
        ' label.
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow In k_tanka
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='32'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与単価 " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与単価" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = tanka_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給単" & tanka_cnt
                tanka_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Uncoded unit-price rows continue tanka_cnt from the coded pass and put the padded
        ' display number before in-use names.
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow In k_tanka_2
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='32'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与単価" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c) & " " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与単価" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = tanka_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給単" & tanka_cnt
                tanka_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Payment items follow the same two passes with KoumokuKbn '3' and DataKoumokuKbn '33'.
        ' After those passes, sikyu_cnt carries on into a third pass below.
        Dim k_sikyu As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select("KoumokuKbn='3' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        Dim k_sikyu_2 As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select("KoumokuKbn='3' and KoumokuZokuseiCode IS NULL", "HyojiJunjo ASC ")
        Dim sikyu_cnt As Integer = 1
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow In k_sikyu
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='33'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与支給 " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与支給" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = sikyu_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給支" & sikyu_cnt
                sikyu_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Uncoded payment rows continue sikyu_cnt and name in-use items as "給与支給", then the padded
        ' display number, a space and the name.
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow In k_sikyu_2
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='33'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与支給" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c) & " " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与支給" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = sikyu_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給支" & sikyu_cnt
                sikyu_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Appends, after the two master-driven passes, the common payment items with DataKoumokuID
        ' 90 or above and sub-ID '0', taking them directly without a master lookup. Their numbers
        ' continue sikyu_cnt, so if the passes above used 1 to 10, the first of these gets
        ' "③給支11".
        Dim SikyuRows As DataRow() = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DatakoumokuKbn='33' and DataKoumokuID >=90 and DataSubKoumokuID='0'", "HyojiJunjo ASC ")

        For Each dr_d In SikyuRows

            Dim dr_I As DataRow
            dr_I = Me.KyuyoM.Tables("info").NewRow()
            ' Unlike the master-driven rows, these always take their name from DataKoumokuName,
            ' with no in-use check.
            dr_I.Item("KName") = "給与支給 " & CStr(dr_d("DataKoumokuName"))
            dr_I.Item("Kjun") = sikyu_cnt
            dr_I.Item("KKbn") = dr_d("DataKoumokuKbn")
            dr_I.Item("KID") = dr_d("DataKoumokuID")
            dr_I.Item("SubKID") = dr_d("DataSubKoumokuID")
            dr_I.Item("KCode") = "③給支" & sikyu_cnt
            sikyu_cnt += 1
            dr_I.Item("KFlg") = "0"
            Me.KyuyoM.Tables("info").Rows.Add(dr_I)

        Next

        ' Deduction items repeat the pattern with KoumokuKbn '4', DataKoumokuKbn '34' and the
        ' prefix "③給控". Like payments, they are followed by a direct pass over high-numbered
        ' common items.
        Dim k_kojo As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoKojoData.M_NkyKyuyoKojo.Select("KoumokuKbn='4' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        Dim k_kojo_2 As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoKojoData.M_NkyKyuyoKojo.Select("KoumokuKbn='4' and KoumokuZokuseiCode IS NULL", "HyojiJunjo ASC ")
        Dim kojo_cnt As Integer = 1
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoRow In k_kojo
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='34'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与控除 " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与控除" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = kojo_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給控" & kojo_cnt
                kojo_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Uncoded deduction rows continue kojo_cnt before the direct pass adds its rows.
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoKojoData.M_NkyKyuyoKojoRow In k_kojo_2
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='34'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与控除" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c) & " " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与控除" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = kojo_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給控" & kojo_cnt
                kojo_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Works like the payment direct pass but for DataKoumokuKbn '34'; numbers continue
        ' kojo_cnt after both master-driven deduction passes.
        Dim SubKointaiRows As DataRow() = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DatakoumokuKbn='34' and DataKoumokuID >= 90 and DataSubKoumokuID='0'", "HyojiJunjo ASC ")

        For Each dr_d In SubKointaiRows

            Dim dr_I As DataRow
            dr_I = Me.KyuyoM.Tables("info").NewRow()
            dr_I.Item("KName") = "給与控除 " & CStr(dr_d("DataKoumokuName"))
            dr_I.Item("Kjun") = kojo_cnt
            dr_I.Item("KKbn") = dr_d("DataKoumokuKbn")
            dr_I.Item("KID") = dr_d("DataKoumokuID")
            dr_I.Item("SubKID") = dr_d("DataSubKoumokuID")
            dr_I.Item("KCode") = "③給控" & kojo_cnt
            kojo_cnt += 1
            dr_I.Item("KFlg") = "0"
            Me.KyuyoM.Tables("info").Rows.Add(dr_I)

        Next

        ' Adjustment items use the M_NkyKyuyoSonota master with KoumokuKbn '5', DataKoumokuKbn
        ' '35', the label "給与調整" and the prefix "③給調". This category has no direct pass for
        ' high-numbered items.
        Dim k_sonota As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoSonotaData.M_NkyKyuyoSonota.Select("KoumokuKbn='5' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        Dim k_sonota_2 As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoSonotaData.M_NkyKyuyoSonota.Select("KoumokuKbn='5' and KoumokuZokuseiCode IS NULL", "HyojiJunjo ASC ")
        Dim sonota_cnt As Integer = 1
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow In k_sonota
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='35'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与調整 " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与調整" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = sonota_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給調" & sonota_cnt
                sonota_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Uncoded adjustment rows continue sonota_cnt and are the last adjustment rows added.
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow In k_sonota_2
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='35'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            If KCommon_F.Length > 0 Then
                If kintai_row.KoumokuUseFlg Then
                    dr_I.Item("KName") = "給与調整" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c) & " " & kintai_row.KoumokuName
                Else
                    dr_I.Item("KName") = "給与調整" & kintai_row.HyojiJunjo.ToString.PadLeft(2, "0"c)
                End If
                dr_I.Item("Kjun") = sonota_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                dr_I.Item("KCode") = "③給調" & sonota_cnt
                sonota_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

        ' Paid-leave items take a single pass that reads only KoumokuKbn '6' rows with an
        ' attribute code, so rows without one never appear in the list.
        Dim k_yuukyu As DataRow() = Me.NkyTextConvertResultData.NkyKyuyoYuukyuData.M_NkyKyuyoYuukyu.Select("KoumokuKbn='6' and KoumokuZokuseiCode IS NOT NULL", "KoumokuZokuseiCode ASC")
        Dim yuukyu_cnt As Integer = 1
        For Each kintai_row As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow In k_yuukyu
            Dim KCommon_F = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuID='" & kintai_row.KoumokuID & "'" _
                                                                                     & " and DataKoumokuKbn='36'" _
                                                                                     & " and DataSubKoumokuID='0'")
            Dim dr_I As DataRow = Me.KyuyoM.Tables("info").NewRow
            ' Both conditions must hold. A paid-leave row that has a common item but is not in use
            ' is skipped and uses no number, whereas the other categories list their unused items
            ' under a numbered label.
            If KCommon_F.Length > 0 AndAlso kintai_row.KoumokuUseFlg Then
                dr_I.Item("KName") = "給与有休 " & kintai_row.KoumokuName
                dr_I.Item("Kjun") = yuukyu_cnt
                dr_I.Item("KKbn") = KCommon_F(0).Item("DataKoumokuKbn")
                dr_I.Item("KID") = KCommon_F(0).Item("DataKoumokuID")
                dr_I.Item("SubKID") = KCommon_F(0).Item("DataSubKoumokuID")
                ' This is the last category; after it, the info table holds every category in the
                ' order built above, each numbered from 1.
                dr_I.Item("KCode") = "③給有" & yuukyu_cnt
                yuukyu_cnt += 1
                dr_I.Item("KFlg") = "0"
                Me.KyuyoM.Tables("info").Rows.Add(dr_I)
            End If
        Next

    End Sub

#End Region

#End Region

End Class
