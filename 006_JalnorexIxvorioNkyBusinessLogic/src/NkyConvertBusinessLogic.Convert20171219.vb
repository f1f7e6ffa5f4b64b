' Migrates one loaded NKY dataset in place to the 20171219 layout and returns the same DataSet. It
' resets the withholding and payment-slip settings on the single basic-info row, and resets flags
' on employee, spouse and dependent rows. It recomputes the combined dependent count for one class
' of dependent-count rows and adds one withholding row for each employee who has not retired in
' the current system month. It then inserts any missing data-item and output-style master rows and
' stamps UpdateVersion. Finally it registers every touched table in the shared ConvertedTable
' dictionary, which marks tables for merging.
Option Explicit On
Option Strict Off
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyConvertBusinessLogic
    Inherits BusinessLogicBase

#Region "privateメンバー"

#End Region

    '==================================================================================================
    ' 2017/12/19
    '==================================================================================================
    Private Function Convert20171219(userContext As UserContextData, ds As DataSet) As DataSet

        ' Filter template for DataTable.Select: the category is quoted as text and the two IDs are
        ' unquoted numbers. For example, {"01", 35, 0} formats to "DataKoumokuKbn = '01' AND
        ' DataKoumokuID =35 AND DataSubKoumokuID = 0".
        Dim PrimaryKey2 As String = "DataKoumokuKbn = '{0}' AND DataKoumokuID ={1} AND DataSubKoumokuID = {2}"
        ' Both output-style key parts are quoted, so they match as text, for example
        ' OutputStyleType = '1' AND OutputStyleCode = '026'.
        Dim PrimaryKey3 As String = "OutputStyleType = '{0}' AND OutputStyleCode = '{1}'"

        ' Each entry is {OutputStyleType, OutputStyleCode, OutputStyleName, OutputStyleKbn},
        ' matching the insert loop below.
        Dim NewRecordGensen As New List(Of String())
        ' Each entry is {DataKoumokuKbn, DataKoumokuID, DataSubKoumokuID, name, source table,
        ' source column, update flag, HyojiJunjo}, read by index in the insert loop.
        Dim DefaultRecord As New List(Of Object())
        ' KanriIDs of the employees who get a new M_NkyGensen row.
        Dim HassoTaishoGensen As New List(Of Integer)
        Dim dr As DataRow

        ' Only row 0 is written, so M_NkyBasicInfo must hold at least one row; Rows(0) throws on
        ' an empty table.
        With ds.Tables("M_NkyBasicInfo").Rows(0)
            .Item("GensenHokokuKbn") = "0"
            .Item("GensenShiharaiKafusokuKbn") = "0"
            .Item("GensenOutputJunKbn") = "0"
            .Item("GensenJukyushaNumberKbn") = "1"
            .Item("GensenMuShikyuOutputKbn") = "0"
            .Item("GensenFuyoKomokuOutputKbn") = "1"
            .Item("GensenNameInyoKbn") = "0"
            .Item("GensenAddressInyoKbn") = "0"
            .Item("NofushoKbn") = "0"
            .Item("NofushoEntryKikan") = "0"
            .Item("NofushoZeimushoNameKbn") = False
            .Item("NofushoNumberKbn") = False
            .Item("NofushoNumberMaitsuki") = 32309
            .Item("NofushoNumberTokurei") = 32399
            .Item("NofushoAddress1Kbn") = False
            .Item("NofushoAddress2Kbn") = False
            .Item("NofushoNameKbn") = False
            .Item("NofushoZipcodeKbn") = False
            .Item("NofushoTelKbn") = False
            .Item("NofushoInyoDataKbn") = "0"
            .Item("NofushoInyoDataAddressKbn") = "0"
            .Item("NofushoMiseisanGakuKbn") = False
            .Item("NofushoColorKbn") = "0"
            .Item("NofushoZeroKbn") = True
        End With

        ' Resets the year-end calculation flags on every employee before the spouse check below
        ' sets NenchoHaiKojoKbn.
        For Each dr In ds.Tables("M_NkyShainInfo").Rows
            dr("NenchoCalcKbn") = "0"
            dr("NenchoCalcResultKbn") = False
            dr("KisetsuHiyatoiKbn") = "0"

            '2017/6/5 年調対象配偶者を分離
            If ds.Tables("M_NkyShainHaigusha").AsEnumerable.Where(Function(x) x("KanriID").ToString = dr("KanriID").ToString And x("HaiKubunKanri").ToString = "1").Any = True Then
                ' Set to "1" when any spouse row for the same KanriID has HaiKubunKanri "1". Both
                ' sides are compared as strings, so numeric and text KanriID columns still match.
                dr("NenchoHaiKojoKbn") = "1"
            Else
                dr("NenchoHaiKojoKbn") = "0"
            End If
            dr("NenchoHaiKojoKbnResult") = "0"
        Next dr

        ' Every spouse row gets the overseas-dependent flag cleared; this column is also
        ' registered as data item 02/38/0 below.
        For Each dr In ds.Tables("M_NkyShainHaigusha").Rows
            dr("HaiKokugaiFuyoKbn") = False
        Next dr

        ' Dependents use a string "0" for the matching overseas flag, while spouses use Boolean
        ' False.
        For Each dr In ds.Tables("M_NkyShainFuyosha").Rows
            dr("FuyoKokugaiFuyoKbn") = "0"
        Next


        Dim FuyoTotal As Integer = 0
        ' Only dependent-count rows whose GenzeifutanSeiryuKbnKanri is "2" are recomputed; all
        ' others keep their GensenFuyosu.
        For Each dr In ds.Tables("M_NkyShainFuyoNinzu").AsEnumerable.Where(Function(f) (f("GenzeifutanSeiryuKbnKanri").ToString) = "2")
            ' Reset for each row so that totals do not carry over between employees.
            FuyoTotal = 0
            ' FirstOrDefault yields 0 when no employee row matches. The matched FuyoTotal is cast
            ' directly, so it must not be DBNull, unlike the NullReplace-guarded columns two lines
            ' down.
            FuyoTotal += ds.Tables("M_NkyShainInfo").AsEnumerable.Where(Function(s) s("KanriID").ToString = dr("KanriID").ToString).Select(Function(x) CType(x("FuyoTotal"), Integer)).FirstOrDefault   '自身の控除人数
            FuyoTotal += ds.Tables("M_NkyShainHaigusha").AsEnumerable.Where(Function(s) s("KanriID").ToString = dr("KanriID").ToString).Select(Function(y) CType(y("FuyoTotal"), Integer)).FirstOrDefault   '配偶者分を加える
            ' Example: employee 2 plus spouse 1 plus FuyoTotal 3, FuyoShogaiTotal 1 and
            ' FuyoShogaiDotokuSu null (0) gives 7.
            FuyoTotal += NullReplace.NInt(dr("FuyoTotal")) + NullReplace.NInt(dr("FuyoShogaiTotal")) + NullReplace.NInt(dr("FuyoShogaiDotokuSu"))   '扶養人数を加える
            ' Caps the count at two digits: a sum of 100 or more, for example 60 + 30 + 10, is
            ' stored as 99.
            If FuyoTotal >= 100 Then FuyoTotal = 99
            dr("GensenFuyosu") = FuyoTotal
        Next


        'マスタ削除対象外の値を一旦全てリストに保存する
        HassoTaishoGensen = ds.Tables("M_NkyShainInfo").AsEnumerable.Where(Function(s) If(IsDBNull(s("TaishokuYmd")), "", CDate(s("TaishokuYmd")).ToString("yyyyMM")) <> userContext.SysDate.Substring(0, 6)).Select(Function(x) CType(x("KanriID"), Integer)).ToList

        '控除組数分だけ、源泉データのレコードを発生させる
        For Each kanriID As Integer In HassoTaishoGensen
            ' One withholding row is added for each KanriID in HassoTaishoGensen. Employees whose
            ' TaishokuYmd falls in the same year-month as SysDate are left out; those without a
            ' TaishokuYmd are kept.
            dr = ds.Tables("M_NkyGensen").NewRow
            ' New rows are scoped to the office and client from userContext, the same scoping the
            ' master inserts below use.
            dr("JimushoID") = userContext.JimushoID
            dr("NaibuID") = userContext.Komonsaki.NaibuID

            dr("KanriID") = kanriID

            dr("ShubetsuOver") = "　給　料"
            dr("ShubetsuUnder") = "　賞　与"

            dr("ShiharaiKingakuKbn") = False            '金額を依頼から支払額に変える資料区分追加
            dr("KojoTaishoHaigushaUmu") = "0"           '控除対象配偶者区分オプションリストを作成
            dr("NenshoSuKbn") = False                   '年少者数出力区分
            dr("ShogaiTokubetsuSuUchiKbn") = False      '障害特別者数うち別居者出力
            dr("ShogaiTokubetsuSuKbn") = False          '障害特別者数出力区分
            dr("ShogaiOtherSuKbn") = False              '障害その他者数出力区分
            dr("HiKyojushaSuKbn") = False               '非居住者数出力区分
            dr("ShakaiHokenryoUchiKbn") = False         '社会保険料内書き出力区分
            dr("ShakaiHokenryoKbn") = False             '社会保険料出力区分追加
            dr("TekiyoKbn") = False                     '適用金額の出力

            '2017/7/19　住宅借入金特別控除適用数のデフォルト値変更(0と1,2,3の適用可能性を考慮)
            dr("JutakuKariireKinTokubetsuKojoTekiyoSuKbn") = False       '住宅借入金特別控除可能数として適用数選択に変更

            dr("JutakuKariireKinTokuteiKbn1") = False
            dr("JutakuKariireKinTokuteiKbn2") = False
            dr("HaiKokugaiFuyoKbn") = False             '配偶者国外居住出力区分追加 20131126対応
            dr("MiseinenKbn") = False                   '未成年者出力区分               2016/7/12
            dr("ForeignKbn") = False                    '非居住者区分                   2016/7/12
            dr("ShiboTaishokuKbn") = False              '死亡退職                       2016/7/12
            dr("SaigaishaKbn") = False                  '災害者                         2016/7/12
            dr("ShushokuKbn") = False                   '就職している者                 2016/7/12
            dr("TaishokuKbn") = False                   '退職する者                     2016/7/12
            dr("PrtGakuseiKbn") = False                 '学生マーク追加                 2016/12/22
            dr("PrtKafuKbn") = "0"
            ' The new row is added in the Added state with the option flags off; the caller sees
            ' it when ds is returned.
            ds.Tables("M_NkyGensen").Rows.Add(dr)
        Next

        ' Ensures that the data-item master has the furigana, overseas-residence and
        ' seasonal-day-labour entries; HyojiJunjo sets their display order.
        DefaultRecord.Add(New Object() {"01", 35, 0, "集い利用者ID", "M_NkyShainInfo", "TsudoiRiyoshaID", True, 58})
        DefaultRecord.Add(New Object() {"02", 36, 0, "配偶者氏名フリガナ", "M_NkyShainHaigusha", "HaiNameFurigana", True, 117})
        DefaultRecord.Add(New Object() {"02", 37, 1, "扶養者１氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 118})
        'Add Start 2015/09/18 総額表
        DefaultRecord.Add(New Object() {"02", 37, 2, "扶養者２氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 119})
        DefaultRecord.Add(New Object() {"02", 37, 3, "扶養者３氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 120})
        DefaultRecord.Add(New Object() {"02", 37, 4, "扶養者４氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 121})
        DefaultRecord.Add(New Object() {"02", 37, 5, "扶養者５氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 122})
        DefaultRecord.Add(New Object() {"02", 37, 6, "扶養者６氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 123})
        DefaultRecord.Add(New Object() {"02", 37, 7, "扶養者７氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 124})
        DefaultRecord.Add(New Object() {"02", 37, 8, "扶養者８氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 125})
        DefaultRecord.Add(New Object() {"02", 37, 9, "扶養者９氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 126})
        DefaultRecord.Add(New Object() {"02", 37, 10, "扶養者１０氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", True, 127})
        'Add End 2015/09/18 総額表

        DefaultRecord.Add(New Object() {"02", 38, 0, "配偶者国外居住", "M_NkyShainHaigusha", "HaiKokugaiFuyoKbn", True, 128})              '2017/4/10 39→38
        ' Dependents 1 to 10 share DataKoumokuID 39 and are told apart by DataSubKoumokuID 1 to
        ' 10.
        DefaultRecord.Add(New Object() {"02", 39, 1, "扶養者１国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 129})            '2017/4/10 41→39
        DefaultRecord.Add(New Object() {"02", 39, 2, "扶養者２国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 130})
        DefaultRecord.Add(New Object() {"02", 39, 3, "扶養者３国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 131})
        DefaultRecord.Add(New Object() {"02", 39, 4, "扶養者４国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 132})
        DefaultRecord.Add(New Object() {"02", 39, 5, "扶養者５国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 133})
        DefaultRecord.Add(New Object() {"02", 39, 6, "扶養者６国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 134})
        DefaultRecord.Add(New Object() {"02", 39, 7, "扶養者７国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 135})
        DefaultRecord.Add(New Object() {"02", 39, 8, "扶養者８国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 136})
        DefaultRecord.Add(New Object() {"02", 39, 9, "扶養者９国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 137})
        DefaultRecord.Add(New Object() {"02", 39, 10, "扶養者１０国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", True, 138})
        ' Registers KisetsuHiyatoiKbn, the employee column reset to "0" above, as item 04/20.
        DefaultRecord.Add(New Object() {"04", 20, 0, "季節日雇区分", "M_NkyShainInfo", "KisetsuHiyatoiKbn", True, 20})

        ' A row is inserted only when none matches the three-part key, so rerunning the conversion
        ' adds no duplicates and leaves existing rows untouched.
        For Each defRec As Object() In DefaultRecord
            '		  マスタ側にデフォルト値の登録がない場合、デフォルト値を登録する
            If ds.Tables("M_NkyDataKoumoku").Select(String.Format(PrimaryKey2, defRec(0), defRec(1), defRec(2))).Length = 0 Then
                ' The fields are copied by position from the defRec array; changing the array
                ' layout above means changing these indexes.
                dr = ds.Tables("M_NkyDataKoumoku").NewRow
                dr("JimushoID") = userContext.JimushoID
                dr("NaibuID") = userContext.Komonsaki.NaibuID
                dr("DataKoumokuKbn") = defRec(0)
                dr("DataKoumokuID") = defRec(1)
                dr("DataSubKoumokuID") = defRec(2)
                ' "00000000" to "99999999" gives the row a validity range with no start or end
                ' limit.
                dr("StartYmd") = "00000000"
                dr("EndYmd") = "99999999"
                dr("DataKoumokuName") = defRec(3)
                dr("DataKoumokuTable") = defRec(4)
                dr("DataKoumokuColumn") = defRec(5)
                dr("DataKoumokuUpdateFlg") = defRec(6)
                dr("HyojiJunjo") = defRec(7)
                ds.Tables("M_NkyDataKoumoku").Rows.Add(dr)
            End If
        Next

        'V2.0.0 AddSta 2017/02/08
        dr = ds.Tables("M_NkyDataKoumoku").AsEnumerable.Where(Function(f) f("DataKoumokuKbn").ToString = "29" And NullReplace.NInt(f("DataKoumokuID")) = 9).FirstOrDefault
        ' The lookup ignores DataSubKoumokuID and takes only the first row with category 29 and ID
        ' 9; when none exists, nothing is renamed.
        If dr IsNot Nothing Then
            dr("DataKoumokuName") = "源泉控除配偶者区分コード"
        End If
        'V2.0.0 AddEnd 2017/02/08

        'Add Start 20131126
        dr = ds.Tables("M_NkyDataKoumoku").AsEnumerable.Where(Function(f) f("DataKoumokuKbn").ToString = "02" And f("DataKoumokuID").ToString = "39" And f("DataSubKoumokuID").ToString = "0").FirstOrDefault
        'Add End 20131126
        If dr IsNot Nothing Then
            ' The default list adds ID 39 only with sub IDs 1 to 10, so this sub-0 row is renamed
            ' only when it already existed in the data. ToString comparison lets numeric columns
            ' match "39" and "0".
            dr("DataKoumokuName") = "源泉控除配偶者区分"
        End If

        '出力方法マスタに対する追記
        NewRecordGensen.Add(New String() {"1", "026", "役職名の出力", "1"})
        NewRecordGensen.Add(New String() {"1", "027", "部課名の出力", "1"})
        NewRecordGensen.Add(New String() {"1", "028", "敬称の出力", "1"})

        ' Same insert-only-if-missing rule as the data-item loop, keyed by type and code.
        For Each outputStyleRecord As String() In NewRecordGensen
            If ds.Tables("M_NkyOutputStyle").Select(String.Format(PrimaryKey3, outputStyleRecord(0), outputStyleRecord(1))).Length = 0 Then
                dr = ds.Tables("M_NkyOutputStyle").NewRow
                dr("JimushoID") = userContext.JimushoID
                dr("NaibuID") = userContext.Komonsaki.NaibuID
                dr("OutputStyleType") = outputStyleRecord(0)
                dr("OutputStyleCode") = outputStyleRecord(1)
                ' Same open-ended validity range as the data-item rows.
                dr("StartYmd") = "00000000"
                dr("EndYmd") = "99999999"
                dr("OutputStyleName") = outputStyleRecord(2)
                dr("OutputStyleKbn") = outputStyleRecord(3)
                ds.Tables("M_NkyOutputStyle").Rows.Add(dr)
            End If
        Next

        '年末調整の書類の資料をリニューアルするため
        ds.Tables("M_NkyBasicInfo").Rows(0).Item("UpdateVersion") = "20171219"

        '---------------------------------------------------------------------------------
        'マージ対象フラグの初期化 (2012/09/12)

        If ConvertedTable.ContainsKey("M_NkyShainInfo") = False Then
            ' Adding the key with a Nothing value flags the table for merging; a key that is
            ' already present keeps its existing value.
            ConvertedTable("M_NkyShainInfo") = Nothing
        End If

        '--------------------------------------------------------------------------------- [2017/6/5 年調対象配偶者を分離]
        If ConvertedTable.ContainsKey("M_NkyShainHaigusha") = False Then
            ' The spouse table is registered because its HaiKokugaiFuyoKbn values were reset
            ' above.
            ConvertedTable("M_NkyShainHaigusha") = Nothing
        End If

        If ConvertedTable.ContainsKey("M_NkyShainFuyosha") = False Then
            ConvertedTable("M_NkyShainFuyosha") = Nothing
        End If

        If ConvertedTable.ContainsKey("M_NkyShainFuyoNinzu") = False Then
            ConvertedTable("M_NkyShainFuyoNinzu") = Nothing
        End If

        ' The withholding table is registered because rows were added to it above.
        If ConvertedTable.ContainsKey("M_NkyGensen") = False Then
            ConvertedTable("M_NkyGensen") = Nothing
        End If

        If ConvertedTable.ContainsKey("M_NkyDataKoumoku") = False Then
            ConvertedTable("M_NkyDataKoumoku") = Nothing
        End If

        If ConvertedTable.ContainsKey("M_NkyOutputStyle") = False Then
            ConvertedTable("M_NkyOutputStyle") = Nothing
        End If

        ' The basic-info table is registered because its settings and UpdateVersion were changed.
        If ConvertedTable.ContainsKey("M_NkyBasicInfo") = False Then
            ConvertedTable("M_NkyBasicInfo") = Nothing
        End If


        ' The caller receives the same DataSet instance that was passed in, with all changes
        ' already applied.
        Return ds
    End Function

End Class
