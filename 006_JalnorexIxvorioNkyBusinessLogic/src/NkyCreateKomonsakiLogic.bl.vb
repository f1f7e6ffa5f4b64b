Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' データ項目の作成: the data items that the version conversions (NkyConvertBusinessLogic) add
    ''' with their table and column, as they stand after the last version; a new client is
    ''' stamped with the last version, so none of the conversions runs for it; those that they
    ''' rename (区分 42, 02/5, 02/6), which they read for a client of データ移行; and the
    ''' employee's code and name, by which the conversion's import finds the employee
    ''' (DataKoumokuColumn ShainCode, kept as it is) and checks the name.
    ''' </summary>
    Friend Function CreateDataKoumoku(ByVal usercontext As UserContextData, ByVal ds As NkyDataKoumokuData) As NkyDataKoumokuData

        'データ項目初期データ（区分、ID、サブID、名称、テーブル、カラム、更新フラグ、表示順）
        Dim lstData As String(,) =
            {{"01", "1", "0", "社員コード", "M_NkyShainInfo", "ShainCode", "False", "1"},
             {"01", "2", "0", "社員名", "M_NkyShainInfo", "ShainName", "True", "2"},
             {"01", "33", "0", "クラウド給与明細利用区分", "M_NkyShainInfo", "CloudKyuyoKbn", "True", "56"},
             {"01", "34", "0", "短時間労働者区分", "M_NkyShainInfo", "ShortTimeWorkKbn", "True", "57"},
             {"01", "35", "0", "集い利用者ID", "M_NkyShainInfo", "TsudoiRiyoshaID", "True", "58"},
             {"02", "5", "0", "寡婦・ひとり親区分コード", "M_NkyShainInfo", "HonKafuKbn", "True", "5"},
             {"02", "6", "0", "寡婦・ひとり親区分", "M_NkyShainInfo", "HonKafuKbn", "False", "6"},
             {"02", "36", "0", "配偶者氏名フリガナ", "M_NkyShainHaigusha", "HaiNameFurigana", "True", "117"},
             {"02", "37", "1", "扶養者１氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "118"},
             {"02", "37", "2", "扶養者２氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "119"},
             {"02", "37", "3", "扶養者３氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "120"},
             {"02", "37", "4", "扶養者４氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "121"},
             {"02", "37", "5", "扶養者５氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "122"},
             {"02", "37", "6", "扶養者６氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "123"},
             {"02", "37", "7", "扶養者７氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "124"},
             {"02", "37", "8", "扶養者８氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "125"},
             {"02", "37", "9", "扶養者９氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "126"},
             {"02", "37", "10", "扶養者１０氏名フリガナ", "M_NkyShainFuyosha", "FuyoNameFurigana", "True", "127"},
             {"02", "38", "0", "配偶者国外居住", "M_NkyShainHaigusha", "HaiKokugaiFuyoKbn", "True", "128"},
             {"02", "39", "1", "扶養者１国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "129"},
             {"02", "39", "2", "扶養者２国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "130"},
             {"02", "39", "3", "扶養者３国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "131"},
             {"02", "39", "4", "扶養者４国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "132"},
             {"02", "39", "5", "扶養者５国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "133"},
             {"02", "39", "6", "扶養者６国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "134"},
             {"02", "39", "7", "扶養者７国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "135"},
             {"02", "39", "8", "扶養者８国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "136"},
             {"02", "39", "9", "扶養者９国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "137"},
             {"02", "39", "10", "扶養者１０国外居住", "M_NkyShainFuyosha", "FuyoKokugaiFuyoKbn", "True", "138"},
             {"02", "40", "1", "扶養者１特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "139"},
             {"02", "40", "2", "扶養者２特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "140"},
             {"02", "40", "3", "扶養者３特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "141"},
             {"02", "40", "4", "扶養者４特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "142"},
             {"02", "40", "5", "扶養者５特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "143"},
             {"02", "40", "6", "扶養者６特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "144"},
             {"02", "40", "7", "扶養者７特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "145"},
             {"02", "40", "8", "扶養者８特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "146"},
             {"02", "40", "9", "扶養者９特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "147"},
             {"02", "40", "10", "扶養者１０特定扶養控除対象区分", "M_NkyShainFuyosha", "FuyoTokuteiSpecialKojoKbn", "True", "148"},
             {"03", "50", "0", "労働保険区分コード", "M_NkyShainHoken", "YakushokuKbn", "True", "50"},
             {"03", "51", "0", "労働保険区分", "M_NkyShainHoken", "YakushokuKbn", "False", "51"},
             {"04", "20", "0", "季節日雇区分", "M_NkyShainInfo", "KisetsuHiyatoiKbn", "True", "20"},
             {"05", "16", "1", "通勤定期１通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", "True", "40"},
             {"05", "16", "2", "通勤定期２通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", "True", "41"},
             {"05", "16", "3", "通勤定期３通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", "True", "42"},
             {"05", "16", "4", "通勤定期４通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", "True", "43"},
             {"05", "16", "5", "通勤定期５通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", "True", "44"},
             {"05", "17", "0", "交通機関通勤費計算区分コード", "M_NkyShainInfo", "KotsuTsukinhiKoumokuID", "True", "45"},
             {"05", "18", "1", "交通機関通勤費計算区分", "M_NkyKyuyoKintai", "KoumokuName", "False", "46"},
             {"05", "19", "0", "交通機関通勤費", "M_NkyShainInfo", "KotsuTsukinhi", "True", "47"},
             {"05", "20", "0", "交通機関通勤費上限額", "M_NkyShainInfo", "KotsuTsukinhiJyogen", "True", "48"},
             {"05", "21", "0", "通勤費明細直接入力区分", "M_NkyShainInfo", "HendoTsukinhiInputKbn", "True", "49"},
             {"05", "22", "0", "駐車場代", "M_NkyShainInfo", "ChushajoDai", "True", "50"},
             {"07", "14", "0", "基準日", "M_NkyShainInfo", "YuukyuKijunDate1", "True", "14"},
             {"07", "15", "0", "基準日２", "M_NkyShainInfo", "YuukyuKijunDate2", "True", "15"},
             {"30", "3", "0", "雇用保険被保険者区分コード", "T_NkyKyuyoMeisai", "KoyoHokenKbn", "True", "3"},
             {"30", "4", "0", "雇用保険被保険者区分", "T_NkyKyuyoMeisai", "KoyoHokenKbn", "False", "4"},
             {"30", "5", "0", "労働保険区分コード", "T_NkyKyuyoMeisai", "RodoHokenKbn", "True", "5"},
             {"30", "6", "0", "労働保険区分", "T_NkyKyuyoMeisai", "RodoHokenKbn", "False", "6"},
             {"30", "7", "0", "労災保険対象者区分コード", "T_NkyKyuyoMeisai", "RosaiHokenKbn", "True", "7"},
             {"30", "8", "0", "労災保険対象者区分", "T_NkyKyuyoMeisai", "RosaiHokenKbn", "False", "8"},
             {"40", "3", "0", "雇用保険被保険者区分コード", "T_NkyShoyoMeisai", "KoyoHokenKbn", "True", "3"},
             {"40", "4", "0", "雇用保険被保険者区分", "T_NkyShoyoMeisai", "KoyoHokenKbn", "False", "4"},
             {"40", "5", "0", "労働保険区分コード", "T_NkyShoyoMeisai", "RodoHokenKbn", "True", "5"},
             {"40", "6", "0", "労働保険区分", "T_NkyShoyoMeisai", "RodoHokenKbn", "False", "6"},
             {"40", "7", "0", "労災保険対象者区分コード", "T_NkyShoyoMeisai", "RosaiHokenKbn", "True", "7"},
             {"40", "8", "0", "労災保険対象者区分", "T_NkyShoyoMeisai", "RosaiHokenKbn", "False", "8"},
             {"42", "1", "0", "住民税宛名番号", "M_NkyShainJyuminzei", "JyuminzeiKojinCode", "True", "1"}}

        ' Walks the first dimension of the rectangular table (GetLength(0) is its row count) and
        ' reads columns 0 to 7 by index, in the order the table's own header comment gives, so a
        ' new item must be a row of eight strings in that order.
        For i As Integer = 0 To lstData.GetLength(0) - 1
            ' NewM_NkyDataKoumokuRow gives a row with the schema of ds's table that is not yet
            ' part of it; the row joins the table only when it is added below, so every column is
            ' filled first.
            Dim dr As NkyDataKoumokuData.M_NkyDataKoumokuRow = ds.M_NkyDataKoumoku.NewM_NkyDataKoumokuRow
            ' The office and client keys come from the user context, so every item is created for
            ' the client the context currently holds; building items for another client needs a
            ' context carrying that client's NaibuID.
            dr.JimushoID = usercontext.JimushoID
            dr.NaibuID = usercontext.Komonsaki.NaibuID
            ' The 区分 stays a two-character string such as "02" or "42", so its leading zero is
            ' kept and it compares as text, not as a number.
            dr.DataKoumokuKbn = lstData(i, 0)
            ' Integer.Parse throws on any text that is not an integer, so the ID columns of the
            ' table must stay numeric; for example {"02", "37", "3", ...} gives DataKoumokuID 37
            ' and DataSubKoumokuID 3, the third of its ten dependant rows.
            dr.DataKoumokuID = Integer.Parse(lstData(i, 1))
            ' Sub ID 0 marks an item with a single row; the rows of one ID that repeat per
            ' dependant (1 to 10) or per commuter pass (1 to 5) take their slot number here.
            dr.DataSubKoumokuID = Integer.Parse(lstData(i, 2))
            ' The same open period 00000000 to 99999999 that the employee template rows get, so
            ' each item covers every date written as eight digits.
            dr.StartYmd = "00000000"
            dr.EndYmd = "99999999"
            dr.DataKoumokuName = lstData(i, 3)
            dr.DataKoumokuTable = lstData(i, 4)
            ' Several items can share one column. For example, 02/5 and 02/6 both point at
            ' HonKafuKbn, and 30/3 and 30/4 both point at KoyoHokenKbn; the pair differs only in
            ' name and update flag.
            dr.DataKoumokuColumn = lstData(i, 5)
            ' Boolean.Parse accepts "True" or "False" in any letter case and throws on anything
            ' else. False is set on ShainCode (01/1) and on the second item of each pair that
            ' shares a column with the item before it, such as 30/4 after 30/3.
            dr.DataKoumokuUpdateFlg = Boolean.Parse(lstData(i, 6))
            ' Display order is not unique across 区分. For example, 05/22 and 03/50 both have 50,
            ' and 05 numbers its items 40 to 50 while 02 runs from 5 up to 148.
            dr.HyojiJunjo = Integer.Parse(lstData(i, 7))
            dr.LastUpdateUserID = usercontext.User.UserID
            ' Date.Now is read again for each row, so the stamps of one call can differ slightly
            ' from row to row.
            dr.LastUpdateTime = Date.Now
            ' The row is added only to ds in memory; nothing is written here, and the caller
            ' persists ds.
            ds.M_NkyDataKoumoku.AddM_NkyDataKoumokuRow(dr)
        Next

        ' Returns the same ds it was given, with one new row per table line added after any rows
        ' ds already held.
        Return ds
    End Function

End Class
