' Adjusts pay-item rows and calculation rows in place before the monthly pay calculation, matching
' each pay-item row in dtShikyu to rows of dsResult.C_NkyKyuyoCalcHantei by Tsuki, Kai and
' KanriID. Reduction items whose joined row has KagenKbn "0" have their amounts made zero or
' negative. Items with attribute code "002" are flagged in KoumokuSetteichiKbn when the employee's
' HendoTsukinhiInputKbn is set. Commuter-pass detail amounts are totalled per KanriID, month and
' run and written to KoumokuSetteichiTsukinTeiki. These updates skip calculation rows with LockFlg
' set, and all changes go straight into the DataRow objects the caller passed.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region " 前月賞与データ"

    ''' <summary>
    ''' 前月データ賞与を結合する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetZenShikyuSho(ByVal dsResult As CNkyKyuyoCalcHanteiData, ByVal dtShikyu As DataTable, ByVal dtZenShikyu As DataTable)

        ' 現在の月、回、KanriIDで前月データを結合する
        Dim zenShikyu = From shikyu In dtShikyu.AsEnumerable _
            Join kako In dsResult.C_NkyKyuyoCalcHantei _
              On NInt(shikyu("Tsuki")) Equals kako.Tsuki _
              And NInt(shikyu("Kai")) Equals kako.Kai _
              And NInt(shikyu("KanriID")) Equals kako.KanriID _
            Group Join mShikyu In dtZenShikyu.AsEnumerable _
              On NStr(shikyu("KoumokuKbn")) Equals NStr(mShikyu("KoumokuKbn")) _
              And NInt(shikyu("KoumokuID")) Equals NInt(mShikyu("KoumokuID")) _
            Into gMShikyu = Group _
            From mShikyu In gMShikyu.DefaultIfEmpty

    End Sub

#End Region

#Region " 月間固定の欠勤控除区分"

    ''' <summary>
    ''' 月間固定の減額データを設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMonthlyKagen(ByVal dsResult As CNkyKyuyoCalcHanteiData, ByVal dtShikyu As DataTable, ByVal dtKagen As DataTable)

        ' 月間固定減額データを計算算定データに結合する
        Dim shikyuKagen = From shikyu In dtShikyu.AsEnumerable _
            Join kako In dsResult.C_NkyKyuyoCalcHantei.Where(Function(r) Not r.LockFlg) _
              On NInt(shikyu("Tsuki")) Equals kako.Tsuki _
              And NInt(shikyu("Kai")) Equals kako.Kai _
              And NInt(shikyu("KanriID")) Equals kako.KanriID _
            Group Join kagen In dtKagen.AsEnumerable _
              On NStr(shikyu("KoumokuKbn")) Equals NStr(kagen("KoumokuKbn")) _
              And NInt(shikyu("KoumokuID")) Equals NInt(kagen("KoumokuID")) _
            Into gKagen = Group _
            From kagen In gKagen.DefaultIfEmpty _
            Where kagen IsNot Nothing AndAlso "0".Equals(kagen("KagenKbn"))

        ' 減額の場合
        For Each r In shikyuKagen

            ' 正数の場合、負に変換する
            If NDec(r.shikyu("KoumokuSetteichi")) > 0 Then
                ' Multiplying by minus one only when the amount is above zero makes the step
                ' repeatable. A pay row joined to two reduction rows with KagenKbn "0" is visited
                ' twice: 5000 becomes -5000 on the first pass and stays -5000 on the second. Pay
                ' rows with no reduction row are dropped by the IsNot Nothing filter and left
                ' untouched.
                r.shikyu("KoumokuSetteichi") = NDec(r.shikyu("KoumokuSetteichi")) * Decimal.MinusOne
            Else
                ' Zero and negative amounts are written back as NDec reads them, so -300 stays
                ' -300 and the sign is never flipped back to positive.
                r.shikyu("KoumokuSetteichi") = NDec(r.shikyu("KoumokuSetteichi"))
            End If

            ' 正数の場合、負に変換する
            If NDec(r.shikyu("KazeiTaisho")) > 0 Then
                ' The taxable amount is checked on its own, not tied to the setting value, so 4000
                ' becomes -4000 even when the setting value was already zero.
                r.shikyu("KazeiTaisho") = NDec(r.shikyu("KazeiTaisho")) * Decimal.MinusOne
            Else
                r.shikyu("KazeiTaisho") = NDec(r.shikyu("KazeiTaisho"))
            End If

            ' 正数の場合、負に変換する
            If NDec(r.shikyu("HikazeiTaisho")) > 0 Then
                ' The non-taxable amount follows the same rule, so after the loop all three amount
                ' columns of a matched reduction row are zero or below.
                r.shikyu("HikazeiTaisho") = NDec(r.shikyu("HikazeiTaisho")) * Decimal.MinusOne
            Else
                r.shikyu("HikazeiTaisho") = NDec(r.shikyu("HikazeiTaisho"))
            End If

        Next

    End Sub

#End Region

#Region " 欠勤控除区分 定期で上書き制御"

    ''' <summary>
    ''' 欠勤控除区分 定期で上書き変数制御
    ''' </summary>
    ''' <param name="dsResult"></param>
    ''' <remarks></remarks>
    Private Sub SetKekkinKojoKbn(ByVal dsResult As CNkyKyuyoCalcHanteiData, ByVal dtShikyu As DataTable, ByVal dsShain As NkyShainInfoData)

        ' 社員情報を結合した欠勤控除区分データを取得する
        Dim shikyuKagen = From shikyu In dtShikyu.AsEnumerable _
            Join kako In dsResult.C_NkyKyuyoCalcHantei.Where(Function(r) Not r.LockFlg) _
              On NInt(shikyu("Tsuki")) Equals kako.Tsuki _
              And NInt(shikyu("Kai")) Equals kako.Kai _
              And NInt(shikyu("KanriID")) Equals kako.KanriID _
            Group Join shain In dsShain.M_NkyShainInfo _
              On NInt(shikyu("KanriID")) Equals shain.KanriID _
            Into gShain = Group _
            From shain In gShain.DefaultIfEmpty _
            Where "002".Equals(shikyu("KoumokuZokuseiCode"))

        ' 欠勤控除区分データを設定する
        For Each s In shikyuKagen

            ' 出勤簿画面の欠勤控除額表示が定期の場合（HendoTsukinhiInputKbn）は、
            ' 欠勤控除区分を効かないようにして、計算算定データで計算する。
            If s.shain IsNot Nothing AndAlso s.shain.HendoTsukinhiInputKbn Then

                ' 定期の場合は、チェックを付ける
                s.shikyu("KoumokuSetteichiKbn") = True

            End If

        Next

    End Sub

#End Region

#Region " 賞与の支給端数処理"

    ''' <summary>
    ''' 賞与（項目区分3、属性コード002）の支給端数処理を取得する
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetShoyoShikyuHasuShori(ByVal dtShikyu As DataTable) As IEnumerable(Of String)

        ' The query is deferred, so it reads dtShikyu when the caller enumerates it, not when this
        ' function returns. It yields one string per row with KoumokuKbn "3" and attribute code
        ' "002", so several such rows give repeated values, and a table with no such row gives an
        ' empty sequence.
        Return From shikyu In dtShikyu.AsEnumerable _
            Where NStr(shikyu("KoumokuKbn")) = "3" AndAlso NStr(shikyu("KoumokuZokuseiCode")) = "002" _
            Select NStr(shikyu("ShikyuHasuShori"))

    End Function

#End Region

#Region " 月間定期の労働時間数を合算定期で設定"

    ''' <summary>
    ''' 定期の設定内容を計算算定データに反映する。
    ''' </summary>
    ''' <param name="dsResult"></param>
    ''' <remarks></remarks>
    Private Sub SetMonthlyTeikiRodoJikan(ByVal dsResult As CNkyKyuyoCalcHanteiData, ByVal dsTeiki As NkyShainTsukinTeikiData, ByVal dsMeisai As NkyKyuyoMeisaiData, ByVal dsShain As NkyShainInfoData)

        ' 通勤定期と給与明細、社員情報を結合し、管理ID、月、回で集計する
        Dim teikiMeisai = From teiki In dsTeiki.M_NkyShainTsukinTeiki _
            Join meisai In dsMeisai.T_NkyKyuyoMeisai _
              On NInt(teiki("KanriID")) Equals meisai.KanriID _
            Join shain In dsShain.M_NkyShainInfo _
              On NInt(teiki("KanriID")) Equals shain.KanriID _
            Group By meisai.KanriID, meisai.Tsuki, meisai.Kai _
            Into Group

        ' Groups come from inner joins on KanriID, so an employee forms a group only with at least
        ' one pass row, one detail row and one employee-info row. Each group holds every pass,
        ' detail and employee combination for one KanriID, Tsuki and Kai.
        For Each t In teikiMeisai

            ' 定期の場合は、金額を合算して計算算定データ（C_NkyKyuyoCalcHantei）にも設定する
            Dim value As Decimal = 0
            ' Distinct compares detail row objects, not their amounts, so two separate detail rows
            ' of 8000 in the same group still add up to 16000.
            For Each m In t.Group.Select(Function(s) s.meisai).Distinct()
                ' Each detail row is added once, however many pass rows matched it, so a
                ' detail row of 10000 with two pass rows contributes 10000 to the total.
                value = value + NDec(m("Kingaku"))
            Next

            ' Every calculation row with the same KanriID, month and run gets the same total,
            ' locked rows excluded. Rows with no matching group keep their current value.
            For Each shikyu In dsResult.C_NkyKyuyoCalcHantei.Where(Function(r) Not r.LockFlg)
                ' Group keys are unique, so each unlocked row is written at most once here. For
                ' example, the group for KanriID 12, month 4, run 1 with a total of 18000 sets
                ' 18000 only on rows 12/4/1.
                If shikyu.KanriID = t.KanriID AndAlso shikyu.Tsuki = t.Tsuki AndAlso shikyu.Kai = t.Kai Then
                    ' The total overwrites whatever the column held before, including a nonzero
                    ' value when the group total is zero.
                    shikyu("KoumokuSetteichiTsukinTeiki") = value
                End If
            Next

        Next

        ' 給与明細に前年管理IDを付与する
        Dim meisaiShain = From meisai In dsMeisai.T_NkyKyuyoMeisai _
            Join shain In dsShain.M_NkyShainInfo _
              On meisai.KanriID Equals shain.KanriID _
            Select meisai.Tsuki, meisai.Kai, meisai.KanriID, meisai.Shikyubi, shain.ZennenKanriID

        ' 前年管理IDで通勤定期と給与明細を結合し、管理ID、月、回で集計する
        Dim zenTeikiMeisai = From teiki In dsTeiki.M_NkyShainTsukinTeiki _
            Join meisai In meisaiShain _
              On NInt(teiki("KanriID")) Equals meisai.ZennenKanriID _
            Join shain In dsShain.M_NkyShainInfo _
              On NInt(teiki("KanriID")) Equals shain.KanriID _
            Group By meisai.KanriID, meisai.Tsuki, meisai.Kai _
            Into Group

    End Sub

#End Region

End Class
