' Edits the deduction items of the bonus layout in the sheet shtKojo, using data sets taken from
' the parent frmNkyShoyoInfoEntry each time the page is selected. Rows of M_NkyShoyoKojo with
' KOUMOKUKBN '4' fall into two groups. Those with an attribute code (ShoyoKojoYoyakuData) fill the
' top sheet rows, and those without (ShoyoKojoYuuzaData) follow in display order, so a sheet row
' is the group offset plus the index. InitData copies the rows to the sheet, and SaveShoyoKojoData
' copies them back with the inverse code mappings. PageCheck runs on every cell leave and before
' the page is left: a changed display order in column 3 renumbers the rows and redraws the sheet,
' and leaving the page saves and clears the layout entries of emptied items.
Option Explicit On 
Option Strict On

Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data.FwkConst
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data.NkyShoyoKojoData
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.Windows.Forms


''' <summary>
''' 控除項目情報入力フォーム
''' </summary>
''' <history>
''' 2011/01/11 規定対応(直接入力)
''' </history>
<ClassVersionAttribute("1.2.0")>
Partial Public Class frmNkyShoyoKojoInfo
    Inherits frmNkyTreePageBase

    Private nkyShoyoKojoData As NkyShoyoKojoData
    Private nkyShoyoKoumokuZokuseiData As NkyShoyoKoumokuZokuseiData
    Private nkyShoyoLayoutData As NkyShoyoLayoutData
    ''' <summary>
    ''' Snapshot of ShoyoKojoYuuzaData that OrderChangeData takes before saving, so index userNo - 1
    ''' still names the edited row while display orders change.
    ''' </summary>
    Private nkyShoyoKojoChangeData As NkyShoyoKojoData.M_NkyShoyoKojoRow()
    ''' <summary>予約項目のプロパティ</summary>
    Private koumokuId As Integer
    ''' <summary>
    ''' Set by InitData before each read of ShoyoKoumokuZokuseiData, which builds its filter from
    ''' this field and koumokuZokuseiCode.
    ''' </summary>
    Private koumokuKbn As String
    Private koumokuZokuseiCode As String
    ''' <summary>
    ''' Sheet row to return to when a check fails. ChkErr, YoyakuChkErr and the duplicate-name scan
    ''' set it, and shtKojo_LeaveCell reads it.
    ''' </summary>
    Private row As Integer
    ''' <summary>
    ''' True only while shtKojo_LeaveCell runs PageCheck. It suppresses the duplicate-name scan, so
    ''' that scan runs only when PageCheck is called from PageBeforeSelect.
    ''' </summary>
    Private isKoumokuCheck As Boolean = False

    ''' <summary>
    ''' 予約項目データを返します。
    ''' </summary>
    Private ReadOnly Property ShoyoKojoYoyakuData() As NkyShoyoKojoData.M_NkyShoyoKojoRow()
        Get
            ' Re-queried on every access and sorted by attribute code; these rows occupy sheet
            ' rows 0 to Length - 1 in this order.
            Dim filterExpression As String = "KOUMOKUKBN = '4' AND KOUMOKUZOKUSEICODE IS NOT NULL"
            Return CType(Me.nkyShoyoKojoData.M_NkyShoyoKojo.Select(filterExpression, "KoumokuZokuseiCode"), NkyShoyoKojoData.M_NkyShoyoKojoRow())
        End Get
    End Property

    ''' <summary>
    ''' 有者項目データ（直接入力項目）を返します。
    ''' </summary>
    Private ReadOnly Property ShoyoKojoYuuzaData() As NkyShoyoKojoData.M_NkyShoyoKojoRow()
        Get
            ' Also re-queried on every access, sorted by HyojiJunjo, so changing a row's
            ' HyojiJunjo can change its index in the next result. These rows follow the first
            ' group on the sheet.
            Dim filterExpression As String = "KOUMOKUKBN = '4' AND KOUMOKUZOKUSEICODE IS NULL"
            Return CType(Me.nkyShoyoKojoData.M_NkyShoyoKojo.Select(filterExpression, "HyojiJunjo"), NkyShoyoKojoData.M_NkyShoyoKojoRow())
        End Get
    End Property

    ''' <summary>
    ''' 賞与項目情報レイアウトマスターデータを返します。
    ''' </summary>
    Private ReadOnly Property NkyShoyoLayout() As NkyShoyoLayoutData.M_NkyShoyoLayoutRow()
        Get
            ' The filter depends on the koumokuId field, so SetShoyoLayoutData assigns it before
            ' reading this property.
            Dim filterExpression As String = "KOUMOKUKBN = '4' AND KOUMOKUID = '" & koumokuId & "'"
            Return CType(Me.nkyShoyoLayoutData.M_NkyShoyoLayout.Select(filterExpression), NkyShoyoLayoutData.M_NkyShoyoLayoutRow())
        End Get
    End Property
    ''' <summary>
    ''' 項目属性マスタのデータを返します
    ''' </summary>
    Private ReadOnly Property ShoyoKoumokuZokuseiData() As NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow()
        Get
            ' Reads the koumokuKbn and koumokuZokuseiCode fields, which InitData sets for each row
            ' just before using this property.
            Dim filterExpression As String = "KOUMOKUKBN = '" + koumokuKbn + "' AND KOUMOKUZOKUSEICODE = '" + koumokuZokuseiCode + "'"
            Return CType(Me.nkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokusei.Select(filterExpression), NkyShoyoKoumokuZokuseiData.M_NkyShoyoKoumokuZokuseiRow())
        End Get
    End Property
    Private hyojiJunjo As Integer

    ''' <summary>
    ''' Must run before InitData and the checks, since every row property reads the data sets
    ''' assigned here.
    ''' </summary>
    Private Sub FormLoad()
        Dim tmpParent As frmNkyShoyoInfoEntry = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
        Me.nkyShoyoKojoData = tmpParent.NkyShoyoInfoEntryData.NkyShoyoKojoData
        Me.nkyShoyoKoumokuZokuseiData = tmpParent.NkyShoyoInfoEntryData.NkyShoyoKoumokuZokuseiData
        Me.nkyShoyoLayoutData = tmpParent.NkyShoyoInfoEntryData.NkyShoyoLayoutData
        InitData()
    End Sub

    ''' <summary>
    ''' Sheet values are written to the rows first, which resets any direct-input item whose name
    ''' cell is blank. The loop then clears that item's layout entries by item ID.
    ''' </summary>
    Protected Overrides Function PageSave() As Boolean
        Me.SaveShoyoKojoData()

        ' Direct-input rows start right after the other group on the sheet; with 7 rows in that
        ' group, direct row 0 is sheet row 7.
        Dim yoyakuLength As Integer = Me.ShoyoKojoYoyakuData.Length
        For i As Integer = 0 To Me.ShoyoKojoYuuzaData.Length - 1
            With Me.ShoyoKojoYuuzaData(i)
                If String.Empty.Equals(shtKojo(0, yoyakuLength + i).Text.TrimEnd) Then
                    Me.SetShoyoLayoutData(NInt(.NKoumokuID))
                End If
            End With
        Next

    End Function


    ''' <summary>
    ''' シートの初期表示を行います。
    ''' </summary>
    Private Sub InitData()
        ' With no rows in either group there is nothing to draw; otherwise the sheet is filled
        ' from row 0.
        If Me.ShoyoKojoYoyakuData.Length = 0 AndAlso Me.ShoyoKojoYuuzaData.Length = 0 Then
            Exit Sub
        End If
        Dim startRow As Integer = 0
        ' 予約項目
        For i As Integer = startRow To Me.ShoyoKojoYoyakuData.Length - 1
            With Me.ShoyoKojoYoyakuData(i)
                ' These two fields must be assigned before ShoyoKoumokuZokuseiData is read on the
                ' next line, because that property filters on them.
                koumokuKbn = NStr(.NKoumokuKbn).TrimEnd()
                koumokuZokuseiCode = NStr(.NKoumokuZokuseiCode).TrimEnd()
                If Me.ShoyoKoumokuZokuseiData.Length <> 0 Then
                    Me.shtKojo.RowHeaders(i).Caption = NStr(Me.ShoyoKoumokuZokuseiData(0).NKoumokuZokuseiName).TrimEnd()
                End If
                Me.shtKojo.Controller.SetDBValue(New Position(0, i), NStr(.NKoumokuName))
                ' The rounding code is swapped between data and sheet: data "0" shows as "3", "3"
                ' shows as "0", and any other value such as "1" passes unchanged.
                ' SaveShoyoKojoData applies the same swap back.
                If "0".Equals(.NKojoHasuShori) Then
                    Me.shtKojo.Controller.SetDBValue(New Position(1, i), "3")
                ElseIf "3".Equals(.NKojoHasuShori) Then
                    Me.shtKojo.Controller.SetDBValue(New Position(1, i), "0")
                Else
                    Me.shtKojo.Controller.SetDBValue(New Position(1, i), NStr(.NKojoHasuShori))
                End If
                ' Title print code "1" maps to 0 and "2" maps to 1; any other value leaves the
                ' cell as it was.
                If "1".Equals(NStr(.NTitlePrintKbn)) Then
                    Me.shtKojo.Controller.SetDBValue(New Position(2, i), 0)
                ElseIf "2".Equals(NStr(.NTitlePrintKbn)) Then
                    Me.shtKojo.Controller.SetDBValue(New Position(2, i), 1)
                End If
                Me.shtKojo.Controller.SetDBValue(New Position(3, i), NInt(.NHyojiJunjo))
                ' Display order is editable only for the direct-input rows; here it is locked.
                Me.shtKojo.Item(3, i).Enabled = False
            End With
        Next
        ' 有者項目
        For i As Integer = 0 To Me.ShoyoKojoYuuzaData.Length - 1
            With Me.ShoyoKojoYuuzaData(i)
                ' The row header is built from the display order padded to two digits, e.g.
                ' HyojiJunjo 3 gives 控除03.
                Me.shtKojo.RowHeaders(i + Me.ShoyoKojoYoyakuData.Length).Caption = "控除" + .HyojiJunjo.ToString().PadLeft(2, "0"c)
                Me.shtKojo.Controller.SetDBValue(New Position(0, i + Me.ShoyoKojoYoyakuData.Length), NStr(.NKoumokuName))
                If "0".Equals(.NKojoHasuShori) Then
                    Me.shtKojo.Controller.SetDBValue(New Position(1, i + Me.ShoyoKojoYoyakuData.Length), "3")
                ElseIf "3".Equals(.NKojoHasuShori) Then
                    Me.shtKojo.Controller.SetDBValue(New Position(1, i + Me.ShoyoKojoYoyakuData.Length), "0")
                Else
                    Me.shtKojo.Controller.SetDBValue(New Position(1, i + Me.ShoyoKojoYoyakuData.Length), NStr(.NKojoHasuShori))
                End If
                If "1".Equals(NStr(.NTitlePrintKbn)) Then
                    Me.shtKojo.Controller.SetDBValue(New Position(2, i + Me.ShoyoKojoYoyakuData.Length), 0)
                ElseIf "2".Equals(NStr(.NTitlePrintKbn)) Then
                    Me.shtKojo.Controller.SetDBValue(New Position(2, i + Me.ShoyoKojoYoyakuData.Length), 1)
                End If
                Me.shtKojo.Controller.SetDBValue(New Position(3, i + Me.ShoyoKojoYoyakuData.Length), NInt(.NHyojiJunjo))
            End With
        Next
    End Sub

    ''' <summary>
    ''' 項目属性編集をして
    ''' 賞与項目情報レイアウトマスターを編集します。
    ''' </summary>
    Private Sub SetShoyoLayoutData(ByVal strKoumokuId As Integer)
        ' Sets the filter key that NkyShoyoLayout reads.
        Me.koumokuId = strKoumokuId
        ' Each access to NkyShoyoLayout re-runs the filter, and an edited row no longer matches
        ' once its ID is cleared. The result therefore shrinks by one on each pass, and counting
        ' down keeps index i inside it.
        For i As Integer = Me.NkyShoyoLayout.Length - 1 To 0 Step -1
            With Me.NkyShoyoLayout(i)
                .BeginEdit()
                .NKoumokuKbn = Nothing
                .NKoumokuID = DBNull.Value
                .NKoumokuDisplayName = Nothing
                .NKoumokuHyojiNameKbn = False
                .EndEdit()
            End With
        Next
    End Sub
    ''' <summary>
    ''' チェック
    ''' </summary>
    ''' <returns>True:エラー有り
    '''          False:エラーなし</returns>
    Private Function ChkErr() As Boolean
        ' Returns False after reporting an emptied display-order cell of a direct-input row,
        ' having restored the stored order and set row; PageCheck treats False as a failed check.
        ' Every other case returns True, including no direct-input rows and a message result other
        ' than OK.
        Dim pos As Position = Me.shtKojo.ActivePosition
        Dim tmpParent As frmNkyShoyoInfoEntry
        tmpParent = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
        If 0 = Me.ShoyoKojoYuuzaData.Length Then
            Return True
        End If
        If pos.Column = 3 Then
            ' This is the 1-based position in the direct-input group: with 7 rows in the other
            ' group, sheet row 8 gives 2, i.e. ShoyoKojoYuuzaData(1).
            Dim tmpNo As Integer = pos.Row - Me.ShoyoKojoYoyakuData.Length + 1
            If tmpNo <= Me.ShoyoKojoYuuzaData.Length AndAlso _
               String.Empty.Equals(Me.shtKojo.Item(3, pos.Row).Text.TrimEnd()) Then
                If UIUtil.ShowMessage(tmpParent.UserContext, "Nky_Err_ShoyoShikyuJunjoDelete", "", "", "", "", "", "") = DialogResult.OK Then
                    Me.shtKojo.Controller.SetCellError(New Position(3, pos.Row))
                    Me.shtKojo.Controller.SetDBValue(New Position(3, pos.Row), Me.ShoyoKojoYuuzaData(tmpNo - 1).HyojiJunjo())
                    row = pos.Row
                    Return False
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' 予約項目を削除する場合、チェックエラーを表示する。
    ''' </summary>
    Private Function YoyakuChkErr() As Boolean
        ' Follows the same pattern as ChkErr for column 0. A blank name in sheet rows 0 to 6 is
        ' reported and refilled from the stored KoumokuName, then row is set and False returned.
        Dim tmpParent As frmNkyShoyoInfoEntry
        tmpParent = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
        Dim pos As Position = Me.shtKojo.ActivePosition
        Dim i As Integer = pos.Row
        If i >= 0 AndAlso i <= 6 AndAlso String.Empty.Equals(Me.shtKojo.Item(0, i).Text.Trim) Then
            If UIUtil.ShowMessage(tmpParent.UserContext, "Nky_Err_YoyakuKoumokuDelete", "", "", "", "", "", "") = DialogResult.OK Then
                Me.shtKojo.Controller.SetDBValue(New Position(0, i), Me.ShoyoKojoYoyakuData(i).KoumokuName.TrimEnd())
                row = i
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' データを編集します。
    ''' </summary>
    Private Sub SaveData()
        ' PageCheck calls this only after ChkErr passes. When the order typed in column 3 differs
        ' from the stored one, the rows are renumbered and InitData redraws the whole sheet from
        ' the data.
        Dim pos As Position = Me.shtKojo.ActivePosition
        Dim tmpParent As frmNkyShoyoInfoEntry
        tmpParent = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
        If pos.Column = 3 Then
            ' Uses the same 1-based mapping as ChkErr.
            Dim selectRow As Integer = pos.Row - Me.ShoyoKojoYoyakuData.Length + 1
            If Me.ShoyoKojoYuuzaData(selectRow - 1).HyojiJunjo() <> NInt(Me.shtKojo.Item(3, pos.Row).Text.TrimEnd) Then
                Dim prevNo As Integer = Me.ShoyoKojoYuuzaData(selectRow - 1).HyojiJunjo()
                ' CInt throws on non-numeric text; the exception reaches the handlers in
                ' shtKojo_LeaveCell or PageBeforeSelect, which show it.
                Dim nowNo As Integer = CInt(Me.shtKojo.Item(3, pos.Row).Text)
                If prevNo = nowNo Then
                    Return
                End If
                Me.OrderChangeData(pos.Row, selectRow)
                InitData()
            End If
        End If
    End Sub
    ''' <summary>
    ''' シートのデータを賞与控除項目情報マスターに編集します。
    ''' </summary>
    ''' <history>
    ''' 2011/01/11 規定対応(直接入力)
    ''' </history>
    Private Sub SaveShoyoKojoData()
        ' Writes the sheet back into the deduction rows and passes each item name on to the layout
        ' rows of the same item.
        If 0 = Me.ShoyoKojoYoyakuData.Length AndAlso 0 = Me.ShoyoKojoYuuzaData.Length Then
            Return
        End If
        ' 予約項目
        For i As Integer = 0 To Me.ShoyoKojoYoyakuData.Length - 1
            With Me.ShoyoKojoYoyakuData(i)
                .NKoumokuName = Me.shtKojo.Item(0, i).Text.TrimEnd()
                .NKoumokuUseFlg = True
                .NKeisanLevel = 9
                ' Inverse of the InitData mapping: sheet "0" stores "3", and sheet "3" stores "0".
                If "0".Equals(CStr(Me.shtKojo.Item(1, i).Value)) Then
                    .NKojoHasuShori = "3"
                ElseIf "3".Equals(CStr(Me.shtKojo.Item(1, i).Value)) Then
                    .NKojoHasuShori = "0"
                Else
                    .NKojoHasuShori = CType(Me.shtKojo.Item(1, i).Value, String)
                End If
                ' 2011/01/11 規定対応（直接入力）
                If "0".Equals(CStr(Me.shtKojo.Item(2, i).Value).TrimEnd) Then
                    .NTitlePrintKbn = "1"
                ElseIf "1".Equals(CStr(Me.shtKojo.Item(2, i).Value).TrimEnd) Then
                    .NTitlePrintKbn = "2"
                End If

                ' Only layout rows for this same item are touched, and only those with
                ' KoumokuHyojiNameKbn False take the edited name as their display name.
                Dim filterExpression2 As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}", .NKoumokuKbn, .NKoumokuID)

                Dim result As DataRow() = Me.nkyShoyoLayoutData.M_NkyShoyoLayout.Select(filterExpression2)
                For Each m As NkyShoyoLayoutData.M_NkyShoyoLayoutRow In CType(result, NkyShoyoLayoutData.M_NkyShoyoLayoutRow())
                    If m.KoumokuHyojiNameKbn = False Then
                        m.NKoumokuDisplayName = .NKoumokuName
                    End If
                Next
            End With
        Next

        ' 有者項目
        For i As Integer = 0 To Me.ShoyoKojoYuuzaData.Length - 1
            With Me.ShoyoKojoYuuzaData(i)
                ' A non-blank name keeps the item in use. A blank one resets it: no name or
                ' attribute code, level 0, and stored rounding "3", which the sheet shows as "0".
                ' PageSave pairs this with clearing the item's layout entries.
                If Not String.Empty.Equals(Me.shtKojo.Item(0, i + Me.ShoyoKojoYoyakuData.Length).Text.TrimEnd) Then
                    .NKoumokuName = Me.shtKojo.Item(0, i + Me.ShoyoKojoYoyakuData.Length).Text.TrimEnd()

                    ' 2011/01/11 規定対応（直接入力）
                    .NKoumokuUseFlg = True
                    .NKeisanLevel = 9

                    ' 2011/01/11 規定対応（直接入力）
                    If "0".Equals(CStr(Me.shtKojo.Item(2, i + Me.ShoyoKojoYoyakuData.Length).Value).TrimEnd) Then
                        .NTitlePrintKbn = "1"
                    ElseIf "1".Equals(CStr(Me.shtKojo.Item(2, i + Me.ShoyoKojoYoyakuData.Length).Value).TrimEnd) Then
                        .NTitlePrintKbn = "2"
                    End If

                    ' 2011/01/11 規定対応（直接入力）
                    If "0".Equals(CStr(Me.shtKojo.Item(1, i + Me.ShoyoKojoYoyakuData.Length).Value)) Then
                        .NKojoHasuShori = "3"
                    ElseIf "3".Equals(CStr(Me.shtKojo.Item(1, i + Me.ShoyoKojoYoyakuData.Length).Value)) Then
                        .NKojoHasuShori = "0"
                    Else
                        .NKojoHasuShori = CType(Me.shtKojo.Item(1, i + Me.ShoyoKojoYoyakuData.Length).Value, String)
                    End If

                    Dim filterExpression2 As String = String.Format("KoumokuKbn = {0} AND KoumokuID = {1}", .NKoumokuKbn, .NKoumokuID)

                    Dim result As DataRow() = Me.nkyShoyoLayoutData.M_NkyShoyoLayout.Select(filterExpression2)
                    For Each m As NkyShoyoLayoutData.M_NkyShoyoLayoutRow In CType(result, NkyShoyoLayoutData.M_NkyShoyoLayoutRow())
                        If m.KoumokuHyojiNameKbn = False Then
                            m.NKoumokuDisplayName = .NKoumokuName
                        End If
                    Next
                Else
                    .NKoumokuName = Nothing
                    .NKoumokuUseFlg = False
                    .NKoumokuZokuseiCode = Nothing
                    ' 2011/01/11 規定対応（直接入力）
                    If "0".Equals(CStr(Me.shtKojo.Item(2, i + Me.ShoyoKojoYoyakuData.Length).Value).TrimEnd) Then
                        .NTitlePrintKbn = "1"
                    ElseIf "1".Equals(CStr(Me.shtKojo.Item(2, i + Me.ShoyoKojoYoyakuData.Length).Value).TrimEnd) Then
                        .NTitlePrintKbn = "2"
                    End If
                    .NKeisanShikiUseFlg = False
                    .NKeisanLevel = 0
                    .NKojoHasuShori = "3"
                End If
            End With
        Next
    End Sub
    ''' <summary>
    ''' 優先順位を変更する際、データを更新します。
    ''' </summary>
    ''' <param name="nowPos">現在の行</param>
    ''' <param name="userNo">更新した行</param>
    Private Sub OrderChangeData(ByVal nowPos As Integer, ByVal userNo As Integer)
        ' The snapshot is taken before saving so index userNo - 1 still refers to the edited row.
        ' prevNo is that row's order before the edit, and nowNo is the typed order.
        Me.nkyShoyoKojoChangeData = Me.ShoyoKojoYuuzaData
        SaveShoyoKojoData()
        Dim prevNo As Integer = Me.nkyShoyoKojoChangeData(userNo - 1).HyojiJunjo
        Dim nowNo As Integer = CInt(Me.shtKojo.Item(3, nowPos).Text)

        ' 前のNoより後KEYRECODEすべてマイナス1
        If Not Me.IsMaxOrder(prevNo) Then
            For i As Integer = 0 To Me.nkyShoyoKojoChangeData.Length - 1
                With Me.ShoyoKojoYuuzaData(i)
                    If prevNo.CompareTo(.HyojiJunjo) < 0 Then
                        .HyojiJunjo = .HyojiJunjo - 1I
                    End If
                End With
            Next
        End If
        ' 現在のNoより後KEYRECODEすべてプラス１
        If Not Me.IsMaxOrder(nowNo) Then
            For i As Integer = 0 To Me.nkyShoyoKojoChangeData.Length - 1
                With Me.nkyShoyoKojoChangeData(i)
                    If nowNo.CompareTo(.HyojiJunjo) <= 0 Then
                        .HyojiJunjo = .HyojiJunjo + 1I
                    End If
                End With
            Next
        End If
        Me.nkyShoyoKojoChangeData(userNo - 1).HyojiJunjo = nowNo

        Me.nkyShoyoKojoChangeData.CopyTo(Me.ShoyoKojoYuuzaData, 0)
    End Sub
    ''' <summary>
    ''' 最大表示順位判定
    ''' </summary>
    ''' <param name="order">データで最大表示順位か判定したい優先順位</param>
    ''' <returns>True:最大表示順位である。
    '''          False:最大表示順位でない。</returns>
    Private Function IsMaxOrder(ByVal order As Integer) As Boolean
        ' ShoyoKojoYuuzaData is sorted by HyojiJunjo, so this scan ends at the largest order. The
        ' result is True only when order is strictly greater, so a value equal to the largest
        ' returns False. Element 0 is read first, so the array must not be empty.
        Dim maxNum As Integer = Me.ShoyoKojoYuuzaData(0).HyojiJunjo
        For i As Integer = 0 To Me.ShoyoKojoYuuzaData.Length - 2
            If Me.ShoyoKojoYuuzaData(i).HyojiJunjo < Me.ShoyoKojoYuuzaData(i + 1).HyojiJunjo Then
                maxNum = Me.ShoyoKojoYuuzaData(i + 1).HyojiJunjo
            End If
        Next

        If order.CompareTo(maxNum) > 0 Then
            ' 表示順位が最大の場合
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' フォーカスをセットします。
    ''' </summary>
    Private Sub SetFocus()
        ' Starts editing at the top-left cell after each page selection.
        Me.shtKojo.ActivePosition = New Position(0, 0)
        Me.shtKojo.Focus()
    End Sub

    ''' <summary>
    ''' チェック中の変更
    ''' </summary>
    Protected Overrides Function PageCheck() As Boolean
        ' Returns True when a check fails, and the caller then keeps the user on row. Column 3
        ' runs ChkErr and then the reorder in SaveData; column 0 runs YoyakuChkErr.
        Dim pos As Position = Me.shtKojo.ActivePosition
        If pos.Column = 3 Then
            If Not ChkErr() Then
                Return True
            End If
            SaveData()
        Else
            Dim selectPos As Position = Me.shtKojo.ActivePosition
            If selectPos.Column = 0 Then
                If Not YoyakuChkErr() Then
                    Return True
                End If
            End If
        End If

        ' Error marks from an earlier duplicate report are cleared before rescanning.
        For i As Integer = 0 To Me.ShoyoKojoYoyakuData.Length - 1
            Me.shtKojo.Controller.ClearCellError(New Position(0, i))
        Next

        ' Pairwise scan of the names in the first group. Only the first duplicate found is
        ' reported, marking the later of the two rows.
        If Not isKoumokuCheck Then
            For i As Integer = 0 To Me.ShoyoKojoYoyakuData.Length - 1
                Dim befKoumokuName As String = NStr(Me.shtKojo.GetDBValue(New Position(0, i))).TrimEnd

                For j As Integer = i + 1 To Me.ShoyoKojoYoyakuData.Length - 1
                    Dim nowKoumokuName As String = NStr(Me.shtKojo.GetDBValue(New Position(0, j))).TrimEnd
                    If befKoumokuName.Equals(nowKoumokuName) Then
                        Me.shtKojo.Controller.SetCellError(New Position(0, j))
                        UIUtil.ShowMessage(Me.UserContext, "Nky_Err_KojoNameChofuku", "", "", "", "", "", "")
                        Me.shtKojo.ActivePosition = New Position(0, j)
                        row = j
                        Me.shtKojo.Focus()
                        Return True
                    End If
                Next
            Next
        End If
        Return False
    End Function

    Private Sub shtKojo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles shtKojo.Enter

        ' Entering by Shift+Tab lands on the last visible column of the last row, and entering by
        ' Tab lands on the first cell.
        If Me.LastKeyData = (Keys.Tab Or Keys.Shift) Then
            Dim i As Integer = shtKojo.MaxColumns - 1
            While shtKojo.Columns(i).Hidden
                i = i - 1
            End While
            shtKojo.ActivePosition = New Position(i, shtKojo.MaxRows - 1)
        ElseIf Me.LastKeyData = Keys.Tab Then
            shtKojo.ActivePosition = New Position(0, 0)
        End If
        ClearLastKey()
    End Sub

    Private Sub frmNkyShoyoKojoInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Sheet setup runs once on load, with Tab moving between cells; the data is filled
            ' later, when the page is selected.
            shtKojo.Controller.InitSheet()
            shtKojo.Controller.IsCellMoveOnTab = True
            shtKojo.Controller.IsMoveOnTab = True

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs PageCheck on every cell leave with isKoumokuCheck set, so the duplicate-name scan is
    ''' skipped here. On failure the move is redirected to the saved row in the active column, and
    ''' Finally resets the flag even after an exception.
    ''' </summary>
    Private Sub shtKojo_LeaveCell(ByVal sender As Object, ByVal e As GrapeCity.Win.ElTabelle.LeaveCellEventArgs) Handles shtKojo.LeaveCell
        Dim frmParent As frmNkyShoyoInfoEntry = DirectCast(Me.ParentForm, frmNkyShoyoInfoEntry)
        Try
            isKoumokuCheck = True
            If PageCheck() Then
                e.NewPosition = New Position(Me.shtKojo.ActivePosition.Column, row)
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            isKoumokuCheck = False
        End Try
    End Sub
    ''' <summary>
    ''' 初期表示を行います。
    ''' </summary>
    Protected Overrides Sub PageAfterSelect()
        ' FormLoad must come first; it rebinds the data sets and redraws the sheet each time the
        ' page is selected.
        Try
            FormLoad()
            SetFocus()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub

    ''' <summary>
    ''' 終了時の処理
    ''' </summary>
    Protected Overrides Function PageBeforeSelect() As Boolean

        Try

            Me.btnAffirmation.Focus()

            ' Returns True when PageCheck reports a problem, here including duplicate names.
            ' Otherwise it saves and falls through to the default False.
            If PageCheck() Then
                Return True
            End If

            PageSave()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Function
End Class
