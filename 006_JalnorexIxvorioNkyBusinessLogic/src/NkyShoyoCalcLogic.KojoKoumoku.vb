' Copies settings from employee bonus deduction master rows into the bonus calculation deduction
' table. Both methods take the same four inputs and pick target rows the same way. A target row is
' kept only when it matches a judgement row on employee, payment date and deduction year, and that
' judgement row has all three Setter flags true. The target row is then matched to master rows
' that are in effect on the processing date, by employee, account code, sub-account code,
' settlement code and deduction year. After the copy, each method calls AcceptChanges, so the
' edited rows end up unchanged rather than modified.
Option Strict On
Option Explicit On

#Region " Imports "

Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Common.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

#End Region

''' <summary>
''' 賞与支給計算ロジック
''' </summary>
Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 賞与計算控除データの控除項目計算区分を更新します。
    ''' </summary>
    ''' <param name="calcKojoData">賞与計算控除データ</param>
    ''' <param name="tekiyoDate">処理日付</param>
    ''' <param name="kakotsukiData">計算過去月データ</param>
    ''' <param name="shainKojoData">社員賞与控除データ</param>
    Private Sub UpdateKojoKoumokuKeisanKbn( _
        ByVal calcKojoData As NkyShoyoCalcKojoData.T_NkyShoyoCalcKojoDataTable, _
        ByVal tekiyoDate As String, _
        ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
        ByVal shainKojoData As NkyShainShoyoKojoData.M_NkyShainShoyoKojoDataTable)

        ' The master filter compares dates as text, so a row counts as in effect from KaishiYMD
        ' inclusive up to HaishiYMD exclusive, or indefinitely when HaishiYMD is empty. A
        ' HaishiYMD equal to tekiyoDate excludes the row. The group join with DefaultIfEmpty keeps
        ' target rows with no matching master, giving mst as Nothing. A target row appears once
        ' per matching judgement and master pair.
        Dim kojoData = From tar In calcKojoData _
                       Let shainNo = CInt(tar("ShainNo")) _
                       Let shoyoShikyuYMD = CInt(tar("ShoyoShikyuYMD")) _
                       Let kojoNendo = CInt(tar("KojoNendo")) _
                       Join rot In _
                           (From dep In kakotsukiData _
                            Where dep.TouroKeisanKeisoSetterUmu = True AndAlso dep.TouroKeisanUnsoSetterUmu = True AndAlso dep.TouroKeisanSeikyuSetterUmu = True) _
                       On shainNo Equals rot.ShainNo _
                       And shoyoShikyuYMD Equals rot.ShoyoShikyuYMD _
                       And kojoNendo Equals rot.KojoNendo _
                       Group Join kojo In _
                           (From m In shainKojoData _
                            Where CStr(m("KaishiYMD")) <= tekiyoDate _
                            AndAlso (CStr(m("HaishiYMD")) > tekiyoDate Or CStr(m("HaishiYMD")) = String.Empty)) _
                       On shainNo Equals CInt(kojo("ShainNo")) _
                       And CInt(tar("KanjoKamokuCode")) Equals CInt(kojo("KanjoKamokuCode")) _
                       And CInt(tar("HojoKamokuCode")) Equals CInt(kojo("HojoKamokuCode")) _
                       And CStr(tar("SeisanKamokuCode")) Equals CStr(kojo("SeisanKamokuCode")) _
                       And kojoNendo Equals CInt(kojo("CalcKojoNendo")) _
                       Into mstGroup = Group _
                       From mst In mstGroup.DefaultIfEmpty()

        ' ToList runs the whole query before any row is edited, so the updates cannot disturb the
        ' enumeration. When a row appears more than once, the last assignment wins.
        kojoData.ToList().ForEach(Sub(ent)
                                      '更新
                                      If ent.mst IsNot Nothing Then
                                          ' When no master row matched, KojoKoumokuKeisanKbn keeps
                                          ' its current value.
                                          ent.tar("KojoKoumokuKeisanKbn") = ent.mst("ShukeiHohoKbn")
                                      End If
                                      ' EndEdit is called for every joined row, including those
                                      ' left unchanged. The AcceptChanges that follows then clears
                                      ' the rows' modified state.
                                      ent.tar.EndEdit()
                                  End Sub)
        'applyExの代わり
        calcKojoData.AcceptChanges()

    End Sub

    ''' <summary>
    ''' 社員賞与控除設定値をデータテーブルへ反映します。
    ''' </summary>
    ''' <param name="calcKojoData">賞与計算控除データ</param>
    ''' <param name="tekiyoDate">処理日付</param>
    ''' <param name="kakotsukiData">計算過去月データ</param>
    ''' <param name="shainKojoData">社員賞与控除データ</param>
    Private Sub UpdateKomokuSetteiShainShoyoKojo( _
        ByVal calcKojoData As NkyShoyoCalcKojoData.T_NkyShoyoCalcKojoDataTable, _
        ByVal tekiyoDate As String, _
        ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable, _
        ByVal shainKojoData As NkyShainShoyoKojoData.M_NkyShainShoyoKojoDataTable)

        ' Here both joins are inner joins, so target rows without an effective master row are left
        ' untouched. Masters with a null KeisanKamokuCode1 are filtered out so that DBNull is
        ' never copied over an existing value.
        Dim kojoData = From tar In calcKojoData _
                       Let shainNo = CInt(tar("ShainNo")) _
                       Let shoyoShikyuYMD = CInt(tar("ShoyoShikyuYMD")) _
                       Let kojoNendo = CInt(tar("KojoNendo")) _
                       Join rot In _
                           (From dep In kakotsukiData _
                            Where dep.TouroKeisanKeisoSetterUmu = True AndAlso dep.TouroKeisanUnsoSetterUmu = True AndAlso dep.TouroKeisanSeikyuSetterUmu = True) _
                       On shainNo Equals rot.ShainNo _
                       And shoyoShikyuYMD Equals rot.ShoyoShikyuYMD _
                       And kojoNendo Equals rot.KojoNendo _
                       Join mst In _
                           (From m In shainKojoData _
                            Where CStr(m("KaishiYMD")) <= tekiyoDate _
                            AndAlso (CStr(m("HaishiYMD")) > tekiyoDate Or CStr(m("HaishiYMD")) = String.Empty)) _
                       On shainNo Equals CInt(mst("ShainNo")) _
                       And CInt(tar("KanjoKamokuCode")) Equals CInt(mst("KanjoKamokuCode")) _
                       And CInt(tar("HojoKamokuCode")) Equals CInt(mst("HojoKamokuCode")) _
                       And CStr(tar("SeisanKamokuCode")) Equals CStr(mst("SeisanKamokuCode")) _
                       And kojoNendo Equals CInt(mst("CalcKojoNendo")) _
                       Where Not mst.IsNull("KeisanKamokuCode1")

        ' As above, the results are materialized first, and duplicate matches leave the last
        ' master's code in place.
        kojoData.ToList().ForEach(Sub(ent)
                                      '更新
                                      ent.tar("KeisanKamokuCode1") = ent.mst("KeisanKamokuCode1")
                                      ' Commits the row edit. AcceptChanges afterwards marks the
                                      ' change as accepted, so a later adapter update would not
                                      ' treat these rows as modified.
                                      ent.tar.EndEdit()
                                  End Sub)

        'applyExの代わり
        calcKojoData.AcceptChanges()

    End Sub

End Class
