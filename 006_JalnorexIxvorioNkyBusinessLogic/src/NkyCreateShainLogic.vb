Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 社員作成ロジック: builds the template rows of a new employee, one DataSet per employee table.
''' A template row carries the office (JimushoID), the client (NaibuID), KanriID 0, the open period
''' 00000000-99999999, the updating user and time, and zero, empty or False in every other column
''' that may not be null. The callers (data migration, year-end linkage, the employee screen through
''' NkyCreateShainLogicGW.CreateShain) overwrite the values they know and save the rows.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyCreateShainLogic
    Inherits BusinessLogicBase

    ''' <summary>Months of a salary year (one row per month).</summary>
    Private Const KYUYO_TSUKI_COUNT As Integer = 12
    ''' <summary>Bonus payments a year (one row per payment).</summary>
    Private Const SHOYO_KAI_COUNT As Integer = 5
    ''' <summary>Dependant slots of an employee (one row each).</summary>
    Private Const FUYO_COUNT As Integer = 10
    ''' <summary>Commuter passes of an employee (one row each).</summary>
    Private Const TSUKIN_TEIKI_COUNT As Integer = 5

#Region "社員情報一式"

    ''' <summary>
    ''' 新規社員のデータを作成する: replaces every employee table of resultData with the template of
    ''' a new employee, taking pay dates, rates and insurance from the client's masters in resultData.
    ''' </summary>
    Public Function CreateShain(ByVal usercontext As NkyUserContextData, ByVal resultData As NkyShainInfoInputResultData) As NkyShainInfoInputResultData
        resultData.NkyShainInfoData = CreateShainInfo(usercontext, New NkyShainInfoData, resultData.NkyBasicInfoData)
        resultData.NkyShainFreeKoumokuData = CreateShainFreeKoumoku(usercontext, New NkyShainFreeKoumokuData)
        resultData.NkyShainKyuyoShikyubiData = CreateShainKyuyoShikyubi(usercontext, New NkyShainKyuyoShikyubiData, resultData.NkyKyuyoShikyubiData)
        resultData.NkyShainShoyoShikyubiData = CreateShainShoyoShikyubi(usercontext, New NkyShainShoyoShikyubiData, resultData.NkyShoyoShikyubiData)
        resultData.NkyShainHaigushaData = CreateShainHaigusha(usercontext, New NkyShainHaigushaData)
        resultData.NkyShainFuyoshaData = CreateShainFuyosha(usercontext, New NkyShainFuyoshaData)
        resultData.NkyShainFuyoNinzuData = CreateShainFuyoNinzu(usercontext, New NkyShainFuyoNinzuData)
        resultData.NkyShainKyuyoTankaData = CreateShainKyuyoTanka(usercontext, New NkyShainKyuyoTankaData, KYUYO_TSUKI_COUNT, resultData.NkyKyuyoTankaData)
        resultData.NkyShainKyuyoShikyuData = CreateShainKyuyoShikyu(usercontext, New NkyShainKyuyoShikyuData, KYUYO_TSUKI_COUNT, resultData.NkyKyuyoShikyuData)
        resultData.NkyShainKyuyoKojoData = CreateShainKyuyoKojo(usercontext, New NkyShainKyuyoKojoData, KYUYO_TSUKI_COUNT, resultData.NkyKyuyoKojoData)
        resultData.NkyShainShoyoShikyuData = CreateShainShoyoShikyu(usercontext, New NkyShainShoyoShikyuData, SHOYO_KAI_COUNT, resultData.NkyShoyoShikyuData)
        resultData.NkyShainShoyoKojoData = CreateShainShoyoKojo(usercontext, New NkyShainShoyoKojoData, SHOYO_KAI_COUNT, resultData.NkyShoyoKojoData)
        resultData.NkyShainHokenData = CreateShainHoken(usercontext, New NkyShainHokenData)
        resultData.NkyShainToukyuRirekiData = CreateShainToukyuRireki(usercontext, New NkyShainToukyuRirekiData)
        resultData.NkyShainKanyuRirekiData = CreateShainKanyuRireki(usercontext, New NkyShainKanyuRirekiData, resultData.NkyHokenData)
        resultData.NkyShainRyoritsuData = CreateShainRyoritsu(usercontext, New NkyShainRyoritsuData, resultData.NkyRyoritsuData)
        resultData.NkyShainJyuminzeiData = CreateShainJyuminzei(usercontext, New NkyShainJyuminzeiData)
        resultData.NkyShainTsukinTeikiData = CreateShainTsukinTeiki(usercontext, New NkyShainTsukinTeikiData)
        resultData.NkyShainFurikomiKozaData = CreateShainFurikomiKoza(usercontext, New NkyShainFurikomiKozaData)
        resultData.NkyGensenData = CreateGensen(usercontext, New NkyGensenData)
        Return resultData
    End Function

#End Region

#Region "社員マスタ"

    ''' <summary>社員情報: one row; the columns it shares with the client's basic info take their values from it.</summary>
    Friend Function CreateShainInfo(ByVal usercontext As UserContextData, ByVal ds As NkyShainInfoData, ByVal basicInfo As NkyBasicInfoData) As NkyShainInfoData
        Dim row As DataRow = AddTemplateRow(usercontext, ds.M_NkyShainInfo)
        If basicInfo IsNot Nothing AndAlso basicInfo.M_NkyBasicInfo.Rows.Count > 0 Then
            CopySharedColumns(basicInfo.M_NkyBasicInfo.Rows(0), row)
        End If
        ' 税額表区分, 本人障害者区分, 寡婦区分 and 通勤費計算区分 start at 0 (甲欄, 該当しない), as the data migration sets them for every employee.
        For Each kbn As String In {"ZeigakuhyoKbn", "HonShogaiKbn", "HonKafuKbn", "TsukinhiKeisanKbn"}
            row(kbn) = "0"
        Next
        Return ds
    End Function

    ''' <summary>社員フリー項目: one row.</summary>
    Friend Function CreateShainFreeKoumoku(ByVal usercontext As UserContextData, ByVal ds As NkyShainFreeKoumokuData) As NkyShainFreeKoumokuData
        AddTemplateRow(usercontext, ds.M_NkyShainFreeKoumoku)
        Return ds
    End Function

    ''' <summary>社員給与支給日: one row per pay date of the client's salary pay-date master, of the company setting (支給区分 0) a new employee starts with.</summary>
    Friend Function CreateShainKyuyoShikyubi(ByVal usercontext As UserContextData, ByVal ds As NkyShainKyuyoShikyubiData, ByVal kyuyoShikyubi As NkyKyuyoShikyubiData) As NkyShainKyuyoShikyubiData
        If kyuyoShikyubi IsNot Nothing Then
            For Each master As DataRow In kyuyoShikyubi.M_NkyKyuyoShikyubi.Select("ShikyuKbnID = 0")
                CopySharedColumns(master, AddTemplateRow(usercontext, ds.M_NkyShainKyuyoShikyubi))
            Next
        End If
        Return ds
    End Function

    ''' <summary>社員賞与支給日: one row per pay date of the client's bonus pay-date master, of the company setting (支給区分 0).</summary>
    Friend Function CreateShainShoyoShikyubi(ByVal usercontext As UserContextData, ByVal ds As NkyShainShoyoShikyubiData, ByVal shoyoShikyubi As NkyShoyoShikyubiData) As NkyShainShoyoShikyubiData
        If shoyoShikyubi IsNot Nothing Then
            For Each master As DataRow In shoyoShikyubi.M_NkyShoyoShikyubi.Select("ShikyuKbnID = 0")
                CopySharedColumns(master, AddTemplateRow(usercontext, ds.M_NkyShainShoyoShikyubi))
            Next
        End If
        Return ds
    End Function

    ''' <summary>社員配偶者: one row.</summary>
    Friend Function CreateShainHaigusha(ByVal usercontext As UserContextData, ByVal ds As NkyShainHaigushaData) As NkyShainHaigushaData
        AddTemplateRow(usercontext, ds.M_NkyShainHaigusha)
        Return ds
    End Function

    ''' <summary>社員扶養者: one row per dependant slot (FuyoID 1 to 10), as the dependants page and the year-end linkage fill them.</summary>
    Friend Function CreateShainFuyosha(ByVal usercontext As UserContextData, ByVal ds As NkyShainFuyoshaData) As NkyShainFuyoshaData
        For fuyoID As Integer = 1 To FUYO_COUNT
            AddTemplateRow(usercontext, ds.M_NkyShainFuyosha)("FuyoID") = fuyoID
        Next
        Return ds
    End Function

    ''' <summary>社員扶養人数: one row.</summary>
    Friend Function CreateShainFuyoNinzu(ByVal usercontext As UserContextData, ByVal ds As NkyShainFuyoNinzuData) As NkyShainFuyoNinzuData
        AddTemplateRow(usercontext, ds.M_NkyShainFuyoNinzu)
        Return ds
    End Function

    ''' <summary>社員給与単価: one row per month (Tsuki 1 to tsukiCount) and 単価 item of the client (items: its masters as the employee screen holds them; none: the items a new client gets).</summary>
    Friend Function CreateShainKyuyoTanka(ByVal usercontext As UserContextData, ByVal ds As NkyShainKyuyoTankaData, ByVal tsukiCount As Integer, Optional ByVal items As NkyKyuyoTankaData = Nothing) As NkyShainKyuyoTankaData
        AddMonthRows(usercontext, ds.M_NkyShainKyuyoTanka, tsukiCount, If(items, New NkyCreateKomonsakiLogic().CreateKyuyoTanka(usercontext, New NkyKyuyoTankaData())).M_NkyKyuyoTanka)
        Return ds
    End Function

    ''' <summary>社員給与支給: one row per month (Tsuki 1 to tsukiCount) and 支給 item of the client.</summary>
    Friend Function CreateShainKyuyoShikyu(ByVal usercontext As UserContextData, ByVal ds As NkyShainKyuyoShikyuData, ByVal tsukiCount As Integer, Optional ByVal items As NkyKyuyoShikyuData = Nothing) As NkyShainKyuyoShikyuData
        AddMonthRows(usercontext, ds.M_NkyShainKyuyoShikyu, tsukiCount, If(items, New NkyCreateKomonsakiLogic().CreateKyuyoShikyu(usercontext, New NkyKyuyoShikyuData())).M_NkyKyuyoShikyu)
        ' 基本給 (item 1) is an amount typed in (計算区分 1), as the page saves its first row and the data migration gives every employee.
        For Each row As DataRow In ds.M_NkyShainKyuyoShikyu.Select("KoumokuID = 1")
            row("KoumokuKeisanKbn") = "1"
        Next
        Return ds
    End Function

    ''' <summary>社員給与控除: one row per month (Tsuki 1 to tsukiCount) and 控除 item of the client.</summary>
    Friend Function CreateShainKyuyoKojo(ByVal usercontext As UserContextData, ByVal ds As NkyShainKyuyoKojoData, ByVal tsukiCount As Integer, Optional ByVal items As NkyKyuyoKojoData = Nothing) As NkyShainKyuyoKojoData
        AddMonthRows(usercontext, ds.M_NkyShainKyuyoKojo, tsukiCount, If(items, New NkyCreateKomonsakiLogic().CreateKyuyoKojo(usercontext, New NkyKyuyoKojoData())).M_NkyKyuyoKojo)
        Return ds
    End Function

    ''' <summary>社員賞与支給: one row per bonus payment (Kai 1 to kaiCount) and bonus 支給 item of the client.</summary>
    Friend Function CreateShainShoyoShikyu(ByVal usercontext As UserContextData, ByVal ds As NkyShainShoyoShikyuData, ByVal kaiCount As Integer, Optional ByVal items As NkyShoyoShikyuData = Nothing) As NkyShainShoyoShikyuData
        AddKaiRows(usercontext, ds.M_NkyShainShoyoShikyu, kaiCount, If(items, New NkyCreateKomonsakiLogic().CreateShoyoShikyu(usercontext, New NkyShoyoShikyuData())).M_NkyShoyoShikyu)
        Return ds
    End Function

    ''' <summary>社員賞与控除: one row per bonus payment (Kai 1 to kaiCount) and bonus 控除 item of the client.</summary>
    Friend Function CreateShainShoyoKojo(ByVal usercontext As UserContextData, ByVal ds As NkyShainShoyoKojoData, ByVal kaiCount As Integer, Optional ByVal items As NkyShoyoKojoData = Nothing) As NkyShainShoyoKojoData
        AddKaiRows(usercontext, ds.M_NkyShainShoyoKojo, kaiCount, If(items, New NkyCreateKomonsakiLogic().CreateShoyoKojo(usercontext, New NkyShoyoKojoData())).M_NkyShoyoKojo)
        Return ds
    End Function

    ''' <summary>社員保険: one row.</summary>
    Friend Function CreateShainHoken(ByVal usercontext As UserContextData, ByVal ds As NkyShainHokenData) As NkyShainHokenData
        AddTemplateRow(usercontext, ds.M_NkyShainHoken)
        Return ds
    End Function

    ''' <summary>社員等級履歴: one row.</summary>
    Friend Function CreateShainToukyuRireki(ByVal usercontext As UserContextData, ByVal ds As NkyShainToukyuRirekiData) As NkyShainToukyuRirekiData
        AddTemplateRow(usercontext, ds.M_NkyShainToukyuRireki)
        Return ds
    End Function

    ''' <summary>
    ''' 社員加入履歴: one row per insurance type of the client's insurance master (HokenShubetsu 1 health,
    ''' 2 nursing care, 3 pension, 4 pension fund, 5 employment insurance), not yet insured.
    ''' </summary>
    Friend Function CreateShainKanyuRireki(ByVal usercontext As UserContextData, ByVal ds As NkyShainKanyuRirekiData, ByVal hoken As NkyHokenData) As NkyShainKanyuRirekiData
        For hokenShubetsu As Integer = 1 To 5
            Dim row As DataRow = AddTemplateRow(usercontext, ds.M_NkyShainKanyuRireki)
            row("HokenShubetsu") = hokenShubetsu
        Next
        Return ds
    End Function

    ''' <summary>社員料率: one row per insurance type of the client's rate master, with the client's rates.</summary>
    Friend Function CreateShainRyoritsu(ByVal usercontext As UserContextData, ByVal ds As NkyShainRyoritsuData, ByVal ryoritsu As NkyRyoritsuData) As NkyShainRyoritsuData
        If ryoritsu IsNot Nothing Then
            Dim done As New List(Of Integer)
            For Each master As DataRow In ryoritsu.M_NkyRyoritsu.Rows
                Dim hokenShubetsu As Integer = NInt(master("HokenShubetsu"))
                If done.Contains(hokenShubetsu) Then
                    Continue For
                End If
                done.Add(hokenShubetsu)
                Dim row As DataRow = AddTemplateRow(usercontext, ds.M_NkyShainRyoritsu)
                row("HokenShubetsu") = hokenShubetsu
                CopyColumn(master, row, "ZentaiRyoritsu")
                CopyColumn(master, row, "Ryoritsu")
            Next
        End If
        Return ds
    End Function

    ''' <summary>社員住民税: one row.</summary>
    Friend Function CreateShainJyuminzei(ByVal usercontext As UserContextData, ByVal ds As NkyShainJyuminzeiData) As NkyShainJyuminzeiData
        AddTemplateRow(usercontext, ds.M_NkyShainJyuminzei)
        Return ds
    End Function

    ''' <summary>社員通勤定期: one row per commuter pass (TsukinTeikiID 1 to 5), as the commuting page and the data migration fill them.</summary>
    Friend Function CreateShainTsukinTeiki(ByVal usercontext As UserContextData, ByVal ds As NkyShainTsukinTeikiData) As NkyShainTsukinTeikiData
        For tsukinTeikiID As Integer = 1 To TSUKIN_TEIKI_COUNT
            AddTemplateRow(usercontext, ds.M_NkyShainTsukinTeiki)("TsukinTeikiID") = tsukinTeikiID
        Next
        Return ds
    End Function

    ''' <summary>社員振込口座: accounts 1 and 2 (FurikomiKozaID) of the salary (KyuyoShoyoKbn 1) and of the bonus (2), as the account page, the bank transfer file and the text conversion find them.</summary>
    Friend Function CreateShainFurikomiKoza(ByVal usercontext As UserContextData, ByVal ds As NkyShainFurikomiKozaData) As NkyShainFurikomiKozaData
        For Each kyuyoShoyoKbn As String In {"1", "2"}
            For Each furikomiKozaID As String In {"1", "2"}
                Dim row As DataRow = AddTemplateRow(usercontext, ds.M_NkyShainFurikomiKoza)
                row("KyuyoShoyoKbn") = kyuyoShoyoKbn
                row("FurikomiKozaID") = furikomiKozaID
            Next
        Next
        Return ds
    End Function

    ''' <summary>源泉: one row, which the employee screen saves with the employee and 源泉徴収票入力 reads.</summary>
    Friend Function CreateGensen(ByVal usercontext As UserContextData, ByVal ds As NkyGensenData) As NkyGensenData
        AddTemplateRow(usercontext, ds.M_NkyGensen)
        Return ds
    End Function

#End Region

#Region "明細"

    ''' <summary>給与明細: one row.</summary>
    Friend Function CreateKyuyoMeisai(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoMeisaiData) As NkyKyuyoMeisaiData
        AddTemplateRow(usercontext, ds.T_NkyKyuyoMeisai)
        Return ds
    End Function

    ''' <summary>給与明細勤怠: one row.</summary>
    Friend Function CreateKyuyoMeisaiKintai(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoMeisaiKintaiData) As NkyKyuyoMeisaiKintaiData
        AddTemplateRow(usercontext, ds.T_NkyKyuyoMeisaiKintai)
        Return ds
    End Function

    ''' <summary>給与明細単価: one row.</summary>
    Friend Function CreateKyuyoMeisaiTanka(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoMeisaiTankaData) As NkyKyuyoMeisaiTankaData
        AddTemplateRow(usercontext, ds.T_NkyKyuyoMeisaiTanka)
        Return ds
    End Function

    ''' <summary>給与明細支給: one row.</summary>
    Friend Function CreateKyuyoMeisaiShikyu(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoMeisaiShikyuData) As NkyKyuyoMeisaiShikyuData
        AddTemplateRow(usercontext, ds.T_NkyKyuyoMeisaiShikyu)
        Return ds
    End Function

    ''' <summary>給与明細控除: one row.</summary>
    Friend Function CreateKyuyoMeisaiKojo(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoMeisaiKojoData) As NkyKyuyoMeisaiKojoData
        AddTemplateRow(usercontext, ds.T_NkyKyuyoMeisaiKojo)
        Return ds
    End Function

    ''' <summary>給与明細その他: one row.</summary>
    Friend Function CreateKyuyoMeisaiSonota(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoMeisaiSonotaData) As NkyKyuyoMeisaiSonotaData
        AddTemplateRow(usercontext, ds.T_NkyKyuyoMeisaiSonota)
        Return ds
    End Function

    ''' <summary>賞与明細: one row.</summary>
    Friend Function CreateShoyoMeisai(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoMeisaiData) As NkyShoyoMeisaiData
        AddTemplateRow(usercontext, ds.T_NkyShoyoMeisai)
        Return ds
    End Function

    ''' <summary>賞与明細支給: one row.</summary>
    Friend Function CreateShoyoMeisaiShikyu(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoMeisaiShikyuData) As NkyShoyoMeisaiShikyuData
        AddTemplateRow(usercontext, ds.T_NkyShoyoMeisaiShikyu)
        Return ds
    End Function

    ''' <summary>賞与明細控除: one row.</summary>
    Friend Function CreateShoyoMeisaiKojo(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoMeisaiKojoData) As NkyShoyoMeisaiKojoData
        AddTemplateRow(usercontext, ds.T_NkyShoyoMeisaiKojo)
        Return ds
    End Function

    ''' <summary>賞与明細その他: one row.</summary>
    Friend Function CreateShoyoMeisaiSonota(ByVal usercontext As UserContextData, ByVal ds As NkyShoyoMeisaiSonotaData) As NkyShoyoMeisaiSonotaData
        AddTemplateRow(usercontext, ds.T_NkyShoyoMeisaiSonota)
        Return ds
    End Function

    ''' <summary>社保算定: one row.</summary>
    Friend Function CreateShahoSantei(ByVal usercontext As UserContextData, ByVal ds As NkyShahoSanteiData) As NkyShahoSanteiData
        AddTemplateRow(usercontext, ds.T_NkyShahoSantei)
        Return ds
    End Function

#End Region

#Region "private"

    ''' <summary>Adds one template row per month, Tsuki 1 to count, and item (the items a new client gets, NkyCreateKomonsakiLogic).</summary>
    Private Sub AddMonthRows(ByVal usercontext As UserContextData, ByVal table As DataTable, ByVal count As Integer, ByVal items As DataTable)
        For tsuki As Integer = 1 To count
            For Each row As DataRow In AddItemRows(usercontext, table, items)
                SetIfColumn(row, "Tsuki", tsuki)
                SetIfColumn(row, "Kai", 1)
            Next
        Next
    End Sub

    ''' <summary>Adds one template row per bonus payment, Kai 1 to count, and item.</summary>
    Private Sub AddKaiRows(ByVal usercontext As UserContextData, ByVal table As DataTable, ByVal count As Integer, ByVal items As DataTable)
        For kai As Integer = 1 To count
            For Each row As DataRow In AddItemRows(usercontext, table, items)
                SetIfColumn(row, "Kai", kai)
            Next
        Next
    End Sub

    ''' <summary>Adds one template row per item, with the item's KoumokuKbn and KoumokuID (the employee's pages and the data migration find an item's row by them).</summary>
    Private Function AddItemRows(ByVal usercontext As UserContextData, ByVal table As DataTable, ByVal items As DataTable) As List(Of DataRow)
        Dim rows As New List(Of DataRow)
        For Each item As DataRow In items.Rows
            Dim row As DataRow = AddTemplateRow(usercontext, table)
            row("KoumokuKbn") = item("KoumokuKbn")
            row("KoumokuID") = item("KoumokuID")
            rows.Add(row)
        Next
        Return rows
    End Function

    ''' <summary>
    ''' Adds a row to table with the keys of the user context, KanriID 0, the open period, the
    ''' updating user and time, and a zero/empty/False value in each other column that may not be null;
    ''' a check (Boolean) column is False, its table's default, which an insert of the row would not take.
    ''' </summary>
    Private Function AddTemplateRow(ByVal usercontext As UserContextData, ByVal table As DataTable) As DataRow
        Dim row As DataRow = table.NewRow()
        For Each col As DataColumn In table.Columns
            If col.ReadOnly OrElse col.AutoIncrement OrElse col.Expression <> String.Empty Then
                Continue For
            End If
            Select Case col.ColumnName
                Case "JimushoID"
                    row(col) = usercontext.JimushoID
                Case "NaibuID"
                    row(col) = usercontext.Komonsaki.NaibuID
                Case "KanriID"
                    row(col) = 0
                Case "StartYmd"
                    row(col) = "00000000"
                Case "EndYmd"
                    row(col) = "99999999"
                Case "LastUpdateUserID"
                    row(col) = usercontext.User.UserID
                Case "LastUpdateTime"
                    row(col) = Date.Now
                Case Else
                    If (Not col.AllowDBNull OrElse col.DataType Is GetType(Boolean)) AndAlso (col.DefaultValue Is Nothing OrElse col.DefaultValue Is DBNull.Value) Then
                        row(col) = EmptyValue(col.DataType)
                    End If
            End Select
        Next
        table.Rows.Add(row)
        Return row
    End Function

    Private Shared Function EmptyValue(ByVal type As Type) As Object
        If type Is GetType(String) Then
            Return String.Empty
        ElseIf type Is GetType(Boolean) Then
            Return False
        ElseIf type Is GetType(Date) Then
            Return Date.MinValue
        ElseIf type Is GetType(Byte()) Then
            Return New Byte() {}
        ElseIf type.IsValueType Then
            Return Convert.ChangeType(0, type)
        End If
        Return DBNull.Value
    End Function

    ''' <summary>Copies the columns that source and target share, but the keys and update stamps of the target.</summary>
    Private Shared Sub CopySharedColumns(ByVal source As DataRow, ByVal target As DataRow)
        For Each col As DataColumn In source.Table.Columns
            Select Case col.ColumnName
                Case "JimushoID", "NaibuID", "KanriID", "LastUpdateUserID", "LastUpdateTime", "RowVersion", "UpdateVersion"
                    Continue For
            End Select
            CopyColumn(source, target, col.ColumnName)
        Next
    End Sub

    Private Shared Sub CopyColumn(ByVal source As DataRow, ByVal target As DataRow, ByVal columnName As String)
        If Not target.Table.Columns.Contains(columnName) OrElse target.Table.Columns(columnName).ReadOnly Then
            Return
        End If
        If source(columnName) Is DBNull.Value AndAlso Not target.Table.Columns(columnName).AllowDBNull Then
            Return
        End If
        target(columnName) = source(columnName)
    End Sub

    Private Shared Sub SetIfColumn(ByVal row As DataRow, ByVal columnName As String, ByVal value As Object)
        If row.Table.Columns.Contains(columnName) Then
            row(columnName) = value
        End If
    End Sub

#End Region

End Class
