' Builds and prints a report of staff rows fetched through a service gateway, after taking an
' exclusion lock on load and loading the output definitions for the "NkyKoyoMenjo" group. Pressing
' F9 fetches the data, fills each row's Age from its Birthday with AgeCalc, filters and sorts the
' rows by the two option groups, and hands a copy of the matching rows to the report engine.
' Choosing the this-year target forces code ordering, and Initiarize disables the target group for
' fiscal years after 2019. Every age rule depends on UserContext.Komonsaki.FromJigyoNendo.
#Region " Imports "

Imports System.Data.SqlClient
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library

#End Region

''' <summary>
''' 雇用保険徴収出力クラス
''' </summary>
''' <remarks></remarks>
<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")>
Public Partial Class frmNkyKoyoMenjoOutput
    Inherits frmNkyOutputBase

#Region "定数宣言"

    ''' <summary>出力定義のグループコード</summary>
    Private Const KoyoMenjoGroupCode As String = "NkyKoyoMenjo"
    ''' <summary>帳票出力クラス</summary>
    Private Const KoyoMenjoEditClass As String = "NkyKoyoMenjoEdit"
    ''' <summary>出力対象テーブル</summary>
    Private Const KoyoMenjoOutputTbl As String = "KoyoMenjoOutputTbl"

    ''' <summary>
    ''' Age a row must equal exactly in the filter when the this-year target option is checked.
    ''' </summary>
    Private Const KoyoMenjoNenrei As Integer = 64
#End Region


    ''' <summary>出力対象テーブル</summary>
    Private nkyKoyoMenjoOutputResultData As NkyKoyoMenjoOutputResultData
    ''' <summary>
    ''' Replaced by the gateway result on every F9 press, and its Age column is rewritten in place
    ''' before filtering.
    ''' </summary>
    Private koyoMenjoOutputDataForPrint As New DataSet
#Region " イベント処理 "

    ''' <summary>Form.Load時処理</summary>
    ''' <remarks></remarks>
    Private Sub frmNkyKoyoMenjoOutput_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim excep As Exception
        Try

            ' 排他チェック
            Me.ExclusionRegist()
            ' 排他エラー(戻り値Trueの場合)の場合、処理終了
            If Me.IsExclusionError Then Exit Sub

            ' 画面を初期化
            Initiarize()

            'グループコードをもとに出力定義の取得
            Me.GetReportList(KoyoMenjoGroupCode)

        Catch ex As Exception
            excep = ex
            NkyCommon.ShowExceptionMessage(excep)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the whole fetch, filter and print sequence; any exception is shown to the user, and the
    ''' Finally block closes the progress dialog if it is still open.
    ''' </summary>
    Private Sub frmNkyKoyoMenjoOutput_F9KeyDown() Handles MyBase.F9KeyDown

        '表示中のプログレス
        Dim progress As JalnorexProgressDialog = New JalnorexProgressDialog
        Try
            ' プログレスバーの表示
            progress.UseWaitMessage = True
            progress.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progress.Show(Me)

            'Gateway宣言
            Dim gw As New UI.ServiceGateway.NkyKoyoMenjoOutputBusinessLogicGW

            ' データ読込
            nkyKoyoMenjoOutputResultData = gw.GetData(UserContext)
            koyoMenjoOutputDataForPrint = nkyKoyoMenjoOutputResultData.KoyoMenjoOutputDataForPrint

            ' 年齢計算し、年齢項目を更新
            For i = 0 To koyoMenjoOutputDataForPrint.Tables(KoyoMenjoOutputTbl).Rows.Count - 1
                ' Rows without a birthday keep the Age value the gateway returned.
                If Not IsDBNull(koyoMenjoOutputDataForPrint.Tables(KoyoMenjoOutputTbl).Rows(i)("Birthday")) Then
                    koyoMenjoOutputDataForPrint.Tables(KoyoMenjoOutputTbl).Rows(i)("Age") = AgeCalc(CDate(koyoMenjoOutputDataForPrint.Tables(KoyoMenjoOutputTbl).Rows(i)("Birthday")))
                End If
            Next

            Dim filter As New StringBuilder
            ' This base condition applies in both target modes, and the terms below narrow it only
            ' for the this-year option.
            filter.Append("HihokenshaKbn = 1 ")
            If optTaishoThisYear.Checked Then
                filter.Append("AND Age is not null AND Age = " + KoyoMenjoNenrei.ToString() + " ")
                filter.Append("AND ShikakuShutokuKbn = 1 ")
                filter.Append("AND KoyouSoshitsuYmd is not null ")
            End If

            Dim filterStr As String = filter.ToString
            Dim sortStr As String
            ' ソート
            If optJunjoAge.Checked Then
                sortStr = "Age DESC, ShainCode ASC"
            Else
                sortStr = "ShainCode ASC"
            End If
            ' Select returns an empty array when no row matches, which the next check relies on.
            Dim selectedRows As DataRow() = koyoMenjoOutputDataForPrint.Tables(KoyoMenjoOutputTbl).Select(filterStr, sortStr)

            ' Returning here still runs the Finally block, so the progress dialog is closed.
            If selectedRows.Length = 0 Then
                UIUtil.ShowMessage(UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Return
            End If

            Dim beforeOutputShainTbl As DataTable
            ' Clone copies only the schema, and ImportRow then adds each selected row in sort
            ' order, so the report receives the rows in that sequence.
            beforeOutputShainTbl = koyoMenjoOutputDataForPrint.Tables(KoyoMenjoOutputTbl).Clone()
            For i = 0 To selectedRows.Length - 1
                beforeOutputShainTbl.ImportRow(selectedRows(i))
            Next

            '帳票 データテーブル作成
            Dim printData As New DataSet
            printData.Tables.Add(beforeOutputShainTbl.Copy())

            '帳票クラス
            Dim inf As New PrintShijiDataInfo()
            inf.Add(KoyoMenjoEditClass, printData, Nothing)

            'プログレスバーを閉じる
            progress.Close()
            progress.Dispose()
            ' Setting the variable to Nothing keeps the Finally block from closing the dialog a
            ' second time.
            progress = Nothing

            '印刷開始
            '印刷自動処理起動
            ReportStartCallingAuto(inf)

            Return
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            'プログレスバーを閉じる
            If progress IsNot Nothing Then
                progress.Close()
                progress.Dispose()
                progress = Nothing
            End If
        End Try
    End Sub

    ''' <summary>処理選択処理</summary>
    ''' <remarks></remarks>
    Private Sub optTaishoThisYear_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles optTaishoThisYear.CheckedChanged
        Try
            ' In this-year mode, age ordering is disabled and code ordering is checked instead.
            If optTaishoThisYear.Checked Then
                optJunjoAge.Enabled = False
                optJunjoCode.Checked = True
            Else
                optJunjoAge.Enabled = True
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region "private宣言"

    ''' <summary>画面を初期化します。</summary>
    ''' <remarks></remarks>
    Private Sub Initiarize()
        Dim util As New Framework.Library.DateUtil
        Dim fromDate As Date = UserContext.Komonsaki.FromJigyoNendo
        Dim firstYearOnThisDate = New Date(fromDate.Year, 4, 1)
        ' This is the era year of April 1 of the fiscal start year. The first year of an era is
        ' written as 元, and other years are padded to two characters, so year 6 shows as " 6".
        Dim startYear As String = util.ToJapaneseEra(firstYearOnThisDate).Year.ToString
        If startYear = "1" Then
            startYear = "元"
        Else
            startYear = startYear.PadLeft(2, " "c)
        End If
        optTaishoThisYear.Text = util.ToJapaneseEra(firstYearOnThisDate).Era + startYear + "年4月から免除される社員のみ"
        ' For fiscal years from 2020 on, the target choice is disabled and the ordering group
        ' moves up into its place.
        If 2019 < UserContext.Komonsaki.FromJigyoNendo.Year Then
            gpbTaisho.Enabled = False
            gpbJunjo.Location = New Point(gpbJunjo.Location.X, gpbTaisho.Location.Y)
        End If

    End Sub

    ''' <summary>
    ''' Returns the age used by the filter. It starts from the library's age as of December 31 of
    ''' the fiscal start year and lowers it by one unless the birthday falls between January 1 and
    ''' April 1 of its own year. If the library gives 64 for a birthday of 10 June, the result is
    ''' 63, but for 15 March it stays 64. A negative result becomes 0.
    ''' </summary>
    Public Function AgeCalc(ByVal birthday As Date) As Integer
        Dim util As New Framework.Library.DateUtil
        Dim fromDate As Date = UserContext.Komonsaki.FromJigyoNendo
        Dim year As Integer = Framework.Library.DateUtil.AgeCalc(birthday, New Date(fromDate.Year, 12, 31))
        Dim firstYearOnThisDate = New Date(birthday.Year, 1, 1)
        If firstYearOnThisDate <= birthday AndAlso birthday <= New Date(birthday.Year, 4, 1) Then
        Else
            year -= 1
        End If
        If year < 0 Then
            ' 年齢は0より大きくなる
            year = 0
        End If
        Return year
    End Function
#End Region

End Class
