' Fills the form's selection controls and copies rows picked on one of four source sheets into the
' item list sheet. SetData loads four combos with fixed entries, each a display text and a
' two-digit code, and then loads the data-list combo from the result data, preselecting the list
' held in DataHolder. AddDataNkyDataKoumoku reads the selected blocks of whichever sheet
' SelectedShtName names. For each accepted row it appends a row to the Item DataSet's Info table
' and flags the matching row in that sheet's own DataSet and in the sheet's column 6. It then
' rebuilds shtDataItem from Info, ordered by KJun. The focus handlers switch the function, delete
' and clear buttons as shtDataItem gains or loses focus, and recolour it after edits.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Nky = Jalnorex.Ixvorio.Nky
Imports NkyData = Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class frmNkyTextConvertPickupSetting
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

#Region "宣言"

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Backing store for the result data; setdataKoumoku reads its data-list table, so it must be
    ''' assigned before SetData runs.
    ''' </summary>
    Private Property NkyTextConvertResultData As Data.NkyTextConvertResultData
        Get
            Return Me.m_data
        End Get
        Set(value As Data.NkyTextConvertResultData)
            Me.m_data = value
        End Set
    End Property

    '人物IDリスト用DataSetプロパティ
    Private Property ShainI As DataSet
        Get
            ' When a person-master sheet row is moved to the item list, the matching row in this
            ' DataSet's info table gets KFlg = "1".
            Return Me.m_ShainI
        End Get
        Set(value As DataSet)
            Me.m_ShainI = value
        End Set
    End Property
    '現年月IDリスト用DataSetプロパティ
    Private Property KyuyoI As DataSet
        Get
            ' Same flagging target as ShainI, but for rows taken from shtKyuyoMst.
            Return Me.m_KyuyoI
        End Get
        Set(value As DataSet)
            Me.m_KyuyoI = value
        End Set
    End Property
    '現年月マスタ用用DataSetプロパティ
    Private Property KyuyoM As DataSet
        Get
            ' Same flagging target, but for rows taken from shtKyuyoData.
            Return Me.m_KyuyoM
        End Get
        Set(value As DataSet)
            Me.m_KyuyoM = value
        End Set
    End Property
    '賞与マスタ用用DataSetプロパティ
    Private Property ShoyoM As DataSet
        Get
            ' Same flagging target, but for rows taken from shtShoyoData.
            Return Me.m_ShoyoM
        End Get
        Set(value As DataSet)
            Me.m_ShoyoM = value
        End Set
    End Property
    'アイテム用用DataSetプロパティ
    Private Property Item As DataSet
        Get
            ' Its Info table collects every chosen item and is the only source from which
            ' shtDataItem is rebuilt, so it must already hold an Info table with the columns
            ' filled below.
            Return Me.m_Item
        End Get
        Set(value As DataSet)
            Me.m_Item = value
        End Set
    End Property
    '色設定
    Private ReadOnly Property assignColor As System.Drawing.Color
        Get
            ' A new Color with red 0xCC, green 0xFF and blue 0xFF is built on every read.
            Return System.Drawing.Color.FromArgb(&HCC, &HFF, &HFF)
        End Get
    End Property
#End Region

#Region "項目作成処理"
    ''' <summary>
    ''' The four category combos do not depend on each other. setdataKoumoku needs
    ''' NkyTextConvertResultData and DataHolder to be ready.
    ''' </summary>
    Private Sub SetData()
        '人物情報データ格納処理
        setdataShainInfo()
        '給与賞与情報データ格納処理
        setdataKyuyoInfo()
        '給与明細データ格納処理
        setdataKyuyoMeisai()
        '賞与明細データ格納処理
        setdataShoyoMeisai()
        '項目データ格納処理
        setdataKoumoku()

    End Sub
    ''' <summary>
    ''' 人物情報データ格納処理
    ''' </summary>
    Private Sub setdataShainInfo()
        ' Each entry has no image, a display text and a two-digit code string as its value; codes
        ' here run 01 to 07 in order.
        Me.JalnorexComboEditor1.Items.Add(Nothing, "基本情報", "01")
        Me.JalnorexComboEditor1.Items.Add(Nothing, "扶養情報", "02")
        Me.JalnorexComboEditor1.Items.Add(Nothing, "社保情報", "03")
        Me.JalnorexComboEditor1.Items.Add(Nothing, "税情報", "04")
        Me.JalnorexComboEditor1.Items.Add(Nothing, "通勤手当情報", "05")
        Me.JalnorexComboEditor1.Items.Add(Nothing, "振込情報", "06")
        Me.JalnorexComboEditor1.Items.Add(Nothing, "有休情報", "07")

        ' Items is not cleared first, so this expects an empty combo; index 0 shows the first
        ' entry.
        Me.JalnorexComboEditor1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' 給与賞与情報データ格納処理
    ''' </summary>
    Private Sub setdataKyuyoInfo()
        ' Codes are 12, 13, 14, 23, 24, so code and index differ; the value, not the position,
        ' identifies an entry.
        Me.JalnorexComboEditor2.Items.Add(Nothing, "給与単価情報", "12")
        Me.JalnorexComboEditor2.Items.Add(Nothing, "給与支給情報", "13")
        Me.JalnorexComboEditor2.Items.Add(Nothing, "給与控除情報", "14")
        Me.JalnorexComboEditor2.Items.Add(Nothing, "賞与支給情報", "23")
        Me.JalnorexComboEditor2.Items.Add(Nothing, "賞与控除情報", "24")

        Me.JalnorexComboEditor2.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' 給与明細データ格納処理
    ''' </summary>
    Private Sub setdataKyuyoMeisai()
        ' Codes 30 to 36 follow the display order one for one.
        Me.JalnorexComboEditor3.Items.Add(Nothing, "給与明細情報", "30")
        Me.JalnorexComboEditor3.Items.Add(Nothing, "給与勤怠情報", "31")
        Me.JalnorexComboEditor3.Items.Add(Nothing, "給与単価情報", "32")
        Me.JalnorexComboEditor3.Items.Add(Nothing, "給与支給情報", "33")
        Me.JalnorexComboEditor3.Items.Add(Nothing, "給与控除情報", "34")
        Me.JalnorexComboEditor3.Items.Add(Nothing, "給与調整項目情報", "35")
        Me.JalnorexComboEditor3.Items.Add(Nothing, "給与有休情報", "36")

        Me.JalnorexComboEditor3.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' 賞与明細データ格納処理
    ''' </summary>
    Private Sub setdataShoyoMeisai()
        ' Codes are 40, 43, 44, 45, with no 41 or 42, so index 1 carries code 43.
        Me.JalnorexComboEditor4.Items.Add(Nothing, "賞与明細情報", "40")
        Me.JalnorexComboEditor4.Items.Add(Nothing, "賞与支給情報", "43")
        Me.JalnorexComboEditor4.Items.Add(Nothing, "賞与控除情報", "44")
        Me.JalnorexComboEditor4.Items.Add(Nothing, "賞与調整項目情報", "45")

        Me.JalnorexComboEditor4.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' 項目データ格納処理
    ''' </summary>
    Private Sub setdataKoumoku()
        '項目とdatalist名データ格納
        Me.cboDataList.Items.Clear()
        ' A blank first entry with value 0 stands for no list. A real list is preselected only
        ' when DataListID > 0, so ID 0 falls back to this entry.
        Me.cboDataList.Items.Add(Nothing, "", 0)
        ' Adds one entry per T_NkyDataList row, in table order, with DataListName as text and
        ' DataListID as value. A DBNull in either column makes CStr or CInt throw an
        ' InvalidCastException.
        For K As Integer = 0 To Me.NkyTextConvertResultData.NkyDataListData.T_NkyDataList.Count - 1
            Me.cboDataList.Items.Add(Nothing, _
                                     CStr(Me.NkyTextConvertResultData.NkyDataListData.T_NkyDataList(K).Item("DataListName")), _
                                     CInt(Me.NkyTextConvertResultData.NkyDataListData.T_NkyDataList(K).Item("DataListID")))
        Next K

        ' CType throws if DataHolder holds another type; Nothing passes through, and then the
        ' blank entry is chosen.
        Dim tmpItem As Nky.UI.NkyTextConvertShoriChoiceDataFolder = CType(Me.DataHolder, NkyTextConvertShoriChoiceDataFolder)
        If tmpItem IsNot Nothing AndAlso tmpItem.DataListID > 0 Then
            ' FindString searches item values (TargetMember.Value) from the start of the list for
            ' the ID's text; for example ID 7 searches for "7".
            Me.cboDataList.SelectedIndex = Me.cboDataList.FindString(tmpItem.DataListID.ToString, -1, GrapeCity.Win.Input.TargetMember.Value)
        Else
            Me.cboDataList.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' 選択項目データ格納処理
    ''' </summary>
    Private Sub AddDataNkyDataKoumoku()
        ' Copies the rows selected on the active source sheet into Item's Info table, marks them
        ' as used in two places, and redraws shtDataItem from the full table. Repeated calls
        ' accumulate, because rows already in Info are drawn again. Whether a code is added is
        ' decided by IsAddListName(Item, kname).
        Dim tmprow As DataRow
        Dim kname As String

        Dim tmpKkbn As String
        Dim tmpKID As String
        Dim tmpSubKID As String


        ' Starts at the current row count of shtDataItem, so new items sort after the ones already
        ' shown. For example, with 3 rows shown, every item added by this call gets KJun 3,
        ' because the counter is bumped only after a sheet's loops finish.
        Dim NkyKoumokuR As Integer = Me.shtDataItem.Rows.Count

        Dim blocks As Range()
        Dim r As Range
        Dim Row As Integer

        'Jalnorex.Ixvorio.Framework.UI.JalnorexSheetExとDatasetのバインド
        '------------------------------------------------------------------------------------------------------'
        '人物マスタ
        blocks = shtShainMst.GetBlocks(BlocksType.Selection)
        ' Only the sheet whose name equals SelectedShtName is read. A selection can hold several
        ' rectangular blocks, and every row from TopRow to BottomRow of each block is visited.
        If SelectedShtName = shtShainMst.Name Then
            For Each r In blocks
                For Row = r.TopRow To r.BottomRow
                    If NullReplace.NStr(shtShainMst.Controller.GetDBValue(New Position(0, Row))).Trim IsNot Nothing Then
                        kname = NullReplace.NStr(shtShainMst.Controller.GetDBValue(New Position(5, Row))).Trim()
                        If IsAddListName(Item, kname) Then
                            ' Source columns are read as 0 = KName, 2 = KKbn, 3 = KID, 4 = SubKID
                            ' and 5 = the code stored as KCode; column 6 receives the used flag.
                            tmprow = Item.Tables("Info").NewRow

                            tmprow("KName") = NullReplace.NStr(shtShainMst.Controller.GetDBValue(New Position(0, Row))).Trim()
                            tmprow("KJun") = NkyKoumokuR
                            tmprow("KKbn") = NullReplace.NStr(shtShainMst.Controller.GetDBValue(New Position(2, Row))).Trim()
                            tmprow("KID") = NullReplace.NStr(shtShainMst.Controller.GetDBValue(New Position(3, Row))).Trim()
                            tmprow("SubKID") = NullReplace.NStr(shtShainMst.Controller.GetDBValue(New Position(4, Row))).Trim()
                            tmprow("KCode") = kname
                            Item.Tables("Info").Rows.Add(tmprow)

                            'FocusするためKkbn KID SubKIDの値を設定
                            tmpKkbn = String.Format("KKbn={0} and KID={1} and SubKID={2}", tmprow("KKbn"), tmprow("KID"), tmprow("SubKID"))
                            ' The values go into the filter unquoted, so the expression holds only
                            ' while they are numeric text. For example, KKbn 1, KID 20 and SubKID
                            ' 0 give "KKbn=1 and KID=20 and SubKID=0".
                            Dim drS() As DataRow = Me.ShainI.Tables("info").Select(tmpKkbn)
                            If drS.Length > 0 Then
                                ' Only the first matching row is flagged, and a missing match is
                                ' silently ignored.
                                drS(0)("KFlg") = "1"
                            End If

                            ' Sets column 6 of the source row to 1, so the sheet itself shows the
                            ' row as taken.
                            Me.shtShainMst.Controller.SetDBValue(New Position(6, Row), 1)
                        End If
                    End If
                Next
            Next

            ' Runs once per sheet pass, not once per row, which is why all rows from this call
            ' share one KJun.
            NkyKoumokuR = NkyKoumokuR + 1
        End If

        '給与マスタ
        blocks = shtKyuyoMst.GetBlocks(BlocksType.Selection)
        ' Same steps as for the person master, but flags are written to KyuyoI.
        If SelectedShtName = shtKyuyoMst.Name Then
            For Each r In blocks
                For Row = r.TopRow To r.BottomRow
                    If NullReplace.NStr(shtKyuyoMst.Controller.GetDBValue(New Position(0, Row))).Trim IsNot Nothing Then
                        kname = NullReplace.NStr(shtKyuyoMst.Controller.GetDBValue(New Position(5, Row))).Trim()
                        If IsAddListName(Item, kname) Then
                            tmprow = Item.Tables("Info").NewRow

                            tmprow("KName") = NullReplace.NStr(shtKyuyoMst.Controller.GetDBValue(New Position(0, Row))).Trim()
                            tmprow("KJun") = NkyKoumokuR
                            tmprow("KKbn") = NullReplace.NStr(shtKyuyoMst.Controller.GetDBValue(New Position(2, Row))).Trim()
                            tmprow("KID") = NullReplace.NStr(shtKyuyoMst.Controller.GetDBValue(New Position(3, Row))).Trim()
                            tmprow("SubKID") = NullReplace.NStr(shtKyuyoMst.Controller.GetDBValue(New Position(4, Row))).Trim()
                            tmprow("KCode") = kname
                            Item.Tables("Info").Rows.Add(tmprow)

                            'FocusするためKkbn KID SubKIDの値を設定
                            tmpKkbn = String.Format("KKbn={0} and KID={1} and SubKID={2}", tmprow("KKbn"), tmprow("KID"), tmprow("SubKID"))
                            Dim drS() As DataRow = Me.KyuyoI.Tables("info").Select(tmpKkbn)
                            If drS.Length > 0 Then
                                drS(0)("KFlg") = "1"
                            End If

                            Me.shtKyuyoMst.Controller.SetDBValue(New Position(6, Row), 1)
                        End If
                    End If
                Next
            Next

            NkyKoumokuR = NkyKoumokuR + 1
        End If

        '給与データ
        blocks = shtKyuyoData.GetBlocks(BlocksType.Selection)
        ' Same steps, but flags go to KyuyoM.
        If SelectedShtName = shtKyuyoData.Name Then
            For Each r In blocks
                For Row = r.TopRow To r.BottomRow
                    If NullReplace.NStr(shtKyuyoData.Controller.GetDBValue(New Position(0, Row))).Trim IsNot Nothing Then
                        kname = NullReplace.NStr(shtKyuyoData.Controller.GetDBValue(New Position(5, Row))).Trim()
                        If IsAddListName(Item, kname) Then
                            tmprow = Item.Tables("Info").NewRow

                            tmprow("KName") = NullReplace.NStr(shtKyuyoData.Controller.GetDBValue(New Position(0, Row))).Trim()
                            tmprow("KJun") = NkyKoumokuR
                            tmprow("KKbn") = NullReplace.NStr(shtKyuyoData.Controller.GetDBValue(New Position(2, Row))).Trim()
                            tmprow("KID") = NullReplace.NStr(shtKyuyoData.Controller.GetDBValue(New Position(3, Row))).Trim()
                            tmprow("SubKID") = NullReplace.NStr(shtKyuyoData.Controller.GetDBValue(New Position(4, Row))).Trim()
                            tmprow("KCode") = kname
                            Item.Tables("Info").Rows.Add(tmprow)

                            'FocusするためKkbn KID SubKIDの値を設定
                            tmpKkbn = String.Format("KKbn={0} and KID={1} and SubKID={2}", tmprow("KKbn"), tmprow("KID"), tmprow("SubKID"))
                            Dim drS() As DataRow = Me.KyuyoM.Tables("info").Select(tmpKkbn)
                            If drS.Length > 0 Then
                                drS(0)("KFlg") = "1"
                            End If

                            Me.shtKyuyoData.Controller.SetDBValue(New Position(6, Row), 1)
                        End If
                    End If
                Next
            Next

            NkyKoumokuR = NkyKoumokuR + 1
        End If

        '賞与データ
        blocks = shtShoyoData.GetBlocks(BlocksType.Selection)
        ' Same steps, but flags go to ShoyoM.
        If SelectedShtName = shtShoyoData.Name Then
            For Each r In blocks
                For Row = r.TopRow To r.BottomRow
                    If NullReplace.NStr(shtShoyoData.Controller.GetDBValue(New Position(0, Row))).Trim IsNot Nothing Then
                        kname = NullReplace.NStr(shtShoyoData.Controller.GetDBValue(New Position(5, Row))).Trim()
                        If IsAddListName(Item, kname) Then
                            tmprow = Item.Tables("Info").NewRow

                            tmprow("KName") = NullReplace.NStr(shtShoyoData.Controller.GetDBValue(New Position(0, Row))).Trim()
                            tmprow("KJun") = NkyKoumokuR
                            tmprow("KKbn") = NullReplace.NStr(shtShoyoData.Controller.GetDBValue(New Position(2, Row))).Trim()
                            tmprow("KID") = NullReplace.NStr(shtShoyoData.Controller.GetDBValue(New Position(3, Row))).Trim()
                            tmprow("SubKID") = NullReplace.NStr(shtShoyoData.Controller.GetDBValue(New Position(4, Row))).Trim()
                            tmprow("KCode") = kname
                            Item.Tables("Info").Rows.Add(tmprow)

                            'FocusするためKkbn KID SubKIDの値を設定
                            tmpKkbn = String.Format("KKbn={0} and KID={1} and SubKID={2}", tmprow("KKbn"), tmprow("KID"), tmprow("SubKID"))
                            Dim drS() As DataRow = Me.ShoyoM.Tables("info").Select(tmpKkbn)
                            If drS.Length > 0 Then
                                drS(0)("KFlg") = "1"
                            End If

                            Me.shtShoyoData.Controller.SetDBValue(New Position(6, Row), 1)
                        End If
                    End If
                Next
            Next

            NkyKoumokuR = NkyKoumokuR + 1
        End If

        '------------------------------------------------------------------------------------------------------'
        Me.shtDataItem.Redraw = False

        ' Drawing stays off while the sheet is emptied and refilled, so it repaints once at the
        ' end.
        Me.shtDataItem.Controller.ClearRowsData()

        'KJunで並び替えた状態でデータを再取得
        Dim drArr() As DataRow = Item.Tables("info").Select("", "Kjun ASC")

        ' MaxRows is set to the row count before InitSheet, so every sorted Info row gets one
        ' sheet row.
        Me.shtDataItem.MaxRows = drArr.Length
        Me.shtDataItem.Controller.InitSheet()

        For Row = 0 To drArr.Length - 1
            ' Copies by column ordinal, so the layout depends on Info's column order. Sheet
            ' columns 0 to 6 take Info columns 0, 5, 1, 2, 3, 4 and 6, which puts Info column 5
            ' second.
            Me.shtDataItem.Controller.SetDBValue(New Position(0, Row), drArr(Row).Item(0))
            Me.shtDataItem.Controller.SetDBValue(New Position(1, Row), drArr(Row).Item(5))
            Me.shtDataItem.Controller.SetDBValue(New Position(2, Row), drArr(Row).Item(1))
            Me.shtDataItem.Controller.SetDBValue(New Position(3, Row), drArr(Row).Item(2))
            Me.shtDataItem.Controller.SetDBValue(New Position(4, Row), drArr(Row).Item(3))
            Me.shtDataItem.Controller.SetDBValue(New Position(5, Row), drArr(Row).Item(4))
            Me.shtDataItem.Controller.SetDBValue(New Position(6, Row), drArr(Row).Item(6))

            ' Each rebuilt row gets a fixed height of 20.
            Me.shtDataItem.Rows.Item(Row).Height = 20

        Next

        Me.shtDataItem.Redraw = True
    End Sub

#End Region

#Region "フォーカスLeave"
    Private Sub shtKyuyoData_Leave(sender As Object, e As System.EventArgs) Handles shtKyuyoData.Leave
        Try

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub
    Private Sub shtShoyoData_Leave(sender As Object, e As System.EventArgs) Handles shtShoyoData.Leave
        Try

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub
    ''' <summary>
    ''' When the sheet has no rows, focus is handed to cboDataList, but the button setup below still
    ''' runs. The function 7 button is disabled, then initialised, and the function 8 button is
    ''' disabled, in that order.
    ''' </summary>
    Private Sub shtDataItem_Enter(sender As Object, e As System.EventArgs) Handles shtDataItem.Enter
        Try
            '行が0の場合、コンボにフォーカスを移す
            If Me.shtDataItem.Rows.Count() = 0 Then
                cboDataList.Focus()
            End If

            '明細個人ボタン設定
            '項目コンボボックス ボタン設定
            DisabledFunction7Button_cboDataList()
            InitFunction7Button_cboDataList()
            DisabledFunction8Button_cboDataList()
            '削除ボタン設定
            InitButton_btnDelete()
            '全件クリアボタン設定
            InitButton_btnAllClear()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Leaving the sheet disables the delete and clear-all buttons. Finally ends sheet editing
    ''' whether or not anything changed, and also after an exception.
    ''' </summary>
    Private Sub shtDataItem_Leave(sender As Object, e As System.EventArgs) Handles shtDataItem.Leave
        Try
            '削除ボタン設定
            DisabledButton_btnDelete()
            '全件クリアボタン設定
            DisabledButton_btnAllClear()
            ' Edits are recoloured only when the sheet reports changes; editing is opened first so
            ' that AdditionColor runs inside an edit session.
            If shtDataItem.Modified = True Then
                'Sheet編集開始
                NkyCommon.SheetEditStrat(Nothing, shtDataItem)
                AdditionColor()
                ' Clearing Modified keeps the next Leave from recolouring again unless new edits
                ' occur.
                shtDataItem.Modified = False
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)

        Finally
            'Sheet編集終了
            NkyCommon.SheetEditEnd(shtDataItem, False)
        End Try
    End Sub
#End Region


End Class
