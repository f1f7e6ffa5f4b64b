' Builds the default settings rows for one client in two typed datasets: output-style settings and
' the cash-denomination master. Each function declares a fixed table of strings and loops over it,
' creating one row per table entry. Every row is stamped with the office ID and the client's
' internal ID from the user context, an open start/end date range, and the updating user and
' current time. Rows are only added to the dataset passed in and returned, so the caller must save
' them.
Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

#Region "出力様式データ作成"

    ''' <summary>
    ''' 出力様式データを作成する
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function CreateOutputStyle(ByVal usercontext As UserContextData _
        , ByVal ds As NkyOutputStyleData) As NkyOutputStyleData

        ' The result selects which default table is used, and only the values "0" and "1" assign
        ' one. The two tables are identical except for the value in code 019.
        Dim Kani_Yoshiki_Kbn As String = GetKaniYoshikiKbn(usercontext)
        Dim Setsteidata(,) As String

        Dim row As NkyOutputStyleData.M_NkyOutputStyleRow

        If Kani_Yoshiki_Kbn.Equals("0") Then          '給与計算区分が「0」のときの対応
            ' The bounds (29, 4) are upper indexes, so the table is 30 rows by 5 columns. The loop
            ' below reads the columns as style type, style code, name, division value and style
            ' value. Column 4 is Nothing in every row, so each new row gets a null
            ' OutputStyleValue.
            Setsteidata = New String(29, 4) {
                {"1", "001", "明細タイプ", "2", Nothing},
                {"1", "002", "金種表出力フラグ", "0", Nothing},
                {"1", "003", "単価出力フラグ", "1", Nothing},
                {"1", "004", "累計額印刷フラグ", "1", Nothing},
                {"1", "005", "給与明細コメント", Nothing, Nothing},
                {"1", "006", "賞与明細コメント", Nothing, Nothing},
                {"1", "007", "給賞与ＦＢ改行フラグ", "1", Nothing},
                {"1", "008", "給賞与ＦＢ終端フラグ", "1", Nothing},
                {"1", "009", "集計単位", "4", Nothing},
                {"1", "010", "集計項目出力フラグ", "0", Nothing},
                {"1", "011", "集計改ページフラグ", "1", Nothing},
                {"1", "012", "合計行網掛けフラグ", "1", Nothing},
                {"2", "013", "算定に月変を含める", "0", Nothing},
                {"2", "014", "出力順序に事業所を含める", "1", Nothing},
                {"2", "015", "記名押印欄に顧問先名を出力する", "1", Nothing},
                {"1", "016", "住民税ＦＢ改行フラグ", "1", Nothing},
                {"1", "017", "住民税ＦＢ終端フラグ", "1", Nothing},
                {"1", "018", "ＦＢ出力先パス設定", Nothing, Nothing},
                {"1", "019", "給与一覧・賃金台帳様式", "0", Nothing},
                {"1", "020", "支払者名称", "0", Nothing},
                {"2", "021", "決定後の標準報酬月額を出力する", "0", Nothing},
                {"2", "022", "支給の無い社員も含める", "0", Nothing},
                {"1", "023", "賞与支給回・名称の出力", "0", Nothing},
                {"2", "024", "資格取得届（組合管掌健保用）出力様式  ", "1", Nothing},
                {"2", "025", "基礎年金番号を出力する", "0", Nothing},
                {"1", "026", "役職名の出力", "1", Nothing},
                {"1", "027", "部課名の出力", "1", Nothing},
                {"1", "028", "敬称の出力", "1", Nothing},
                {"1", "029", "個人別コメント付", "0", Nothing},
                {"1", "030", "１人に１人分", "0", Nothing}
            }

        ElseIf Kani_Yoshiki_Kbn.Equals("1") Then          '給与計算区分が「1」のときの対応

            ' This table differs from the "0" table only at code 019, where the division is "1"
            ' instead of "0".
            Setsteidata = New String(29, 4) {
                {"1", "001", "明細タイプ", "2", Nothing},
                {"1", "002", "金種表出力フラグ", "0", Nothing},
                {"1", "003", "単価出力フラグ", "1", Nothing},
                {"1", "004", "累計額印刷フラグ", "1", Nothing},
                {"1", "005", "給与明細コメント", Nothing, Nothing},
                {"1", "006", "賞与明細コメント", Nothing, Nothing},
                {"1", "007", "給賞与ＦＢ改行フラグ", "1", Nothing},
                {"1", "008", "給賞与ＦＢ終端フラグ", "1", Nothing},
                {"1", "009", "集計単位", "4", Nothing},
                {"1", "010", "集計項目出力フラグ", "0", Nothing},
                {"1", "011", "集計改ページフラグ", "1", Nothing},
                {"1", "012", "合計行網掛けフラグ", "1", Nothing},
                {"2", "013", "算定に月変を含める", "0", Nothing},
                {"2", "014", "出力順序に事業所を含める", "1", Nothing},
                {"2", "015", "記名押印欄に顧問先名を出力する", "1", Nothing},
                {"1", "016", "住民税ＦＢ改行フラグ", "1", Nothing},
                {"1", "017", "住民税ＦＢ終端フラグ", "1", Nothing},
                {"1", "018", "ＦＢ出力先パス設定", Nothing, Nothing},
                {"1", "019", "給与一覧・賃金台帳様式", "1", Nothing},
                {"1", "020", "支払者名称", "0", Nothing},
                {"2", "021", "決定後の標準報酬月額を出力する", "0", Nothing},
                {"2", "022", "支給の無い社員も含める", "0", Nothing},
                {"1", "023", "賞与支給回・名称の出力", "0", Nothing},
                {"2", "024", "資格取得届（組合管掌健保用）出力様式  ", "1", Nothing},
                {"2", "025", "基礎年金番号を出力する", "0", Nothing},
                {"1", "026", "役職名の出力", "1", Nothing},
                {"1", "027", "部課名の出力", "1", Nothing},
                {"1", "028", "敬称の出力", "1", Nothing},
                {"1", "029", "個人別コメント付", "0", Nothing},
                {"1", "030", "１人に１人分", "0", Nothing}
            }

        End If


        ' GetLength(0) returns the first dimension's length, 30, so i runs from 0 to 29 with one
        ' row per entry.
        For i As Integer = 0 To Setsteidata.GetLength(0) - 1


            ' NewM_NkyOutputStyleRow builds a row with the table's schema, but the row is not part
            ' of the table until AddM_NkyOutputStyleRow below.
            row = ds.M_NkyOutputStyle.NewM_NkyOutputStyleRow
            row.JimushoID = usercontext.JimushoID
            row.NaibuID = usercontext.Komonsaki.NaibuID
            row.OutputStyleType = Setsteidata(i, 0)
            row.OutputStyleCode = Setsteidata(i, 1)
            ' The range "00000000" to "99999999" encloses any eight-digit date, so the setting has
            ' no effective start or end.
            row.StartYmd = "00000000"
            row.EndYmd = "99999999"

            'Null対応
            If Setsteidata(i, 2) Is Nothing Then

                ' Null entries are written with the typed null setter instead of assigning Nothing
                ' to the column property.
                row.SetOutputStyleNameNull()
            Else
                row.OutputStyleName = Setsteidata(i, 2)
            End If

            ' For example, code 005 has Nothing in column 3, so its OutputStyleKbn is set null.
            ' Code 001 takes "2".
            If Setsteidata(i, 3) Is Nothing Then

                row.SetOutputStyleKbnNull()
            Else
                row.OutputStyleKbn = Setsteidata(i, 3)
            End If

            If Setsteidata(i, 4) Is Nothing Then

                row.SetOutputStyleValueNull()
            Else
                row.OutputStyleValue = Setsteidata(i, 4)
            End If

            row.LastUpdateUserID = usercontext.User.UserID
            ' Date.Now is read again for each row, so rows added in one call can carry slightly
            ' different timestamps.
            row.LastUpdateTime = Date.Now
            ds.M_NkyOutputStyle.AddM_NkyOutputStyleRow(row)

        Next
        ' Returns the same dataset instance it received, now holding the 30 added rows.
        Return ds
    End Function

#End Region

#Region "金種マスターデータ作成"

    ''' <summary>
    ''' 金種マスターデータにレコードを作成する。
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function CreateKinshu(ByVal usercontext As UserContextData _
                                 , ByVal ds As NkyKinshuData) As NkyKinshuData

        ' 金種マスター． 金種・有効フラグデフォルト値
        ' 10000円   ： 1
        '  5000円   ： 1
        '  2000円   ： 0
        '  1000円   ： 1
        '   500円   ： 1
        '   100円   ： 1
        '    50円   ： 1
        '    10円   ： 1
        '     5円   ： 1
        '     1円   ： 1

        Dim rowdefault(,) As String = {{"1", "10000", "True"},
                                       {"2", "5000", "True"},
                                       {"3", "2000", "False"},
                                       {"4", "1000", "True"},
                                       {"5", "500", "True"},
                                       {"6", "100", "True"},
                                       {"7", "50", "True"},
                                       {"8", "10", "True"},
                                       {"9", "5", "True"},
                                       {"10", "1", "True"}}
        Dim row As NkyKinshuData.M_NkyKinshuRow
        ' The table has 10 entries, one for each denomination from 10000 down to 1 yen.
        For cri As Integer = 0 To rowdefault.GetLength(0) - 1
            row = ds.M_NkyKinshu.NewM_NkyKinshuRow

            row.JimushoID = usercontext.JimushoID
            row.NaibuID = usercontext.Komonsaki.NaibuID
            ' IDs "1" to "10" are parsed to integers, so a lower ID means a larger denomination.
            ' For example, ID 1 is 10000 and ID 10 is 1.
            row.KinshuID = Integer.Parse(rowdefault(cri, 0))

            row.StartYmd = "00000000"
            row.EndYmd = "99999999"

            ' No entry in the table is Nothing, so this branch and the KinshuUseFlg null branch
            ' are not reached with the current defaults.
            If rowdefault(cri, 1) Is Nothing Then
                row.SetKinshuNull()
            Else
                ' Decimal.Parse turns "10000" into 10000D. It throws on text that is not numeric,
                ' so new table entries must be plain digits.
                row.Kinshu = Decimal.Parse(rowdefault(cri, 1))
            End If

            If rowdefault(cri, 2) Is Nothing Then

                row.SetKinshuUseFlgNull()
            Else
                ' Boolean.Parse accepts "True" or "False" in any letter case. Only the 2000-yen
                ' entry yields False, so that denomination starts disabled.
                row.KinshuUseFlg = Boolean.Parse(rowdefault(cri, 2))
            End If

            row.LastUpdateUserID = usercontext.User.UserID
            row.LastUpdateTime = Date.Now
            ds.M_NkyKinshu.AddM_NkyKinshuRow(row)

        Next

        ' Returns the dataset passed in, with 10 denomination rows added but not yet saved.
        Return ds

    End Function


#End Region

End Class
