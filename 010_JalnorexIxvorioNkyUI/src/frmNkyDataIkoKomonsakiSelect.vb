' Lists client companies read from a CSV in the output directory, lets the user pick one or more,
' and exports master CSVs for each pick through NkyDataIkoSelectBusinessLogicGW. Load fills a
' DataTable that is bound to the grid. btnStart_Click walks the grid selection, creates an
' eschk.dat marker in each company folder, records it in CreateList, and then runs the export
' behind a progress dialog. Error paths and Closing call flgFileDelete to remove those markers and
' ExclusionRelease to release the lock described by ExParam from the data holder. transitionFlg
' decides whether closing reopens the first form returned by FormController or leaves control to
' the import screen.
Option Strict On

Imports Jalnorex.Ixvorio.Framework.UI
Imports Framework.Library.CSV
Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI.FormController

<ClassVersion("10.0.0")> _
Public Class frmNkyDataIkoKomonsakiSelect
    Inherits Framework.UI.FormBase

#Region "定数"

    'CSVファイル名：出力側顧問先情報
    Private Const CsvNameKomonsakiList As String = "Iko_0_Nky_00000_M_CmmKomonsakiList.CSV"

#End Region

#Region "フォームコントロール定義"

#End Region

#Region "変数"

    ''' <summary>
    ''' Counts the rows loaded in Load; btnAllSelect_Click uses rowCount - 1 as the last row to
    ''' select.
    ''' </summary>
    Private rowCount As Integer = 0
    '会社データフォルダパス
    Private dataFolderPath As String
    '年度
    Private Year As String
    '締月
    Private ShikyuMonth As Boolean
    '呼び出し元フォームのインスタンスの保持
    Private DataIkoSelect As FormBase

    ''' <summary>
    ''' Output directory with a trailing backslash, set in Load; it is both where the company list
    ''' is read from and the destination folder passed to the export.
    ''' </summary>
    Private CsvPath As String

    ''' <summary>
    ''' Paths of the eschk.dat markers this form created; flgFileDelete deletes them and the error
    ''' paths empty the list afterwards.
    ''' </summary>
    Private CreateList As New ArrayList()

    ''' <summary>
    ''' While False, Closing shows the first form again; btnStart_Click sets it True just before
    ''' replacing this form with the import screen.
    ''' </summary>
    Private transitionFlg As Boolean


    '2012/06/04 エラーだったかしらべる追加
    '****************************************************
    Protected IsExclusionError As Boolean = False
    '****************************************************


    'Error処理Param
    Protected ExParam As ExclusionResultData.ExclusionParameters

#End Region


#Region "フォームスタート"

    Private Sub frmNkyDataIkoKomonsakiSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'CSV出力
        Dim CsvUtil As New CsvUtility
        'CSVローダー
        Dim CsvResult As CsvLoadResultData

        '画面表示用データテーブル定義
        Dim Table As New DataTable
        Dim Ds As New DataSet
        Dim Row As DataRow

        ' Column order matters: other handlers read grid columns 0, 1 and 2 by index as code, name
        ' and pay form.
        Table.Columns.Add("会社コード", GetType(String))
        Table.Columns.Add("会社名", GetType(String))
        Table.Columns.Add("給与支払形態", GetType(Integer))
        Table.TableName = "KomonsakiList"

        '排他制御用
        ExParam = CType(Me.DataHolder, NkyDataIkoDataHolder).ExParam

        transitionFlg = False

        ' Takes Return off the text box shortcuts so Enter is handled by
        ' txtKomonsakiSelect_KeyDown.
        txtKomonsakiSelect.Shortcuts.Remove(System.Windows.Forms.Keys.Return)

        Me.dgdKomonsakiList.Controller.IsFocusMoveOnEnter = False

        Me.dgdKomonsakiList.EditType = GrapeCity.Win.ElTabelle.EditType.Disable

        Dim IniOBJ As New IkoIniFileData
        CsvPath = IkoIniFileData.DataIkoIni.GetJalnorexOutDirectoryPath & "\"
        CsvResult = CsvUtil.LoadCsv(CsvPath & CsvNameKomonsakiList, True, New CsvFormat)

        ' The grid starts with one row, so it gets Count - 1 more after row 1; for 5 CSV rows that
        ' is 1 + 4, and 0 or 1 rows insert nothing.
        dgdKomonsakiList.MaxMRows = CsvResult.CsvData.Rows.Count
        If CsvResult.CsvData.Rows.Count > 1 Then
            Me.dgdKomonsakiList.InsertMRow(1, CsvResult.CsvData.Rows.Count - 1)
        End If

        Me.dataFolderPath = CType(DataHolder, NkyDataIkoDataHolder).Path
        Me.Year = CType(DataHolder, NkyDataIkoDataHolder).Year

        ' Copies CSV columns 0, 1 and 4 into the table; column 4 is also written straight into
        ' grid column 2 of the same row.
        For count As Integer = 0 To CsvResult.CsvData.Rows.Count - 1
            Row = Table.NewRow
            Row(0) = CsvResult.CsvData.Rows(count)(0)
            Row(1) = CsvResult.CsvData.Rows(count)(1)
            Row(2) = CsvResult.CsvData.Rows(count)(4)
            Table.Rows.Add(Row)
            rowCount += 1
            Me.dgdKomonsakiList.GetMRow(count)(2, 0).Value = Row(2)
        Next

        ' Merge copies the table into the DataSet, which the grid then reaches through DataMember
        ' "KomonsakiList".
        Ds.Merge(Table)

        '表示データの設定
        Me.dgdKomonsakiList.DataSource = Ds
        Me.dgdKomonsakiList.DataMember = "KomonsakiList"

        ' Preselects columns 0–2 of the first row so Start works without a click.
        dgdKomonsakiList.UIReSelection(New GrapeCity.Win.ElTabelle.MRange(New GrapeCity.Win.ElTabelle.MPosition(0, 0, 0), New GrapeCity.Win.ElTabelle.MPosition(0, 2, 0)))

    End Sub

#End Region

#Region "閉じる時"

    ''' <summary>
    ''' Runs on every close, including after OpenReplace, so markers are deleted and the lock
    ''' released in every case; only the first-form reopen depends on transitionFlg.
    ''' </summary>
    Private Sub frmNkyDataIkoKomonsakiSelect_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim FormList As ArrayList = FormController.Instance.GetFormNodeArray(Me)
        '顧問先選択画面を開く
        flgFileDelete()
        ExclusionRelease()
        If transitionFlg = False Then
            CType(FormList(0), FormBase).Show()
        End If
    End Sub

#End Region

#Region "顧問先コード入力ボックス"

    Private Sub txtKomonsakiSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKomonsakiSelect.KeyDown

        Dim intCint As Integer = 0
        ' Scans the rows in order, comparing NullReplace.NInt of the typed value with each row's
        ' code; only the first match is selected and started.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then

            If txtKomonsakiSelect.Text.Length = 0 Then
                Exit Sub
            End If

            While intCint < dgdKomonsakiList.MaxMRows
                If NullReplace.NInt(txtKomonsakiSelect.Value) = NullReplace.NInt(dgdKomonsakiList.GetMRow(intCint)(0, 0).Value) Then
                    dgdKomonsakiList.UIReSelection(New GrapeCity.Win.ElTabelle.MRange(New GrapeCity.Win.ElTabelle.MPosition(intCint, 0, 0), New GrapeCity.Win.ElTabelle.MPosition(intCint, 2, 0)))
                    btnStart_Click(sender, e)
                    Exit While
                End If

                intCint = intCint + 1

            End While
        End If

    End Sub

#End Region

#Region "全て選択ボタン押下"

    Private Sub btnAllSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAllSelect.Click
        ' Selects columns 0–2 of every loaded row, from row 0 to rowCount - 1.
        dgdKomonsakiList.UIReSelection(New GrapeCity.Win.ElTabelle.MRange(New GrapeCity.Win.ElTabelle.MPosition(0, 0, 0), New GrapeCity.Win.ElTabelle.MPosition((rowCount - 1), 2, 0)))
    End Sub

#End Region

#Region "戻るボタン押下"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

#End Region

#Region "開始ボタン押下"

    ''' <summary>
    ''' Works in two phases: first it checks and creates a marker for every selected row, then it
    ''' exports each gathered row; any failure cleans up and closes the form.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        Dim filepath As String
        Dim ListDr As New ArrayList
        Dim DtHbl As Hashtable
        Dim IKKATSU As Boolean
        Dim CsvDataFolderPath As String
        Dim CreateStopFlg As Boolean
        Dim ProgressDialog As JalnorexProgressDialog = New JalnorexProgressDialog
        For Each Ranges As GrapeCity.Win.ElTabelle.MRange In dgdKomonsakiList.GetSelectionRanges()
            For i As Integer = Ranges.TopMRow To Ranges.BottomMRow

                ' Marker path is dataFolderPath\D + code + Year\eschk.dat; code 123 with Year 2011
                ' gives ...\D1232011\eschk.dat. An existing file means the company is in use.
                filepath = Me.dataFolderPath & "\D" & CType(Me.dgdKomonsakiList.GetMRow(i)(0, 0).Value, String) & Me.Year & "\eschk.dat"

                If System.IO.File.Exists(filepath) = True Then
                    Framework.UI.UIUtil.ShowErrorMessage("会社コード:" & CType(Me.dgdKomonsakiList.GetMRow(i)(0, 0).Value, String) & _
                                                            vbCrLf & "会社名:" & CType(Me.dgdKomonsakiList.GetMRow(i)(1, 0).Value, String) & _
                                                            vbCrLf & "は使用中です。" & vbCrLf & "処理を終了してから再度実行してください。", MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                    ' Deletes only the markers this form created before the in-use company was
                    ' found, then closes without the usual prompt.
                    flgFileDelete()
                    If CreateList.Count > 0 Then
                        CreateList.RemoveRange(0, CreateList.Count)
                    End If
                    Me.IsSilentClose = True
                    Me.CloseMe()
                    Exit Sub
                End If


                DtHbl = New Hashtable()
                DtHbl.Add("CODE", Me.dgdKomonsakiList.GetMRow(i)(0, 0).Value)
                DtHbl.Add("NAME", Me.dgdKomonsakiList.GetMRow(i)(1, 0).Value)
                DtHbl.Add("KYUYO", Me.dgdKomonsakiList.GetMRow(i)(2, 0).Value)

                ' Rows where all three cells are Nothing are skipped and get no marker.
                If DtHbl("CODE") Is Nothing AndAlso DtHbl("NAME") Is Nothing AndAlso DtHbl("KYUYO") Is Nothing Then
                    Continue For
                End If

                ListDr.Add(DtHbl)


                ' Creates an empty marker file and closes the handle at once.
                Using fs As System.IO.FileStream = System.IO.File.Create(filepath)
                End Using

                Me.CreateList.Add(filepath)

            Next
        Next


        ' Only rows that received a marker reach this phase; the dialog counts them, so 3 rows
        ' show "3件中1件目処理中" through "3件中3件目処理中".
        If ListDr.Count > 0 Then

            ProgressDialog.Maximum = ListDr.Count
            ProgressDialog.Minimum = 0
            ProgressDialog.Title = "進捗状況"
            ProgressDialog.Value = 0
            ProgressDialog.Show(Me)

            For Each row As Hashtable In ListDr

                ProgressDialog.Value += 1
                ProgressDialog.Message = CType(ProgressDialog.Maximum, String) & "件中" & CType(ProgressDialog.Value, String) & "件目処理中"


                CsvDataFolderPath = CsvPath

                ' A pay form of "0" selects the IKKATSU mode of the export; any other value,
                ' including Nothing converted to a string, clears it.
                If CType(row("KYUYO"), String) = "0" Then
                    IKKATSU = True
                Else
                    IKKATSU = False
                End If

                ' The gateway gets the code with a leading "0" (123 becomes "0123"), the company
                ' folder D + code + Year and CsvPath as destination.
                Dim BusinessLogic As New NkyDataIkoSelectBusinessLogicGW
                ' 2010/06/09 ストレージ排他が解除されないバグを修正 START
                CreateStopFlg = CBool(BusinessLogic.CreateALLMasterCSV(Me.UserContext, "0" & CStr(row("CODE")), Me.dataFolderPath & "\D" & CStr(row("CODE")) & Me.Year, CsvDataFolderPath, IKKATSU))
                ' 2010/06/09 ストレージ排他が解除されないバグを修正 END
                ' CreateALLMasterCSV returns True on success and False on failure.
                If Not CreateStopFlg Then
                    ' On the first failure the remaining rows are not exported; markers are
                    ' deleted here and the lock is released by Closing.
                    ProgressDialog.Dispose()
                    ProgressDialog.Close()
                    Framework.UI.UIUtil.ShowErrorMessage("会社コード:" & CStr(row("CODE")) & vbCrLf & "顧問先情報の出力に失敗しました。", MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                    flgFileDelete()
                    If CreateList.Count > 0 Then
                        CreateList.RemoveRange(0, CreateList.Count)
                    End If
                    Me.IsSilentClose = True
                    Me.CloseMe()
                    Exit Sub
                End If

            Next

        End If

        ' After a full run the markers are still on disk; Closing removes them through
        ' flgFileDelete.
        ProgressDialog.Dispose()
        ProgressDialog.Close()

        '処理完了時、「処理が完了しました」表示
        Dim imsRet As DialogResult = Framework.UI.UIUtil.ShowInfomationMessage("顧問先情報の出力が完了しました。", MessageBoxButtons.OK, MessageBoxIcon.Asterisk, False)
        ' The message offers only OK, so the Else branch is reached only when the dialog returns
        ' something else.
        If imsRet = DialogResult.OK Then
            ExclusionRelease()
            ' Set before the import screen takes this one's place (OpenReplace closes it), so Closing does not show the first form again.
            transitionFlg = True
            Framework.UI.FormController.Instance.OpenReplace("frmCmmIkoNkyKomonsakiTorikomi", Me, Nothing)
            Me.IsSilentClose = True
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub

#End Region

#Region "グリッド変更無効化"
    Private Sub dgdKomonsakiList_EnterEdit(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.MEnterEditEventArgs) Handles dgdKomonsakiList.EnterEdit
        ' Cancels editing in every column except column 2.
        If Me.dgdKomonsakiList.ActivePosition.Column <> 2 Then
            e.Cancel = True
        End If
    End Sub
#End Region

#Region "[処理顧問先一覧] CellDoubleClick"
    Private Sub dgdKomonsakiList_CellDoubleClick(ByVal sender As System.Object, ByVal e As GrapeCity.Win.ElTabelle.MClickEventArgs) Handles dgdKomonsakiList.CellDoubleClick


        ' A double-click outside column 2 starts the export for the current selection, just as the
        ' Start button does.
        If Me.dgdKomonsakiList.ActivePosition.Column <> 2 Then


            btnStart_Click(sender, e)
        End If


    End Sub
#End Region

#Region "排他解除"
    ''' <summary>
    ''' Releases the lock only when ExclusionCheck at Normal level reports CheckResult False; the
    ''' release result is not used. On success this runs once from btnStart_Click and again from
    ''' Closing.
    ''' </summary>
    Private Sub ExclusionRelease()

        Dim ExControl As New ExclusionController
        Dim ExResult As ExclusionResultData
        Dim ReleaseResult As Boolean

        '排他の解除
        ExResult = ExControl.ExclusionCheck(Me.UserContext, ExParam, ExclusionResultData.ExclusionLevel.Normal, False)

        If ExResult.CheckResult = False Then
            '解除
            ReleaseResult = ExControl.ExclusionRelease(Me.UserContext, ExParam, True)
        End If

    End Sub
#End Region

#Region "作成したファイルを削除"
    ''' <summary>
    ''' Deletes each listed file that still exists; the list itself is left unchanged.
    ''' </summary>
    Private Sub flgFileDelete()

        For Each FileName As String In Me.CreateList

            If System.IO.File.Exists(FileName) = True Then
                System.IO.File.Delete(FileName)
            End If

        Next

    End Sub
#End Region

End Class
