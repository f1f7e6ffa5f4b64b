' Fills empty bonus-calculation inputs on employee rows from comparison data for past months, and
' never overwrites an entered value except for the leave flag noted below. UpdateZeroHosei joins
' the zero-rate correction table to the past-month judgement data by SHAIN_NO and fills an empty
' ZERO_HOSEI_FLG. UpdateInputFlg adds a match on evaluation period and calculation count to copy
' the leave flag and its two remarks from the bonus calculation table. Both finish with
' AcceptChanges, so the filled values become the rows' original state.
Option Explicit On
Option Strict On
Imports Jalnorex.Ixvorio.Framework.DataAccess.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess.Util
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyShainShoyoShikyubiData
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "賞与計算に使用するメソッド"

#Region "0率補正の更新"

    ''' <summary>
    ''' 未入力データに比較対象データをセットする
    ''' </summary>
    ''' <param name="targetTable">設定するテーブル(更新対象)</param>
    ''' <param name="kakotsukiData">比較対象の過去月パラメータテーブルデータ</param>
    ''' <remarks></remarks>
    Private Sub UpdateZeroHosei(ByVal targetTable As DataTable, ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable)
        '更新対象0率フラグは　'1:査定期間満了退職者→2:査定期間在籍社員→3:賞与計算期間中途入退社者→4:上記以外対象者 'で値を保持
        Dim makusyuCheck As String

        'データテーブルの結合をおこない、入力されていなかった場合デフォルトの保証率を入力日付を
        '参照して適用する。（1.満了退職者
        '                   2.靭期間中退職者かつ対象年月の月の初日よりも前の入社で賞与計算期間中1日以上在籍している。
        '                   3.対象年月の月の初日よりも後の入社の社員で、入社月の翌月以降の社員で賞与計算期間でてない人。
        '                   4.その他（新入社員、賞与計算期間中の中退したが計算期間一日以上在籍の社員）
        Dim hoseiJoinValue = From hoseiRow As DataRow In targetTable _
                   Join kakotsukiRow In kakotsukiData _
                     On hoseiRow.Item("SHAIN_NO").ToString Equals kakotsukiRow.SHAIN_NO _
                   Select hoseiRow, kakotsukiRow

        ' Rows without a matching SHAIN_NO are left as they are; if several past-month rows share
        ' an employee number, the first pair fills the empty column and later pairs find it
        ' already set.
        For Each hoseiDr In hoseiJoinValue

            With hoseiDr.hoseiRow
                ' DirectCast does no conversion, so this column must hold a String here.
                makusyuCheck = DirectCast(.Item("MAKUSHU_ZERO_HOSEI_FLG"), String)

                ' An empty flag on a row marked "1" takes the past-month MAKUSHU_ZERO_HOSEI_FLG
                ' instead of the ordinary flag.
                If DBNull.Value.Equals(.Item("ZERO_HOSEI_FLG")) AndAlso (makusyuCheck.Equals("1")) Then
                    .Item("ZERO_HOSEI_FLG") = hoseiDr.kakotsukiRow.MAKUSHU_ZERO_HOSEI_FLG
                Else
                    ' Any other empty flag takes the past-month ZERO_HOSEI_FLG, and a flag that
                    ' was already entered is kept.
                    If DBNull.Value.Equals(.Item("ZERO_HOSEI_FLG")) Then
                        .Item("ZERO_HOSEI_FLG") = hoseiDr.kakotsukiRow.ZERO_HOSEI_FLG
                    End If
                End If
            End With
        Next
        ' Marks the filled values as unchanged, so a later row-state check does not treat them as
        ' user edits.
        targetTable.AcceptChanges()
    End Sub


#End Region

#Region "社員賞与支給日の入力済データの更新"

    ''' <summary>
    ''' 未入力のデータに比較対象の前月までのデータをセットする。
    ''' </summary>
    ''' <param name="shainShoyoShikyubiData">更新対象として呼び出し元から読み込み更新するデータ(更新対象)</param>
    ''' <param name="tekiyoDate">更新する条項</param>
    ''' <param name="kakotsukiData">比較対象の過去月パラメータテーブルデータ</param>
    ''' <param name="shoyoCalcData">Nullの場合賞与計算テーブル未計算</param>
    ''' <remarks></remarks>
    Private Sub UpdateInputFlg(ByVal shainShoyoShikyubiData As M_NkyShainShoyoShikyubiDataTable _
                               , ByVal tekiyoDate As String _
                               , ByVal kakotsukiData As C_NkyShoyoCalcHanteiDataTable _
                               , ByVal shoyoCalcData As T_NkyShoyoCalcDataTable)

        '更新対象休職フラグは、'1:賞与計算期間中満了退職者→2:賞与計算期間中途退職者→3:以降で判別'で値を保持
        Dim makusyuCheck As String
        ' Period bounds are compared as strings on their first seven characters, so tekiyoDate
        ' must use that same prefix format; the second join then needs employee, label code and
        ' calculation count to match together.
        Dim joinValue = From lavelRow In shainShoyoShikyubiData _
                   Join kakotsukiRow In kakotsukiData On lavelRow.SHAIN_NO Equals kakotsukiRow.SHAIN_NO _
                   Where kakotsukiRow.HYOKA_TERM_FROM.Substring(0, 7) <= tekiyoDate _
                      AndAlso kakotsukiRow.HYOKA_TERM_TO.Substring(0, 7) >= tekiyoDate _
                   Join shoyoCalcRow In shoyoCalcData _
                     On New With {Key .key1 = lavelRow.SHAIN_NO, Key .key2 = lavelRow.KIHON_LABEL_CODE _
                                      , Key .key3 = kakotsukiRow.KAKOTSUKI_CALC_KAISU} _
                                    Equals New With {Key .key1 = shoyoCalcRow.SHAIN_NO, Key .key2 = shoyoCalcRow.KIHON_LABEL_CODE _
                                      , Key .key3 = shoyoCalcRow.SHOYO_CALC_KAISU}

        For Each labelDr In joinValue

            With labelDr.lavelRow
                makusyuCheck = DirectCast(.Item("MAKUSHU_KYUSHOKU_FLG"), String)

                ' An empty leave flag is filled only when MAKUSHU_KYUSHOKU_FLG is "3"; otherwise
                ' it stays empty.
                If IsDBNull(.Item("KYUSHOKU_FLAG")) AndAlso (makusyuCheck.Equals("3")) Then
                    .Item("KYUSHOKU_FLAG") = labelDr.shoyoCalcRow.KYUSHOKU_FLAG
                ElseIf Not IsDBNull(labelDr.lavelRow.Item("KYUSHOKU_FLAG")) AndAlso _
                    Not LogicalBoolean.GetValue(DirectCast(labelDr.lavelRow.Item("KYUSHOKU_FLAG"), String)) Then
                    ' A flag that is already set but that LogicalBoolean.GetValue reads as false
                    ' is replaced by the calculated value.
                    .Item("KYUSHOKU_FLAG") = labelDr.shoyoCalcRow.KYUSHOKU_FLAG
                End If

                ' Each remark is copied only when it is empty.
                If IsDBNull(.Item("KYUSHOKU_BIKOU1")) Then
                    .Item("KYUSHOKU_BIKOU1") = labelDr.shoyoCalcRow.KYUSHOKU_BIKOU1
                End If

                If IsDBNull(.Item("KYUSHOKU_BIKOU2")) Then
                    .Item("KYUSHOKU_BIKOU2") = labelDr.shoyoCalcRow.KYUSHOKU_BIKOU2
                End If
            End With
        Next
        ' Commits the filled rows, so the caller receives them without pending changes.
        shainShoyoShikyubiData.AcceptChanges()
    End Sub

#End Region

#End Region

End Class
