' Reads the detail rows of an input sheet into the DataSet held by m_inputSheetResultData. There
' are two sources: an Excel workbook driven through COM automation, or the on-screen grid shtInfo.
' m_kinoKbn picks the salary or bonus result type in both paths. Both paths build rows with fixed
' columns 0–17 followed by one column per row of the title table NkyTitleData. The grid path also
' compares each employee with m_PreInputSheetData and appends changed KanriIDs to
' ModifiedKanriIDList, using CheckModifiedMeisai as the per-column test.
Option Strict On
Option Explicit On
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Data.UserContextData
Imports Jalnorex.Ixvorio.Framework.Data.ResultData
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.AccessController
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.FormatValue
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyInputSheetCommon

#Region "部分定義No.4"
#Region "定数・メンバー変数"

 '給与国民年金基金選択値

 '更新処理で使う画面項目

#End Region

#Region "明細インプットシート（Excel）"
 '------------------------------------------------------------------------------
 '   名称： 明細インプットシート（Excel）
 '   機能： Excelからインプットシートのデータを取得する(外部委託者用)
 '   備考：
 '------------------------------------------------------------------------------
 Private Function GetMeisaiDataForExecel(ByVal frm As frmNkyBase) As Boolean

#Region "定数、変数の定義"
   ' Excel objects are typed as Object and reached through Type.InvokeMember, because Option
   ' Strict On forbids late-bound member calls on Object; the Finally block releases each one.
   Dim objApp As Object                    'Excelアプリケーション用のオブジェクト
   Dim objBooks As Object                  'ワークブック用のオブジェクト
   Dim objBook As Object                   'ワークブック作成（読込）用オブジェクト
   Dim objSheets As Object                 'シート用のオブジェクト
   Dim objSheet As Object                  'シート作成（読込）用オブジェクト
   Dim objHeaderCells As Object            'ヘッダセルアクセス用のオブジェクト
   Dim objCells As Object                  'セルアクセス用のオブジェクト
   Dim objType As System.Type              'Excelアプリケーションの型
   ' Range.Value on a multi-cell range returns a 1-based two-dimensional array indexed (row,
   ' column), so every index into shtValue and headerName starts at 1.
   Dim shtValue(,) As Object               '読み込んだインプットシート値
   Dim headerName(,) As Object             'ヘッダ情報
   Dim discription As String               '読み込んだファイル名

   ' Holds the newly read rows; it replaces NkyInputSheetData only after the whole workbook has
   ' been read without an exception.
   Dim inputSheetData As DataSet = New DataSet     '作業用データセット
   Dim kanriData As DataSet = New DataSet          '管理データ用データセット
   Dim Col As Integer                              '列カウンタ
   Dim dtRow As DataRow                            'データレコード

   Dim i As Integer
   Dim m As Integer
   Dim iGetCellRow As Integer

   Dim KinmuData As DataSet

   Dim iHeaderCol As Integer               'ヘッダ情報の列数

   ' First sheet row of the current block: it starts at 5 and grows by 1000 after each block.
   Dim TableNo As Integer                  '読み込み開始行
#End Region

   ' The progress dialog covers the column setup, is closed before the file dialog opens, and is
   ' shown again once a file has been chosen.
   Dim progress As JalnorexProgressDialog = New JalnorexProgressDialog
   progress.UseWaitMessage = True
   progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
   progress.Show(frm)

   ' The branches differ only in the result type being cast; table columns 0–17 are fixed, so the
   ' per-title values start at column 18.
   If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
     KinmuData = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyTitleData
     kanriData = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyInputSheetData
     iHeaderCol = 18
   Else
     KinmuData = CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyTitleData
     kanriData = CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyInputSheetData
     iHeaderCol = 18
   End If

   ' The work table copies the Caption of every column of the existing input-sheet table, so the
   ' column count and order match it, but every column is typed String.
   inputSheetData.Tables.Add("T_Table")
   inputSheetData.Tables(0).Clear()

   For Col = 0 To kanriData.Tables(0).Columns.Count - 1
     inputSheetData.Tables(0).Columns.Add(kanriData.Tables(0).Columns(Col).Caption, GetType(String))
   Next Col


   'プログレスバーを隠す
   progress.Close()
   progress.Dispose()

   Try
     'Excel処理
     Dim frmOpen As JalnorexOpenFileDialog

     ' The framework's JalnorexOpenFileDialog is used only when the user context reports
     ' IsKomonsakiUser and AccessController reports a remote session; otherwise the standard
     ' WinForms dialog is used.
     If CType(frm.UserContext, Framework.Data.UserContextData).User.IsKomonsakiUser AndAlso
        AccessController.Instance.isRemote() Then

       frmOpen = New JalnorexOpenFileDialog
       Try
         frmOpen.Filter = "インプットシートファイル(*.xls)|*.xls"
         ' Cancelling returns False; the Finally below still closes the dialog and refreshes the
         ' form before the outer Finally runs.
         Dim dr As DialogResult = frmOpen.ShowDialog()
         If dr = DialogResult.OK Then
           discription = frmOpen.FileName
         Else
           Return False
         End If
       Catch ex As Exception
       Finally
         frmOpen.Close()
         If frm IsNot Nothing Then
           frm.Refresh()
         End If
       End Try
     Else

       Dim openFileName As New System.Windows.Forms.OpenFileDialog()
       openFileName.Filter = "インプットシートファイル(*.xls)|*.xls"
       If openFileName.ShowDialog() = Windows.Forms.DialogResult.OK Then
         discription = openFileName.FileName
       Else
         Return False
       End If

     End If

     progress.UseWaitMessage = True
     progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
     progress.Show(frm)

     'Excel用のオブジェクトを作成します。
     objApp = CreateObject("Excel.Application")
     ' Automation chain: Workbooks, then Open(path), then Sheets, then Item(1), which is always
     ' the first sheet of the workbook.
     objBooks = objApp.GetType().InvokeMember("WorkBooks", Reflection.BindingFlags.GetProperty, Nothing, objApp, Nothing)
     objBook = objBooks.GetType().InvokeMember(name:="Open",
                                               invokeAttr:=Reflection.BindingFlags.InvokeMethod,
                                               binder:=Nothing,
                                               target:=objBooks,
                                               args:=New Object() {discription})
     objSheets = objBook.GetType().InvokeMember("Sheets", Reflection.BindingFlags.GetProperty, Nothing, objBook, Nothing)
     'シートの指定(1枚目)
     objSheet = objSheets.GetType().InvokeMember(name:="Item",
                                                 invokeAttr:=Reflection.BindingFlags.GetProperty,
                                                 binder:=Nothing,
                                                 target:=objSheets,
                                                 args:=New Object() {1})
     ' Rows 1–3, columns A–T of the header area are fetched in one Value call as a 3×20 array.
     objHeaderCells = objSheet.GetType().InvokeMember(name:="Range",
                                                      invokeAttr:=Reflection.BindingFlags.GetProperty,
                                                      binder:=Nothing,
                                                      target:=objSheet,
                                                      args:=New Object() {"A1:T3"})
     '----------------------------
     '項目名用情報の取得
     '----------------------------
     headerName = CType(objHeaderCells.GetType().InvokeMember("Value", Reflection.BindingFlags.GetProperty, Nothing, objHeaderCells, Nothing), Object(,))
     '1行目4列
     iGetCellRow = NInt(headerName(1, 4))
     ' headerName(1, 4) is cell D1; its value is stored in m_SelKoyoKBN and selected in
     ' cboKoyouKbn before any detail row is read.
     m_SelKoyoKBN = iGetCellRow
     NkyCommon.SetComboxSelectItem(cboKoyouKbn, iGetCellRow)
     '----------------------------
     '値を取得する処理
     '----------------------------
     '1000Row単位でデータを取得する

     TableNo = 5                                        '5行目から取得
     ' Reads blocks of 1000 rows from column A to CT, which is 98 columns: the first pass covers
     ' rows 5–1004, the next 1005–2004. The loop has no other exit than Exit Do, so reading ends
     ' at the first row whose column A is empty.
     Do                                                 'Do　Whileループ開始
       objCells = objSheet.GetType().InvokeMember(name:="Range",
                                                  invokeAttr:=Reflection.BindingFlags.GetProperty,
                                                  binder:=Nothing,
                                                  target:=objSheet,
                                                  args:=New Object() {"A" & CStr(TableNo) & ":CT" & CStr(TableNo + 999)})
       shtValue = CType(objCells.GetType().InvokeMember("Value", Reflection.BindingFlags.GetProperty, Nothing, objCells, Nothing), Object(,))   'インプットシートの読込
       '--------------------------------------------
       '読込んだデータを配列に保管する
       '--------------------------------------------
       For i = 1 To shtValue.GetLength(0)                    '１行（１社員）ずつの処理
         '１社員分のデータの保管
         If shtValue(i, 1) Is Nothing Then
           '読込完了
           Exit Do                                           'Do　Whileループから離脱
         End If

         dtRow = inputSheetData.Tables(0).NewRow             'レコード作成
         ' Columns 0 and 1 come from the user context, not from the sheet, and columns 2 and 3 are
         ' left null.
         dtRow(0) = CType(frm.UserContext, Framework.Data.UserContextData).JimushoID           '事務所ID
         dtRow(1) = CType(frm.UserContext, Framework.Data.UserContextData).Komonsaki.NaibuID   '顧問先内部ID
         dtRow(2) = DBNull.Value
         dtRow(3) = DBNull.Value
         dtRow(4) = ConvertToDBNull(shtValue(i, 2))
         dtRow(5) = ConvertToDBNull(shtValue(i, 3))
         dtRow(6) = ConvertToDBNull(shtValue(i, 4))
         dtRow(7) = ConvertToDBNull(shtValue(i, 5))
         ' Sheet columns D–I (4–9) are each written into two table columns. For example, column D
         ' fills both 6 and 8, and column F fills both 10 and 12.
         dtRow(8) = ConvertToDBNull(shtValue(i, 4))
         dtRow(9) = ConvertToDBNull(shtValue(i, 5))
         dtRow(10) = ConvertToDBNull(shtValue(i, 6))
         dtRow(11) = ConvertToDBNull(shtValue(i, 7))
         dtRow(12) = ConvertToDBNull(shtValue(i, 6))
         dtRow(13) = ConvertToDBNull(shtValue(i, 7))
         dtRow(14) = ConvertToDBNull(shtValue(i, 8))
         dtRow(15) = ConvertToDBNull(shtValue(i, 9))
         dtRow(16) = ConvertToDBNull(shtValue(i, 8))
         dtRow(17) = ConvertToDBNull(shtValue(i, 9))
         '*****************************************************
         Dim intTuukin As Integer = 0
         ' Only titles whose column 3 is not null consume a sheet column, and those columns are
         ' packed from J (10) onward. Example: titles 0 and 2 set, title 1 null: table column 18
         ' gets J, 19 stays empty, 20 gets K.
         For m = 0 To KinmuData.Tables(0).Rows.Count - 1
           If KinmuData.Tables(0).Rows(m).Item(3) IsNot DBNull.Value Then
             dtRow(iHeaderCol + m) = ConvertToDBNull(shtValue(i, 10 + intTuukin))
             intTuukin = intTuukin + 1
           End If
         Next

         inputSheetData.Tables(0).Rows.Add(dtRow)            'レコード追加
       Next                                                  'For　Next
       ' Moves to the next block only after all 1000 rows of the current block are non-empty in
       ' column A.
       TableNo = TableNo + 1000
     Loop        'Do　Whileループ終了
     ' Replaces the result's DataSet reference rather than merging, so an earlier read is
     ' discarded.
     If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
       CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyInputSheetData = inputSheetData
     Else
       CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyInputSheetData = inputSheetData
     End If
     Return True
   Catch ex As Exception
     ' Any failure during opening or reading shows the message and returns False, leaving the
     ' previous NkyInputSheetData in place.
     NkyCommon.ShowExceptionMessage(ex)
     Return False
   Finally
     ' The workbook is closed and Excel is quit before the references are released, and a
     ' collection is then forced. Errors here are swallowed so they cannot replace the method's
     ' return value.
     Try
       'Excelアプリケーション用のオブジェクトを閉じる
       If objBook IsNot Nothing Then objBook.GetType().InvokeMember("Close", Reflection.BindingFlags.InvokeMethod, Nothing, objBook, Nothing)
       objApp.GetType().InvokeMember("Quit", Reflection.BindingFlags.InvokeMethod, Nothing, objApp, Nothing)
       ReleaseExcelObject(shtValue)
       ReleaseExcelObject(objCells)
       ReleaseExcelObject(headerName)
       ReleaseExcelObject(objHeaderCells)
       ReleaseExcelObject(shtValue)
       ReleaseExcelObject(objCells)
       ReleaseExcelObject(objSheet)
       ReleaseExcelObject(objSheets)
       ReleaseExcelObject(objBook)
       ReleaseExcelObject(objBooks)
       ReleaseExcelObject(objApp)
       System.GC.Collect()
     Catch ex As Exception
       '念のため
     Finally
       ' Runs even when cleanup throws, so the progress dialog is always closed on this path.
       progress.Close()
       progress.Dispose()
     End Try
   End Try

 End Function
#End Region

#Region "明細インプットシート（画面）"
 '------------------------------------------------------------------------------
 '   名称： 明細インプットシート（画面）
 '   機能： インプットシートのデータを取得する
 '   備考：
 '------------------------------------------------------------------------------
 Private Sub GetMeisaiDataForGamen(ByVal frm As frmNkyBase)

   Dim KinmuData As DataSet
   Dim inputSheetData As DataSet
   Dim modifiedKanriIDList As List(Of Integer)
   Dim intNameCol As Integer
   Dim intTuukinCol As Integer
   Dim intHeaderCol As Integer             'ヘッダ情報の列数
   Dim i As Integer
   Dim j As Integer
   Dim dtRow As DataRow                        'データレコード
   Dim rowArray() As DataRow                   '行（１社員分）の配列
   Dim shainCode As String                     '社員コード
   Dim iKanriID As Integer                     '管理ID

   ' The title blocks sit at different offsets per mode: names start at 108 and the second block
   ' at 198 for salary, or at 37 and 56 for bonus; both modes start values at 18.
   If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
     KinmuData = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyTitleData
     inputSheetData = CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).NkyInputSheetData
     intHeaderCol = 18
     intNameCol = 108
     intTuukinCol = 198
   Else
     KinmuData = CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyTitleData
     inputSheetData = CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).NkyInputSheetData
     intHeaderCol = 18
     intNameCol = 37
     intTuukinCol = 56
   End If

   ' The existing table is emptied and rebuilt with one row per grid row, where Position takes
   ' (column, row).
   inputSheetData.Tables(0).Clear()
   modifiedKanriIDList = New List(Of Integer)

   For i = 0 To shtInfo.MaxRows - 1

     dtRow = inputSheetData.Tables(0).NewRow      'レコード作成

     '--------------------------------------------
     '汎用項目
     '--------------------------------------------
     dtRow(0) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(0, i)))
     dtRow(1) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(1, i)))
     dtRow(2) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(2, i)))
     dtRow(3) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(3, i)))
     dtRow(4) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(4, i)))
     dtRow(5) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(5, i)))
     dtRow(6) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(6, i)))
     dtRow(7) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(7, i)))
     dtRow(8) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(8, i)))
     dtRow(9) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(9, i)))
     dtRow(10) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(10, i)))
     dtRow(11) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(11, i)))
     dtRow(12) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(12, i)))
     dtRow(13) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(13, i)))
     dtRow(14) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(14, i)))
     dtRow(15) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(15, i)))
     ' Column 16 holds the employee code used below to find the same employee in the previous
     ' sheet.
     dtRow(16) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(16, i)))   'ShainCode
     dtRow(17) = ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(17, i)))

     '*****************************************************
     For j = 0 To KinmuData.Tables(0).Rows.Count - 1
       ' Unlike the Excel path, every title consumes a grid column: grid column 18+j maps to table
       ' column 18+j. Title columns 3 and 4 are copied into the two name blocks for every title,
       ' including null ones.
       dtRow(intHeaderCol + j) = _
           ConvertToDBNull(shtInfo.Controller.GetDBValue(New Position(j + 18, i)))
       dtRow(intNameCol + j) = KinmuData.Tables(0).Rows(j).Item(3)
       dtRow(intTuukinCol + j) = KinmuData.Tables(0).Rows(j).Item(4)
     Next j

     'データレコードの追加
     inputSheetData.Tables(0).Rows.Add(dtRow)

     '前回のインプットシートと比較して更新対象を判定する
     shainCode = NStr(dtRow(16))
     ' Single quotes are doubled so the code stays a valid filter literal, e.g. O'Neil becomes
     ' 'O''Neil'; only the first match is used.
     rowArray = m_PreInputSheetData.Tables(0).Select(String.Format("ShainCode = '{0}'", shainCode.Replace("'", "''")))

     ' Employees missing from the previous sheet are never added to the modified list.
     If 0 < rowArray.Length Then
       '前回のインプットシートの社員
       iKanriID = NInt(rowArray(0)("KanriID"))
       ' A previous row without MeisaiKanriID marks the employee as modified without comparing any
       ' values.
       If rowArray(0)("MeisaiKanriID") Is DBNull.Value Then
         modifiedKanriIDList.Add(iKanriID)
       Else
         For j = 0 To KinmuData.Tables(0).Rows.Count - 1
           '非表示の時は対象外
           If Not shtInfo.Columns(18 + j).Hidden Then
             If CheckModifiedMeisai(rowArray(0), dtRow, intHeaderCol + j) Then
               modifiedKanriIDList.Add(iKanriID)
               Exit For
             End If
           End If
         Next
       End If

     End If

   Next i

   '更新対象者リストの設定
   If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then
     ' AddRange appends to the list already held by the result and does not clear it first.
     CType(m_inputSheetResultData, NkyKyuyoInputSheetResultData).ModifiedKanriIDList.AddRange(modifiedKanriIDList)
   Else
     CType(m_inputSheetResultData, NkyShoyoInputSheetResultData).ModifiedKanriIDList.AddRange(modifiedKanriIDList)
   End If

 End Sub

 ''' <summary>
 ''' Both values go through NDec before comparison, so any pair NDec maps to the same decimal counts
 ''' as unchanged; only a numeric difference returns True.
 ''' </summary>
 Private Function CheckModifiedMeisai(ByVal before As DataRow, ByVal after As DataRow, ByVal col As Integer) As Boolean

   If NDec(after(col)) = NDec(before(col)) Then
     Return False
   End If

   Return True
 End Function
#End Region

#End Region
 End Class
