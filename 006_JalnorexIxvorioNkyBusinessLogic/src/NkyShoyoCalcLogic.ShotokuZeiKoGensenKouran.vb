Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Exception
Imports Jalnorex.Ixvorio.Framework.Library.Restriction
Imports Jalnorex.Ixvorio.Framework.Library.Utility
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports CalcDaoIoReading = Jalnorex.Ixvorio.Nky.BusinessLogic.NkyShoyoCalcLogic.CalcDaoIoReading
Imports System.Linq
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoCalcData
Imports CalcData = Jalnorex.Ixvorio.Nky.BusinessLogic.NkyShoyoCalcLogic.CalcData
Imports System.Data

Partial Public Class NkyShoyoCalcLogic
    Inherits BusinessLogicBase

#Region "Validate用プライベートメソッド"

#Region "所得金額組替え"
    ''' <summary>
    ''' 所得金額組替え（所控）
    ''' </summary>
    ''' <param name="zeiCalcData">税額計算データテーブル</param>
    ''' <param name="tekiyoDate">適用日付</param>
    ''' <param name="kakotsukiData">課税過年度データ</param>
    ''' <param name="gensenKouranData">源泉控除欄データ</param>
    Private Sub UpdateShotokuZeiKo(
        ByVal zeiCalcData As CNkyShoyoZeiCalcData.C_NkyShoyoZeiCalcDataTable,
        ByVal tekiyoDate As String,
        ByVal kakotsukiData As CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiDataTable,
        ByVal shoyoCalcData As NkyShoyoCalcData.T_NkyShoyoCalcDataTable,
        ByVal gensenKouranData As NkyShoyoGensenKouranData.M_NkyShoyoGensenKouranDataTable)

        'ローカル作業用DataTableを作成。
        Dim subMaxGyoIDData As New DataTable("subMaxGyoIDData")
        ' The work table holds, per KanriID, the highest GyoID among kokuzei shoyo rows whose
        ' KanriID also has a gensen kouran row with SYORI_PATTERN "100" and the shotoku-zei-ko
        ' item. The second query uses it to pick one target GyoID per KanriID.
        subMaxGyoIDData.Columns.AddRange(New DataColumn() {
                                        New DataColumn("KanriID", GetType(Integer)),
                                        New DataColumn("MaxGyoID", GetType(Integer))
                                        })
        '税額計算データに存在するキー（ソート前提)で、現在の判定行IDの最終行を選択
        '行が被らないようにするためにGyoID0を末尾扱いとする
        Call (
            From zei In zeiCalcData
            Join gensen In gensenKouranData.AsEnumerable.Where(Function(row) row.Field(Of String)("SYORI_PATTERN") = "100" _
                                                  And row.Field(Of Integer)("KOMOKU_ID") = COLUMN_INDEX_SYOTOKUZEIKO)
            On
                ' The join is on KanriID only, so several matching gensen rows repeat the zei rows
                ' within a group, but the Max over GyoID is the same either way.
                zei.KanriID Equals gensen.Field(Of Integer)("KANRI_ID")
            Where zei.KamokuID = KAMOKUID_KOKUZEI_SHOYO
            Group By Key = zei.KanriID Into ListKanriID = Group
        ).Select(Function(row) New With {
                 .KanriID = row.Key,
                 .MaxGyoID = row.ListKanriID.Max(Function(rowSuper) rowSuper.zei.GyoID)
                 }).ToList.ForEach(Sub(row)
                                       ' Both columns are typed Integer, so the later Field(Of
                                       ' Integer) reads of KanriID and MaxGyoID work without
                                       ' conversion.
                                       Dim newRow As DataRow = subMaxGyoIDData.NewRow
                                       newRow("KanriID") = row.KanriID
                                       newRow("MaxGyoID") = row.MaxGyoID
                                       subMaxGyoIDData.Rows.Add(newRow)
                                   End Sub)
        ' Committing the added rows leaves them Unchanged; they stay visible to AsEnumerable in
        ' the next query.
        subMaxGyoIDData.AcceptChanges()

        '選択した行を集計行へ
        Call (
            From zei In zeiCalcData
              Join kakotsuki In kakotsukiData
              On zei.KanriID Equals kakotsuki.KanriID And zei.GyoID Equals kakotsuki.GyoID And zei.KamokuID Equals kakotsuki.KamokuID
              Group Join shoyo In shoyoCalcData
              On zei.KanriID Equals shoyo.KanriID And zei.GyoID Equals shoyo.GyoID And zei.KamokuID Equals shoyo.KamokuID
              Into shoyoGroup = Group
              From shoyo In shoyoGroup
              Group Join subMaxGyoID In subMaxGyoIDData.AsEnumerable
              On zei.KanriID Equals subMaxGyoID.Field(Of Integer)("KanriID")
              Into sumGyoCriteriaRow = Group
              From subMaxGyoID In sumGyoCriteriaRow
              Group Join gensen In gensenKouranData.AsEnumerable.Where(Function(row) row.Field(Of String)("SYORI_PATTERN") = "100" _
                                                    And row.Field(Of Integer)("KOMOKU_ID") = COLUMN_INDEX_SYOTOKUZEIKO)
              On zei.KanriID Equals gensen.Field(Of Integer)("KANRI_ID")
              Into gensenGroup = Group
              From gensen In gensenGroup
              Where zei.GyoID = subMaxGyoID.Field(Of Integer)("MaxGyoID")
        ).ToList.ForEach(Sub(row)
                             ' Each flattening "From … In group" acts as an inner join, so a zei
                             ' row is updated only if it has matching kakotsuki, shoyo, work-table
                             ' and gensen rows and its GyoID equals the stored maximum. KamokuID
                             ' is matched against kakotsuki and shoyo rather than filtered to
                             ' kokuzei here. The difference between the shoyo and kakotsuki values
                             ' is added to the existing total. For example, shoyo ShotokuGaku 1200
                             ' and kakotsuki ShotokuGaku 1000 raise Y_ZAIMU_SHOT_GK by 200.
                             row.zei.Y_ZAIMU_SHOT_GK += row.shoyo.ShotokuGaku - row.kakotsuki.ShotokuGaku
                             ' The same difference rule applies to KojoGaku, added into
                             ' Y_ZAIMU_KOKU_GK.
                             row.zei.Y_ZAIMU_KOKU_GK += row.shoyo.KojoGaku - row.kakotsuki.KojoGaku
                             row.zei.Y_ZAIMU_KOMI_GK += row.shoyo.KomikomiGaku - row.kakotsuki.KomikomiGaku
                             row.zei.Y_ZAIMU_HONLV_GK += row.shoyo.Honryo - row.kakotsuki.Honryo
                         End Sub)
        ' Committing makes the adjusted rows report Unchanged, so any later check of RowState will
        ' not see these increments as modifications.
        zeiCalcData.AcceptChanges()
        ' Only the local reference is cleared; the work table is not used after this point.
        subMaxGyoIDData = Nothing
    End Sub
#End Region

#End Region

End Class
