' Upgrades a payroll DataSet to a newer data version in place through three private conversion
' steps. Each step stamps UpdateVersion on the first M_NkyBasicInfo row, rewrites or initializes
' columns in several tables, and returns the same DataSet it was given. Each step also records the
' names of the tables it touched in the inherited ConvertedTable dictionary. Convert20201219 moves
' grade-31 pension history rows to grade 32 and recalculates the premiums that follow from that
' change. Convert20221219 reads IkoKbn and SoshitsuKaishuMesshitsu, which Convert20211219 writes,
' so the data it copies depends on whether that earlier step has already run on the same DataSet.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Partial Public Class NkyConvertBusinessLogic
    Inherits BusinessLogicBase

#Region "メンバ"
#End Region

#Region "通常変換処理メソッド"

    ''' <summary>
    ''' Resets the simplified-form flags, merges in unused municipality rows, and moves employees
    ''' whose 2020 average pay reaches 635000 from pension grade 31 (620000) to grade 32 (650000).
    ''' Premium rows are rewritten only when they still hold the value computed from the old amount.
    ''' </summary>
    Private Function Convert20201219(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

        ' Table names are collected here and copied into ConvertedTable at the end, so a table can
        ' be listed without its rows having changed.
        Dim convertedTableList As New List(Of String)

        ' *****************************
        ' 簡易様式区分を変更
        ' *****************************
        Dim row As DataRow = ds.Tables("M_NkyBasicInfo").Rows(0)
        ' Only the first row is updated, and at least one row is expected.
        row("KaniYoshikiKbn") = "0"
        row("UpdateVersion") = "20201219"
        convertedTableList.Add("M_NkyBasicInfo")

        ' *****************************
        ' 簡易様式区分を変更
        ' *****************************
        For Each rowData As DataRow In ds.Tables("T_NkyKyuyoMeisai").Rows
            ' Every payroll detail row is reset, whatever its current value.
            rowData("KaniYoshikiKbn") = "0"
        Next
        convertedTableList.Add("T_NkyKyuyoMeisai")

        ' *****************************
        ' 未使用の市区町村情報を追加
        ' *****************************

        Dim shichosonDac As New NkyShichosonDac
        ' DataSet.Merge combines the returned municipality rows into ds, matching existing rows by
        ' primary key where the table has one. M_NkyShichoson is listed even when nothing comes
        ' back.
        ds.Merge(shichosonDac.SelectUnusedShichosonInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0))
        convertedTableList.Add("M_NkyShichoson")

        ' parentIsChanged decides whether M_NkyShainToukyuRireki is listed, and isChanged decides
        ' whether M_NkyShainRyoritsu is listed.
        Dim parentIsChanged As Boolean = False
        Dim isChanged As Boolean = False

        ' *****************************
        ' 健保
        ' *****************************
        Dim kyuyoKojoDatas As NkyKyuyoKojoData.M_NkyKyuyoKojoRow() = DirectCast(ds.Tables("M_NkyKyuyoKojo").Select("KoumokuKbn = '4' AND KoumokuZokuseiCode = '003'"), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())
        ' *****************************
        ' 介護
        ' *****************************
        Dim kyuyoKaigonKojoDatas As NkyKyuyoKojoData.M_NkyKyuyoKojoRow() = DirectCast(ds.Tables("M_NkyKyuyoKojo").Select("KoumokuKbn = '4' AND KoumokuZokuseiCode = '004'"), NkyKyuyoKojoData.M_NkyKyuyoKojoRow())

        ' ShuseiHeikin takes precedence over ShikyuHeikin whenever it is not null. ShuseiHeikin
        ' null with ShikyuHeikin 640000 is selected. ShuseiHeikin 600000 with ShikyuHeikin 700000
        ' is not selected.
        For Each santeiData As NkyShahoSanteiData.T_NkyShahoSanteiRow In DirectCast(ds.Tables("T_NkyShahoSantei").Select("SanteiKaishiYm = '202004' AND (635000 <= ShuseiHeikin OR (ShuseiHeikin IS NULL AND 635000 <= ShikyuHeikin))"), NkyShahoSanteiData.T_NkyShahoSanteiRow())

            ' Picks the same employee's grade-31 history rows whose StartYmd..EndYmd range covers
            ' the date built from the calculation row. For example, SanteiTaishogetsu 202009 and
            ' SanteiKijitsu "01" give 20200901. StartYmd and EndYmd must be numeric strings for
            ' CInt.
            For Each tokutokuData As DataRow In ds.Tables("M_NkyShainToukyuRireki").AsEnumerable.Where(Function(x) x.Field(Of Integer)("KanriID") = santeiData.KanriID AndAlso x.Field(Of Integer)("KounenToukyu") = 31 AndAlso _
                                                                                                                     CInt(x.Field(Of String)("StartYmd")) <= (santeiData.SanteiTaishogetsu * 100 + CInt(santeiData.SanteiKijitsu)) AndAlso _
                                                                                                                     CInt(x.Field(Of String)("EndYmd")) >= (santeiData.SanteiTaishogetsu * 100 + CInt(santeiData.SanteiKijitsu)))

                tokutokuData("KounenHoushu") = New Decimal(650000)
                tokutokuData("KounenToukyu") = 32
                parentIsChanged = True
                ' The rate is per mille. With Ryoritsu 91.5, the old base is 620000 * 91.5 / 1000
                ' = 56730 and the new base is 59475. A stored premium is replaced only if it
                ' equals HokenryoAcc's result for the old base, so amounts entered by hand are
                ' left as they are.
                For Each ryoritsuData As DataRow In ds.Tables("M_NkyShainRyoritsu").AsEnumerable.Where(Function(x) x.Field(Of String)("Chohyo") = santeiData.Chohyo)

                    Dim ryoritsu As Decimal = NullReplace.NDec(ryoritsuData("Ryoritsu"))
                    ' HokenKbn comes from the first M_NkyHoken row with the same Chohyo.
                    ' ElementAtOrDefault yields Nothing when no such row exists.
                    Dim hokenKbn As String = NullReplace.NStr(ds.Tables("M_NkyHoken").AsEnumerable.Where(Function(x) x.Field(Of String)("Chohyo") = santeiData.Chohyo).Select(Function(y) y("HokenKbn")).ElementAtOrDefault(0))

                    If NullReplace.NDec(ryoritsuData("SanteiHokenryo")) = Me.HokenryoAcc(620000 * ryoritsu / 1000, kyuyoKojoDatas, hokenKbn) Then
                        ryoritsuData("SanteiHokenryo") = Me.HokenryoAcc(650000 * ryoritsu / 1000, kyuyoKojoDatas, hokenKbn)
                        isChanged = True
                    End If

                    ' Hokenryo is checked separately from SanteiHokenryo, so one can be updated
                    ' without the other.
                    If NullReplace.NDec(ryoritsuData("Hokenryo")) = Me.HokenryoAcc(620000 * ryoritsu / 1000, kyuyoKojoDatas, hokenKbn) Then
                        ryoritsuData("Hokenryo") = Me.HokenryoAcc(650000 * ryoritsu / 1000, kyuyoKojoDatas, hokenKbn)
                        isChanged = True
                    End If

                Next ' For EACH ryoritsuData

                ' Repeats the update for the dependent form (FuyoChohyo), passing the nursing-care
                ' deduction rows instead of the health-insurance ones.
                For Each ryoritsuData As DataRow In ds.Tables("M_NkyShainRyoritsu").AsEnumerable.Where(Function(x) x.Field(Of String)("Chohyo") = santeiData.FuyoChohyo)

                    Dim ryoritsu As Decimal = NullReplace.NDec(ryoritsuData("Ryoritsu"))
                    Dim hokenKbn As String = NullReplace.NStr(ds.Tables("M_NkyHoken").AsEnumerable.Where(Function(x) x.Field(Of String)("Chohyo") = santeiData.FuyoChohyo).Select(Function(y) y("HokenKbn")).ElementAtOrDefault(0))

                    If NullReplace.NDec(ryoritsuData("SanteiHokenryo")) = Me.HokenryoAcc(620000 * ryoritsu / 1000, kyuyoKaigonKojoDatas, hokenKbn) Then
                        ryoritsuData("SanteiHokenryo") = Me.HokenryoAcc(650000 * ryoritsu / 1000, kyuyoKaigonKojoDatas, hokenKbn)
                        isChanged = True
                    End If

                    If NullReplace.NDec(ryoritsuData("Hokenryo")) = Me.HokenryoAcc(620000 * ryoritsu / 1000, kyuyoKaigonKojoDatas, hokenKbn) Then
                        ryoritsuData("Hokenryo") = Me.HokenryoAcc(650000 * ryoritsu / 1000, kyuyoKaigonKojoDatas, hokenKbn)
                        isChanged = True
                    End If

                Next ' For EACH ryoritsuData

            Next ' For EACH tokutokuData

        Next ' For EACH santeiData

        ' A second pass that does not depend on T_NkyShahoSantei. It reuses the row variable
        ' declared above, and any grade-31 row covering 2020-09-01 with KenpoHoushu of at least
        ' 650000 is promoted the same way. The date tests compare strings, which follow date order
        ' for fixed-length yyyymmdd values.
        For Each row In ds.Tables("M_NkyShainToukyuRireki").Select("StartYmd <= '20200901' AND '20200901' <= EndYmd AND 650000 <= KenpoHoushu AND KounenToukyu = 31")

            row("KounenHoushu") = New Decimal(650000)
            row("KounenToukyu") = 32
            parentIsChanged = True

        Next

        ' This pass covers all grade-32 rows in effect on 2020-09-01, including those promoted by
        ' the two loops above. It must therefore run after them.
        For Each tokutokuData In ds.Tables("M_NkyShainToukyuRireki").Select("StartYmd <= '20200901' AND '20200901' <= EndYmd AND KounenToukyu = 32")

            For Each ryoritsuData As DataRow In ds.Tables("M_NkyShainRyoritsu").AsEnumerable.Where(Function(x) x.Field(Of String)("Chohyo") = tokutokuData("ChohyoIppan"))

                Dim ryoritsu As Decimal = NullReplace.NDec(ryoritsuData("Ryoritsu"))
                Dim hokenKbn As String = NullReplace.NStr(ds.Tables("M_NkyHoken").AsEnumerable.Where(Function(x) x.Field(Of String)("Chohyo") = tokutokuData("ChohyoIppan")).Select(Function(y) y("HokenKbn")).ElementAtOrDefault(0))

                ' A premium that already equals the 650000-based amount is copied into
                ' SanteiHokenryo, and HokenryoKbn is cleared.
                If NullReplace.NDec(ryoritsuData("Hokenryo")) = Me.HokenryoAcc(650000 * ryoritsu / 1000, kyuyoKojoDatas, hokenKbn) Then
                    ryoritsuData("SanteiHokenryo") = ryoritsuData("Hokenryo")
                    ryoritsuData("HokenryoKbn") = False
                    isChanged = True
                End If

            Next ' For EACH ryoritsuData

            ' Same as above for ChohyoKoki, using the nursing-care deduction rows.
            For Each ryoritsuData As DataRow In ds.Tables("M_NkyShainRyoritsu").AsEnumerable.Where(Function(x) x.Field(Of String)("Chohyo") = tokutokuData("ChohyoKoki"))

                Dim ryoritsu As Decimal = NullReplace.NDec(ryoritsuData("Ryoritsu"))
                Dim hokenKbn As String = NullReplace.NStr(ds.Tables("M_NkyHoken").AsEnumerable.Where(Function(x) x.Field(Of String)("Chohyo") = tokutokuData("ChohyoKoki")).Select(Function(y) y("HokenKbn")).ElementAtOrDefault(0))

                If NullReplace.NDec(ryoritsuData("Hokenryo")) = Me.HokenryoAcc(650000 * ryoritsu / 1000, kyuyoKaigonKojoDatas, hokenKbn) Then
                    ryoritsuData("SanteiHokenryo") = ryoritsuData("Hokenryo")
                    ryoritsuData("HokenryoKbn") = False
                    isChanged = True
                End If

            Next ' For EACH ryoritsuData

        Next ' For EACH tokutokuData

        If parentIsChanged Then
            convertedTableList.Add("M_NkyShainToukyuRireki")
        End If

        If isChanged Then
            convertedTableList.Add("M_NkyShainRyoritsu")
        End If

        ' Only the keys matter. A table that is already present keeps its entry and value, and a
        ' new table gets Nothing as its value.
        For Each tableName As String In convertedTableList
            If Not Me.ConvertedTable.ContainsKey(tableName) Then
                Me.ConvertedTable(tableName) = Nothing
            End If
        Next tableName
        convertedTableList = Nothing

        ' Returns the same instance that was passed in, now modified.
        Return ds

    End Function

    ''' <summary>
    ''' Marks version 20211219, sets IkoKbn to "0", and zeroes SoshitsuKaishuMesshitsu on every
    ''' employee insurance row.
    ''' </summary>
    Private Function Convert20211219(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

        Dim convertedTableList As New List(Of String)

        ' *****************************
        ' 移行区分を更新
        ' *****************************
        Dim row As DataRow = ds.Tables("M_NkyBasicInfo").Rows(0)
        row("UpdateVersion") = "20211219"
        row("IkoKbn") = "0"

        convertedTableList.Add("M_NkyBasicInfo")

        ' *****************************
        ' 資格喪失後の再取得時メッセージ区分を0に更新
        ' *****************************
        For Each shainHokenRow As NkyShainHokenData.M_NkyShainHokenRow In DirectCast(ds.Tables("M_NkyShainHoken"), NkyShainHokenData.M_NkyShainHokenDataTable)
            ' The DirectCast requires the table to be the typed M_NkyShainHokenDataTable,
            ' otherwise an InvalidCastException is thrown.
            shainHokenRow.SoshitsuKaishuMesshitsu = 0
        Next
        convertedTableList.Add("M_NkyShainHoken")

        For Each tableName As String In convertedTableList
            If Not Me.ConvertedTable.ContainsKey(tableName) Then
                Me.ConvertedTable(tableName) = Nothing
            End If
        Next tableName
        convertedTableList = Nothing

        Return ds

    End Function


    ''' <summary>
    ''' Marks version 20221219, moves the old IkoKbn value into JyuminzeiCodeAutoSetKbn, and
    ''' initializes spare and new resident-tax columns across several tables. It also renames one
    ''' data-item master entry.
    ''' </summary>
    Private Function Convert20221219(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

        Dim convertedTableList As New List(Of String)

        ' *****************************
        ' M_NkyBasicInfo : 移行区分 -> 住民税年税額基準自動設定及び住民税所得及び税額自動設定
        ' *****************************
        Dim row As DataRow = ds.Tables("M_NkyBasicInfo").Rows(0)
        row("UpdateVersion") = "20221219"
        ' IkoKbn is read before any column is rewritten. After Convert20211219 it holds "0".
        Dim OldIkoKbn As String = NullReplace.NStr(ds.Tables("M_NkyBasicInfo").Rows(0)("IkoKbn"))
        ds.Tables("M_NkyBasicInfo").Rows(0)("JyuminzeiCodeAutoSetKbn") = OldIkoKbn
        ds.Tables("M_NkyBasicInfo").Rows(0)("ShotokuKakudaiTukinKbn") = "1"

        ' 予備フィールド
        ds.Tables("M_NkyBasicInfo").Rows(0)("BasicInfoYobiFieldBit") = False
        ' In every table below, the spare fields follow one pattern: the Bit field becomes False,
        ' the Char field becomes "0", and the other spare fields become DBNull.
        ds.Tables("M_NkyBasicInfo").Rows(0)("BasicInfoYobiFieldInt") = DBNull.Value
        ds.Tables("M_NkyBasicInfo").Rows(0)("BasicInfoYobiFieldDecimal") = DBNull.Value
        ds.Tables("M_NkyBasicInfo").Rows(0)("BasicInfoYobiFieldChar") = "0"
        ds.Tables("M_NkyBasicInfo").Rows(0)("BasicInfoYobiFieldVachar") = DBNull.Value
        ds.Tables("M_NkyBasicInfo").Rows(0)("BasicInfoYobiFieldDatetime") = DBNull.Value
        convertedTableList.Add("M_NkyBasicInfo")

        ' *****************************
        ' M_NkyShainInfo : 社員マイナンバー顧問先IDの初期化
        ' *****************************
        For Each shainInfoRow As DataRow In ds.Tables("M_NkyShainInfo").Rows
            shainInfoRow("ShainMyNumberKomonsakiID") = DBNull.Value
            ' 予備フィールド
            shainInfoRow("ShainInfoYobiFieldBit") = False
            shainInfoRow("ShainInfoYobiFieldInt") = DBNull.Value
            shainInfoRow("ShainInfoYobiFieldDecimal") = DBNull.Value
            shainInfoRow("ShainInfoYobiFieldChar") = "0"
            shainInfoRow("ShainInfoYobiFieldVachar") = DBNull.Value
            shainInfoRow("ShainInfoYobiFieldDatetime") = DBNull.Value
        Next
        convertedTableList.Add("M_NkyShainInfo")

        For Each fuyoshaRow As DataRow In ds.Tables("M_NkyShainFuyosha").Rows
            ' 予備フィールド
            fuyoshaRow("FuyoInfoYobiFieldBit") = False
            fuyoshaRow("FuyoInfoYobiFieldInt") = DBNull.Value
            fuyoshaRow("FuyoInfoYobiFieldDecimal") = DBNull.Value
            fuyoshaRow("FuyoInfoYobiFieldChar") = "0"
            fuyoshaRow("FuyoInfoYobiFieldVachar") = DBNull.Value
            fuyoshaRow("FuyoInfoYobiFieldDatetime") = DBNull.Value
        Next
        convertedTableList.Add("M_NkyShainFuyosha")

        For Each shainHokenRow As NkyShainHokenData.M_NkyShainHokenRow In DirectCast(ds.Tables("M_NkyShainHoken"), NkyShainHokenData.M_NkyShainHokenDataTable)
            ' Copies each row's value into SoshitsuShakaiHosho. After Convert20211219 this copies
            ' 0.
            shainHokenRow.SoshitsuShakaiHosho = shainHokenRow.SoshitsuKaishuMesshitsu
        Next
        convertedTableList.Add("M_NkyShainHoken")

        ' M_NkyShainJyuminzei : 社員住民税情報 -> 住民票記載自動設定及び住民税③項目追加
        For Each jyuminzeiRow As DataRow In ds.Tables("M_NkyShainJyuminzei").Rows
            ' The change flag is cleared, the "After6" code fields are cleared, the collection
            ' type after June becomes "1", and the new item 13 starts empty and unflagged.
            jyuminzeiRow("ShichosonCodeChangeKbn") = False
            jyuminzeiRow("ShichosonCodeAfter6") = DBNull.Value
            jyuminzeiRow("JyuminzeiKojinCodeAfter6") = DBNull.Value
            jyuminzeiRow("JyuminzeiChoshuKbnAfter6") = "1"
            jyuminzeiRow("Jyuminzei13") = DBNull.Value
            jyuminzeiRow("Jyuminzei13Kbn") = False
        Next
        convertedTableList.Add("M_NkyShainJyuminzei")

        ' *****************************
        ' 予備フィールドの初期化
        ' *****************************
        ' 給与明細
        For Each kyuyoMeisaiRow As DataRow In ds.Tables("T_NkyKyuyoMeisai").Rows
            kyuyoMeisaiRow("KyuyoMeisaiYobiFieldBit") = False
            kyuyoMeisaiRow("KyuyoMeisaiYobiFieldInt") = DBNull.Value
            kyuyoMeisaiRow("KyuyoMeisaiYobiFieldDecimal") = DBNull.Value
            kyuyoMeisaiRow("KyuyoMeisaiYobiFieldChar") = "0"
            kyuyoMeisaiRow("KyuyoMeisaiYobiFieldVachar") = DBNull.Value
            kyuyoMeisaiRow("KyuyoMeisaiYobiFieldDatetime") = DBNull.Value
        Next
        convertedTableList.Add("T_NkyKyuyoMeisai")

        ' 賞与明細
        For Each shoyoMeisaiRow As DataRow In ds.Tables("T_NkyShoyoMeisai").Rows
            shoyoMeisaiRow("ShoyoMeisaiYobiFieldBit") = False
            shoyoMeisaiRow("ShoyoMeisaiYobiFieldInt") = DBNull.Value
            shoyoMeisaiRow("ShoyoMeisaiYobiFieldDecimal") = DBNull.Value
            shoyoMeisaiRow("ShoyoMeisaiYobiFieldChar") = "0"
            shoyoMeisaiRow("ShoyoMeisaiYobiFieldVachar") = DBNull.Value
            shoyoMeisaiRow("ShoyoMeisaiYobiFieldDatetime") = DBNull.Value
        Next
        convertedTableList.Add("T_NkyShoyoMeisai")

        ' *****************************
        ' 住民税宛名マスタデータ項目マスタ : 住民税個人番号から住民税宛名番号へ名称変更。DB上同一名称が存在してはいけない為。
        ' *****************************
        Dim dataKoumokuRows As New List(Of System.Data.DataRow)
        ' Takes the first row whose DataKoumokuKbn is "42", and such a row is expected to exist.
        dataKoumokuRows.Add((From mdr In ds.Tables("M_NkyDataKoumoku") Where mdr.Field(Of String)("DataKoumokuKbn") = "42").FirstOrDefault)
        ' Object.Equals matches only the exact old name. A row that is already renamed or that
        ' holds DBNull is left unchanged, so running this again changes nothing.
        If dataKoumokuRows(0)("DataKoumokuName").Equals("住民税個人番号") Then
            dataKoumokuRows(0)("DataKoumokuName") = "住民税宛名番号"
        End If
        ' The table is listed whether or not the rename happened.
        convertedTableList.Add("M_NkyDataKoumoku")


        For Each tableName As String In convertedTableList
            If Not Me.ConvertedTable.ContainsKey(tableName) Then
                Me.ConvertedTable(tableName) = Nothing
            End If
        Next tableName
        convertedTableList = Nothing

        Return ds

    End Function
#End Region

End Class
