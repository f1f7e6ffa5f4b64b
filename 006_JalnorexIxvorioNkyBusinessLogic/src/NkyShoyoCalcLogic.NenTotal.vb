' Fills judgement fields of the annual consumables calculation rows for each Nendo. It first
' builds three scratch tables from one two-column template, each holding one summed
' HoushuShukeiTaisho per Nendo for a date window: the second and first half of that year from the
' current-year detail, and the first half of the previous year from the prior-year detail. It then
' joins the calculation rows with the judgement data and the three scratch tables, copies four
' judgement values onto each matched row, and accepts the changes. The scratch tables must be
' filled before the final join reads them.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports Jalnorex.Ixvorio.Nky.DataAccess.NkyShoyoCalcDataSetTableAdapters
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.CNkyShoyoCalcHanteiData
Imports Jalnorex.Ixvorio.Nky.Data.NkyMasterData
Imports System.Data.OleDb
Imports Jalnorex.Ixvorio.Framework.DataAccess

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' 年計処理を行う
    ''' </summary>
    ''' <param name="shoyoCalcData">消耗明細情報(消耗品費年計テーブル)</param>
    ''' <param name="kakotsukiData">計算判定情報</param>
    ''' <param name="shoyoMeisaiTonenData">消耗品費明細(当年)</param>
    ''' <param name="shoyoMeisaiZennenData">消耗品費明細(前年)</param>
    ''' <param name="shainInfoData">社員情報</param>
    Private Sub UpdateNenTotal( _
        ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable _
        , ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable _
        , ByVal shoyoMeisaiTonenData As NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable _
        , ByVal shoyoMeisaiZennenData As NkyShoyoMeisaiData.T_NkyShoyoMeisaiDataTable _
        , ByVal shainInfoData As NkyShainInfoData.M_NkyShainInfoDataTable _
        )

        'この関数内で使われるローカルデータテーブル
        '消耗品費の各計算式対象となる下期消耗品費発生日部分のデータテーブル(後年度用)
        Dim subHalfKohanShoyoData As DataTable
        '消耗品費の各計算式対象となる前期消耗品費発生日部分のデータテーブル(後年度用)
        Dim subHalfZenhanShoyoData As DataTable
        '消耗品費の各計算式対象となる前年消耗品費発生日部分のデータテーブル(後年度用)
        Dim subZenNenShoyoData As DataTable

        '保険種別項目属性一時テーブル作成
        Dim tmpHokenShubetsuKomokuZokuseiTable As DataTable = Me.CreateTempTableHokenShubetsuKomokuZokusei()

        ' The three scratch tables are clones of this template and share its schema. The KanriID
        ' column is filled with the Nendo value, and the final join matches it against
        ' shoyoCalc.Nendo.
        Dim tmpTable As New DataTable
        With tmpTable.Columns()
            .AddRange(New DataColumn() _
            {New DataColumn("KanriID", Type.GetType("System.Int32")), _
             New DataColumn("HoushuShukeiTaisho", Type.GetType("System.Decimal")) _
            })
        End With

        '====================
        'Table作成
        '====================

        '各々Createしたが、ヘッダーは同じなので上で作成したヘッダーはコピーする
        subHalfKohanShoyoData = tmpTable.Clone()
        '名称の変更
        subHalfKohanShoyoData.TableName = "subHalfKohanShoyoData"
        '下期消耗品費発生日部分を求める
        Call (From shoyoCalc In shoyoCalcData _
        Join shoyoMeisai In shoyoMeisaiTonenData On shoyoCalc.HanteiKanriKeys1 Equals shoyoMeisai.HanteiKanriKeys1 _
        Where shoyoMeisai.HasChanges AndAlso _
                shoyoMeisai.RowState <> DataRowState.Deleted AndAlso _
                shoyoMeisai.ShoyoHakkouDate > New Date((shoyoCalc.Nendo), 9, 30) AndAlso _
                shoyoMeisai.ShoyoHakkouDate < New Date((shoyoCalc.Nendo + 1), 4, 1) _
        Group By KeyNendo = shoyoCalc.Nendo Into _
                Group _
                Select KeyNendo, _
                        Total = Group.Sum(Function(item) item.shoyoMeisai.HoushuShukeiTaisho) _
        ).ToList().ForEach( _
        Sub(data)
            ' Each row here comes from detail rows that are joined on HanteiKanriKeys1, have
            ' HasChanges true and are not deleted. Their date must fall from October to March,
            ' e.g. Nendo 2023 takes 2023-10-01 through 2024-03-31. Grouping is by Nendo only, so
            ' all keys of one year sum into one row.
            subHalfKohanShoyoData.LoadDataRow( _
                New Object() { _
                     data.KeyNendo _
                     , data.Total _
                 }, False)
        End Sub)
        ' LoadDataRow was called with False, which leaves the new rows as Added; this marks them
        ' Unchanged.
        subHalfKohanShoyoData.AcceptChanges()

        '名称の変更
        subHalfZenhanShoyoData = tmpTable.Clone()
        ' The next query uses the same filters over April to September of the same Nendo, e.g.
        ' 2023-04-01 to 2023-09-30 for Nendo 2023.
        subHalfZenhanShoyoData.TableName = "subHalfZenhanShoyoData"
        '上期消耗品費発生日部分を求める
        Call (From shoyoCalc In shoyoCalcData _
        Join shoyoMeisai In shoyoMeisaiTonenData On shoyoCalc.HanteiKanriKeys1 Equals shoyoMeisai.HanteiKanriKeys1 _
        Where shoyoMeisai.HasChanges AndAlso _
                shoyoMeisai.RowState <> DataRowState.Deleted AndAlso _
                shoyoMeisai.ShoyoHakkouDate > New Date(shoyoCalc.Nendo, 3, 31) AndAlso _
                shoyoMeisai.ShoyoHakkouDate < New Date(shoyoCalc.Nendo, 10, 1) _
        Group By KeyNendo = shoyoCalc.Nendo Into _
            Group _
            Select KeyNendo, _
                    Total = Group.Sum(Function(item) item.shoyoMeisai.HoushuShukeiTaisho) _
        ).ToList().ForEach( _
        Sub(data)
            subHalfZenhanShoyoData.LoadDataRow( _
                New Object() { _
                     data.KeyNendo _
                     , data.Total _
                 }, False)
        End Sub)
        subHalfZenhanShoyoData.AcceptChanges()


        subZenNenShoyoData = tmpTable.Clone()
        ' This query reads the prior-year detail over April to September of Nendo - 1, e.g.
        ' 2022-04-01 to 2022-09-30 for Nendo 2023. Its rows are keyed by the current Nendo so they
        ' join with the other two tables.
        subZenNenShoyoData.TableName = "subZenNenShoyoData"
        '前年度
        Call (From shoyoCalc In shoyoCalcData _
        Join shoyoMeisaiZennen In shoyoMeisaiZennenData On shoyoCalc.HanteiKanriKeys1 Equals shoyoMeisaiZennen.HanteiKanriKeys1 _
        Where shoyoMeisaiZennen.HasChanges AndAlso _
                shoyoMeisaiZennen.RowState <> DataRowState.Deleted AndAlso _
                shoyoMeisaiZennen.ShoyoHakkouDate > New Date((shoyoCalc.Nendo - 1), 3, 31) AndAlso _
                shoyoMeisaiZennen.ShoyoHakkouDate < New Date((shoyoCalc.Nendo - 1), 10, 1) _
        Group By KeyNendo = shoyoCalc.Nendo Into _
        Group _
        Select KeyNendo, _
                Total = Group.Sum(Function(item) item.shoyoMeisaiZennen.HoushuShukeiTaisho) _
        ).ToList().ForEach( _
        Sub(data)
            subZenNenShoyoData.LoadDataRow( _
                New Object() { _
                     data.KeyNendo _
                     , data.Total _
                 }, False)
        End Sub)
        subZenNenShoyoData.AcceptChanges()


        '前年度合計、前年度平均
        Call (From shoyoCalc In shoyoCalcData _
        Join Kakotsuki In kakotsukiData On shoyoCalc.HanteiKanriKeys1 Equals Kakotsuki.HanteiKanriKeys1 _
            And shoyoCalc.Nendo Equals Kakotsuki.Nendo _
        Join subHalfKohan In subHalfKohanShoyoData.AsEnumerable() On shoyoCalc.Nendo Equals subHalfKohan.Field(Of Int32)("KanriID") _
        Join subHalfZenhan In subHalfZenhanShoyoData.AsEnumerable() On shoyoCalc.Nendo Equals subHalfZenhan.Field(Of Int32)("KanriID") _
        Join subZennen In subZenNenShoyoData.AsEnumerable() On shoyoCalc.Nendo Equals subZennen.Field(Of Int32)("KanriID") _
        ).ToList().ForEach( _
        Sub(data)
            ' All joins are inner. A calculation row is updated only when the judgement data has a
            ' row with the same key and Nendo, and its Nendo has a total in all three scratch
            ' tables. A year with no detail in any one window is left untouched.
            data.shoyoCalc.HanteiGoukei = data.Kakotsuki.KeisanHyoujunJoukenHanteiGoukei
            data.shoyoCalc.HanteiJuuyouShoudo = data.Kakotsuki.JuuyouShoudo
            data.shoyoCalc.KeikakuChuugata = data.Kakotsuki.KeikakuChuugata
            data.shoyoCalc.KeikakuShoukata = data.Kakotsuki.KeikakuShoukata
        End Sub)
        ' This sets every row's RowState to Unchanged, so the copied values no longer show as
        ' modifications to later code that checks RowState.
        shoyoCalcData.AcceptChanges()

        ' Releases the local references to the template and the scratch tables once the update is
        ' done.
        tmpTable = Nothing
        subHalfKohanShoyoData = Nothing
        subHalfZenhanShoyoData = Nothing
        subZenNenShoyoData = Nothing

    End Sub

End Class
