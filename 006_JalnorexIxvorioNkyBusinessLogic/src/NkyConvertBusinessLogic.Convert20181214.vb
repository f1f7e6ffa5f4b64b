' Two version-migration steps that rewrite a loaded user DataSet in place and return the same
' instance. Each step derives new column values from existing ones, moves commuting-cost values
' between columns, and adds master rows to M_NkyDataKoumoku or M_NkyOutputStyle only when no row
' with the same key exists. Each step gathers the names of the tables it touched, writes its
' version value into UpdateVersion on the first M_NkyBasicInfo row, and registers those names in
' ConvertedTable. Both steps read row 0 of M_NkyBasicInfo, so that table must hold at least one
' row.
Imports Microsoft.VisualBasic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Common.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Partial Public Class NkyConvertBusinessLogic
       Inherits BusinessLogicBase

#Region "デ－タ変換"

       ''' <summary>
       '''入力済みのバージョンアップされるユーザデータを変換処理を実行します
       ''' </summary>
       ''' <param name="userContext">ユーザコンテキスト</param>
       ''' <param name="ds">ユーザデータ</param>
       ''' <remarks>ユーザデータの入力状態を保ったままバージョンアップを行う場合は、
       ''' 前バージョンを利用して入力したデータを保持したデータセットをDB等から取得します。
       ''' IDを発行するなどのバージョンアップに伴う特別な作業であったり
       ''' 前バージョンの情報を利用して次バージョンのデータとして使うために必要な情報を得ることは、それぞれに任せられます。</remarks>
       ''' <history version=""></history>
       Private Function Convert20181214(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet


           ' Names of the tables this step changes; they are registered in ConvertedTable only
           ' after every change below has been applied.
           Dim addList As New List(Of String)
           addList.Add("T_NkyShahoSantei")
           Dim ShokoukyuKbn As String = String.Empty

           For Each dr As Jalnorex.Ixvorio.Nky.Data.NkyShahoSanteiData.T_NkyShahoSanteiRow In ds.Tables("T_NkyShahoSantei").Rows

               ' The code is taken from the sign of ShokoukyuSa and overwrites any previous value:
               ' 5000 gives "1", -200 gives "2", and 0 gives "0".
               If dr.ShokoukyuSa > 0 Then
                   ShokoukyuKbn = "1"
               ElseIf dr.ShokoukyuSa < 0 Then
                   ShokoukyuKbn = "2"
               Else
                   ShokoukyuKbn = "0"
               End If

               dr.ShokoukyuKbn = ShokoukyuKbn

           Next

           addList.Add("M_NkyShainTsukinTeiki")
           Dim TsukinKbn As String = String.Empty
           Dim ShainInfoTable As NkyShainInfoData.M_NkyShainInfoDataTable = ds.Tables("M_NkyShainInfo")
           Dim ShainInfoRow As NkyShainInfoData.M_NkyShainInfoRow = Nothing

           ' This loop reads TsukinKbnID from M_NkyShainInfo before the next loop can rewrite it
           ' to 8, so the value copied here is the one before conversion.
           For Each dr As Jalnorex.Ixvorio.Nky.Data.NkyShainTsukinTeikiData.M_NkyShainTsukinTeikiRow In ds.Tables("M_NkyShainTsukinTeiki").Rows

               ' Reset for each row so that a value found for the previous row is not carried over
               ' when no employee row matches.
               TsukinKbn = String.Empty


               ' A positive TeikiShikyu copies the TsukinKbnID of the employee row with the same
               ' KanriID. If there is no match, or the ID is null, the result stays an empty
               ' string. Zero or a negative amount gives "1".
               If dr.TeikiShikyu > 0 Then
                   ShainInfoRow = (From row As Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData.M_NkyShainInfoRow In ShainInfoTable _
                                   Where dr.KanriID = row.KanriID).FirstOrDefault()

                   If ShainInfoRow IsNot Nothing Then

                       If Not ShainInfoRow.IsTsukinKbnIDNull Then
                           TsukinKbn = ShainInfoRow.TsukinKbnID.ToString()
                       End If

                   End If

               Else
                   TsukinKbn = "1"
               End If

               dr.TeikiTsukinKbn = TsukinKbn


           Next

           ShainInfoRow = Nothing
           addList.Add("M_NkyShainInfo")

           For Each dr As Jalnorex.Ixvorio.Nky.Data.NkyShainInfoData.M_NkyShainInfoRow In ShainInfoTable

               ' Evaluated first, while Tsukinhi still holds its original amount, because the
               ' amount is nulled further down. For example, calculation code "1" with Tsukinhi 0
               ' gives True, and any other combination gives False.
               If "1".Equals(dr.TsukinhiKeisanKbn) AndAlso 0 = dr.Tsukinhi Then
                   dr.HendoTsukinhiInputKbn = True
               Else
                   dr.HendoTsukinhiInputKbn = False
               End If

               ' For rows with TsukinKbnID 1, the amount always moves to KotsuTsukinhi. The item
               ' ID and the upper limit move only when the calculation code is "1"; otherwise they
               ' stay in their original columns.
               If 1 = dr.TsukinKbnID Then

                   '交通機関通勤費に移動
                   dr.KotsuTsukinhi = dr.Tsukinhi
                   dr.SetTsukinhiNull()
                   If "1".Equals(dr.TsukinhiKeisanKbn) Then

                       dr.KotsuTsukinhiKoumokuID = dr.TsukinhiKoumokuID
                       dr.SetTsukinhiKoumokuIDNull()

                       dr.KotsuTsukinhiJyogen = dr.TsukinhiJyogen
                       dr.SetTsukinhiJyogenNull()

                   End If


               End If

               '通勤費を計算する
               If "1".Equals(dr.TsukinhiKeisanKbn) AndAlso Not dr.IsTsukinhiKoumokuKbnNull Then

                   '交通機関通勤費
                   If 1 = dr.TsukinKbnID Then
                       'TsukinhiKoumokuKbn (通勤費区分)をKotsuTsukinhiKoumokuKbn(交通機関通勤費区分)に設定する  KotsuTsukinhiKoumokuKbn = "1" を設定
                       'TsukinhiKoumokuKbn(通勤費区分)をnullにする
                       dr.SetTsukinhiKoumokuKbnNull()
                       dr.KotsuTsukinhiKoumokuKbn = "1"
                   Else
                       'TsukinhiKoumokuKbn(通勤費区分) TsukinhiKoumokuKbn = "1"を設定
                       'KotsuTsukinhiKoumokuKbn(交通機関通勤費区分)をnullにする
                       dr.TsukinhiKoumokuKbn = "1"
                       dr.SetKotsuTsukinhiKoumokuKbnNull()
                   End If

               Else

                   '通勤費区分、交通機関通勤費区分をnullにする
                   dr.SetTsukinhiKoumokuKbnNull()
                   dr.SetKotsuTsukinhiKoumokuKbnNull()

               End If

               '固定なし　→　自動計算あり
               If "2".Equals(dr.TsukinhiKeisanKbn) Then
                   dr.TsukinhiKeisanKbn = "0"
               End If

               '通勤費直接入力の"1"の場合、"8"に変更
               If dr.TsukinKbnID = 1 AndAlso
                   Not dr.HendoTsukinhiInputKbn Then
                   dr.TsukinKbnID = 8
               End If
               ' Set to True on every employee row, whatever its other values.
               dr.NenchoRendoTaishoKbn = True
           Next
           ShainInfoTable = Nothing


           '計算締区分（給与計算締め区分)の追加
           addList.Add("M_NkyBasicInfo")
           ' Only the first row is updated, and the three fields get fixed values.
           Dim basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow = ds.Tables("M_NkyBasicInfo").Rows(0)
           basicInfo.LastShikyuKbn = "0"
           basicInfo.LastShikyuTsukiKai = 12
           basicInfo.LastShotokuZeiIkoKbn = False
           basicInfo = Nothing

           addList.Add("M_NkyKyuyoTanka")

           ' Every unit-price row is overwritten with the same two fixed codes, regardless of its
           ' earlier contents.
           For Each dr As Jalnorex.Ixvorio.Nky.Data.NkyKyuyoTankaData.M_NkyKyuyoTankaRow In ds.Tables("M_NkyKyuyoTanka").Rows
               dr.MaeTankaHasuShoriTanni = "0"
               dr.MaeTankaHasuShoriKbn = "3"
           Next


           addList.Add("M_NkyDataKoumoku")
           Dim nkyDataKoumokuDataTable As Jalnorex.Ixvorio.Nky.Data.NkyDataKoumokuData.M_NkyDataKoumokuDataTable
           nkyDataKoumokuDataTable = ds.Tables("M_NkyDataKoumoku")


           Dim koumokuRow As Jalnorex.Ixvorio.Nky.Data.NkyDataKoumokuData.M_NkyDataKoumokuRow = Nothing

           ' 項目名更新対象リスト
           Dim updateKoumokus As New Dictionary(Of Integer, String)
           ' The keys 6 to 9 are contiguous, so the Min-to-Max loop below visits exactly these
           ' four sub IDs and the dictionary lookup always succeeds.
           updateKoumokus.Add(6, "交通機関以外通勤費計算区分コード")
           updateKoumokus.Add(7, "交通機関以外通勤費計算区分")
           updateKoumokus.Add(8, "交通機関以外通勤費")
           updateKoumokus.Add(9, "交通機関以外通勤費上限額")

           ' 更新項目のデータ項目名を変更する
           For i As Integer = updateKoumokus.Keys.Min To updateKoumokus.Keys.Max
               ' Looks for an existing, non-deleted item with kind "05", ID 16 and the current sub
               ' ID. The row is renamed only if it is found; no row is added when it is missing.
               koumokuRow = (From row As System.Data.DataRow In nkyDataKoumokuDataTable _
                       Where row.RowState <> DataRowState.Deleted AndAlso _
                           row.Field(Of String)("DataKoumokuKbn") = "05" AndAlso _
                           row.Field(Of Integer)("DataKoumokuID") = 16 AndAlso _
                           row.Field(Of Integer)("DataSubKoumokuID") = i _
                       Select row).FirstOrDefault()

               If koumokuRow IsNot Nothing Then koumokuRow.DataKoumokuName = updateKoumokus(i)

           Next

           ' The position of each name matches the position in every values array below. Both
           ' lists have ten entries, so the copy loop pairs values(n) with columnNames(n).
           Dim columnNames As String() = {"DataKoumokuKbn", "DataKoumokuID", "DataSubKoumokuID", "StartYmd", "EndYmd", "DataKoumokuName", "DataKoumokuTable", "DataKoumokuColumn", "DataKoumokuUpdateFlg", "HyojiJunjo"}

           Dim additems As New List(Of Object())
           additems.Add(New Object() {"05", 16, 1, "00000000", "99999999", "通勤定期１通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", True, 40})
           additems.Add(New Object() {"05", 16, 2, "00000000", "99999999", "通勤定期２通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", True, 41})
           additems.Add(New Object() {"05", 16, 3, "00000000", "99999999", "通勤定期３通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", True, 42})
           additems.Add(New Object() {"05", 16, 4, "00000000", "99999999", "通勤定期４通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", True, 43})
           additems.Add(New Object() {"05", 16, 5, "00000000", "99999999", "通勤定期５通勤区分", "M_NkyShainTsukinTeiki", "TeikiTsukinKbn", True, 44})
           additems.Add(New Object() {"05", 17, 0, "00000000", "99999999", "交通機関通勤費計算区分コード", "M_NkyShainInfo", "KotsuTsukinhiKoumokuID", True, 45})
           additems.Add(New Object() {"05", 18, 1, "00000000", "99999999", "交通機関通勤費計算区分", "M_NkyKyuyoKintai", "KoumokuName", False, 46})
           additems.Add(New Object() {"05", 19, 0, "00000000", "99999999", "交通機関通勤費", "M_NkyShainInfo", "KotsuTsukinhi", True, 47})
           additems.Add(New Object() {"05", 20, 0, "00000000", "99999999", "交通機関通勤費上限額", "M_NkyShainInfo", "KotsuTsukinhiJyogen", True, 48})
           additems.Add(New Object() {"05", 21, 0, "00000000", "99999999", "通勤費明細直接入力区分", "M_NkyShainInfo", "HendoTsukinhiInputKbn", True, 49})

           Dim datas As List(Of Object()) = additems


           Dim newRow As Jalnorex.Ixvorio.Nky.Data.NkyDataKoumokuData.M_NkyDataKoumokuRow = Nothing
           Dim DataKoumokuKbn As String = String.Empty
           Dim DataKoumokuID As Integer = 0
           Dim DataSubKoumokuID As Integer = 0

           'データ項目マスタの処置
           For Each values As Object() In datas

               DataKoumokuKbn = CType(values(0), String)
               DataKoumokuID = CType(values(1), Integer)
               DataSubKoumokuID = CType(values(2), Integer)

               ' Existence is checked on the three key columns, skipping deleted rows, so a key
               ' that is already present is left unchanged and running the step again adds no
               ' duplicates.
               Dim ExistsRows As Boolean = (From row As System.Data.DataRow In nkyDataKoumokuDataTable _
                Where row.RowState <> DataRowState.Deleted AndAlso _
                    row.Field(Of String)("DataKoumokuKbn") = DataKoumokuKbn AndAlso _
                    row.Field(Of Integer)("DataKoumokuID") = DataKoumokuID AndAlso _
                    row.Field(Of Integer)("DataSubKoumokuID") = DataSubKoumokuID
                Select row).Any

               If Not ExistsRows Then

                   newRow = nkyDataKoumokuDataTable.NewM_NkyDataKoumokuRow
                   ' JimushoID is a fixed literal here, whereas Convert20191218 takes it from
                   ' userContext.JimushoID.
                   newRow.JimushoID = "Jalnorex00"
                   newRow.NaibuID = userContext.Komonsaki.NaibuID
                   For ColumnCount As Integer = 0 To columnNames.Count() - 1

                       newRow(columnNames(ColumnCount)) = values(ColumnCount)
                   Next
                   nkyDataKoumokuDataTable.AddM_NkyDataKoumokuRow(newRow)

               End If

           Next


           ' The version value is written only after all rows have been changed, on the same first
           ' row of M_NkyBasicInfo that was updated above.
           ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20181214"
           ' Only names that are not yet present are added, each with a value of Nothing. Entries
           ' already in ConvertedTable are left as they are.
           For Each tableName In addList
               If Not ConvertedTable.ContainsKey(tableName) Then
                   ConvertedTable(tableName) = Nothing
               End If
           Next
           Return ds

       End Function


       ''' <summary>
       '''入力済みのバージョンアップされるユーザデータを変換処理を実行します
       ''' </summary>
       ''' <param name="userContext">ユーザコンテキスト</param>
       ''' <param name="ds">ユーザデータ</param>
       ''' <remarks>ユーザデータの入力状態を保ったままバージョンアップを行う場合は、
       ''' 前バージョンを利用して入力したデータを保持したデータセットをDB等から取得します。
       ''' IDを発行するなどのバージョンアップに伴う特別な作業であったり
       ''' 前バージョンの情報を利用して次バージョンのデータとして使うために必要な情報を得ることは、それぞれに任せられます。</remarks>
       ''' <history version=""></history>
       Private Function Convert20191218(ByVal userContext As UserContextData, ByVal ds As DataSet) As DataSet

           ' Plays the same role as addList in Convert20181214: it collects the names of the
           ' changed tables for ConvertedTable.
           Dim convertList As New List(Of String)
           convertList.Add("M_NkyBasicInfo")

           ' データ基本情報マスタの変換
           Dim infoRow As Nky.Data.NkyBasicInfoData.M_NkyBasicInfoRow = ds.Tables("M_NkyBasicInfo").Rows(0)
           infoRow.GyoseikuCheckKbn = False
           ' The base date is taken from the client's FromJigyoNendo held in the user context.
           infoRow.YuukyuKijunDate = userContext.Komonsaki.FromJigyoNendo
           infoRow.YuukyuOutputTaishoKbn = "1"
           infoRow = Nothing

           convertList.Add("M_NkyOutputStyle") '出力様式マスタ

           Dim addItems As New Dictionary(Of String, String)
           addItems.Add("029", "個人別コメント付")
           addItems.Add("030", "１人に１人分")

           For Each key In addItems.Keys

               ' A style row is added only when no row with type "1" and this code exists, so a
               ' second run adds nothing for codes "029" and "030".
               If Not ds.Tables("M_NkyOutputStyle").AsEnumerable.Any(Function(row) _
                   row.Field(Of String)("OutputStyleType") = "1" AndAlso _
                   row.Field(Of String)("OutputStyleCode") = key _
                   ) Then


                   Dim newRow As DataRow = ds.Tables("M_NkyOutputStyle").NewRow
                   newRow("JimushoID") = userContext.JimushoID
                   newRow("NaibuID") = userContext.Komonsaki.NaibuID
                   newRow("OutputStyleType") = "1"
                   newRow("OutputStyleCode") = key
                   newRow("StartYmd") = "00000000"
                   newRow("EndYmd") = "99999999"
                   newRow("OutputStyleName") = addItems(key)
                   newRow("OutputStyleKbn") = "0"
                   ' M_NkyOutputStyleに行追加
                   ds.Tables("M_NkyOutputStyle").Rows.Add(newRow)

                   newRow = Nothing

               End If
           Next

           convertList.Add("M_NkyShainInfo")

           ' 社員情報の変換
           For Each row As DataRow In ds.Tables("M_NkyShainInfo").Rows
               ' Every employee row is set to False, overwriting any earlier value.
               row("YuukyuKijunDate1Kbn") = False '「0:パラメータ指定の「期間の開始日」を優先する」に設定する
           Next

           convertList.Add("M_NkyDataKoumoku")
           'M_NkyDataKoumokuマスタの変更

           ' 全件取得
           Dim query = From row As DataRow In ds.Tables("M_NkyDataKoumoku")

           ' 存在するもの
           Dim existsQuery = From row As DataRow In query
                                 Where Not row Is Nothing AndAlso _
                                  row.Field(Of String)("DataKoumokuKbn") = "07"

           ' 変更
           Dim itemList As New Dictionary(Of Integer, Dictionary(Of String, String)) From {{14, New Dictionary(Of String, String) From _
           {{"DataKoumokuName", "基準日"}, {"DataKoumokuColumn", "YuukyuKijunDate1"}}}, _
           {15, New Dictionary(Of String, String) From {{"DataKoumokuName", "基準日２"}, {"DataKoumokuColumn", "YuukyuKijunDate2"}}}}

           ' 更新の処理
           Dim insertRow As DataRow = Nothing

           For Each item In itemList
               ' データ項目に存在しないものを処理
               If Not existsQuery.Any(Function(row) _
                     row.Field(Of Integer)("DataKoumokuID") = item.Key) Then

                   insertRow = ds.Tables("M_NkyDataKoumoku").NewRow

                   insertRow("JimushoID") = userContext.JimushoID
                   insertRow("NaibuID") = userContext.Komonsaki.NaibuID
                   insertRow("DataKoumokuKbn") = "07"
                   insertRow("DataKoumokuID") = item.Key
                   insertRow("DataSubKoumokuID") = 0
                   insertRow("StartYmd") = "00000000"
                   insertRow("EndYmd") = "99999999"
                   insertRow("DataKoumokuName") = item.Value("DataKoumokuName")
                   insertRow("DataKoumokuTable") = "M_NkyShainInfo"
                   insertRow("DataKoumokuColumn") = item.Value("DataKoumokuColumn")
                   insertRow("DataKoumokuUpdateFlg") = True
                   ' The display order reuses the dictionary key, so the new rows get 14 and 15.
                   insertRow("HyojiJunjo") = item.Key

                   ds.Tables("M_NkyDataKoumoku").Rows.Add(insertRow)
                   insertRow = Nothing
               End If
           Next

           existsQuery = Nothing
           query = Nothing

           ' The version value is stamped after the changes above, in the same way as in
           ' Convert20181214.
           ds.Tables("M_NkyBasicInfo").Rows(0)("UpdateVersion") = "20191218"
           For Each tableName In convertList
               If Not ConvertedTable.ContainsKey(tableName) Then
                   ConvertedTable(tableName) = Nothing
               End If
           Next
           convertList = Nothing

           Return ds

       End Function

#End Region

   End Class
