' Serves the text-conversion processing-choice screen: each public method creates a new result
' container, calls one or more specialised DACs, and stores their output in a member of that
' container. Reads take the office and client IDs from the user context, and most also take the
' business date as a compact string. SelectOutput first fetches the employee keys and passes that
' key table to the output DAC. UpdateInput runs two update DACs and an annual-adjustment flag
' update inside one transaction on a connection it opens itself, and returns the summed row
' counts.
Option Explicit On

Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' テキスト変換処理選択画面のリザルトDACクラス
''' </summary>
<ClassVersion("1.5.0")> _
Public Class NkyTextConvertShoriChoiceResultDac

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

    End Sub
#End Region

#Region "データ取得"

    ''' <summary>
    ''' 初期データの取得
    ''' </summary>
    Public Function SelectInitData(ByVal userContext As NkyUserContextData) As NkyTextConvertShoriChoiceResultData

        Dim result As NkyTextConvertShoriChoiceResultData
        Dim dac1 As NkyBasicInfoDac
        Dim dac2 As NkyDataListDac

        Try
            result = New NkyTextConvertShoriChoiceResultData

            '基本情報テーブル
            dac1 = New NkyBasicInfoDac
            ' The basic-info query is passed a version of 0, while the data-list query below gets
            ' the user's SubSystemVersion.
            result.NkyBasicInfoData = dac1.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, 0)

            'データ一覧情報テーブルの取得
            dac2 = New NkyDataListDac
            result.NkyDataListData = dac2.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion)

            Return result
        Finally
            dac2 = Nothing
            If Not result Is Nothing Then
                result.Dispose()
            End If
        End Try

    End Function


    ''' <summary>
    ''' 項目名称情報のデータ取得
    ''' </summary>
    Public Function SelectItem(ByVal userContext As NkyUserContextData, ByVal params As NkyTextConvertShoriChoiceParamData) As NkyTextConvertShoriChoiceResultData

        Dim result As NkyTextConvertShoriChoiceResultData
        Dim dac As NkyTextConvertShoriChoiceItemDac

        Try
            result = New NkyTextConvertShoriChoiceResultData

            dac = New NkyTextConvertShoriChoiceItemDac
            ' The business date is passed as its short date string with the slashes removed, so a
            ' culture whose short date is yyyy/MM/dd yields eight digits. The exact form depends
            ' on the current culture.
            result.NkyTextConvertShoriChoiceItemData = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), params, Nothing, Nothing, userContext.SubSystemVersion)

            Return result
        Finally
            dac = Nothing
            If Not result Is Nothing Then
                result.Dispose()
            End If
        End Try


    End Function

    ''' <summary>
    ''' 出力データの取得
    ''' </summary>
    Public Function SelectOutput(ByVal userContext As NkyUserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal items As NkyTextConvertShoriChoiceItemData.T_NkyTextConvertShoriChoiceItemDataTable) As NkyTextConvertShoriChoiceResultData

        Dim result As NkyTextConvertShoriChoiceResultData
        Dim dac As NkyTextConvertShoriChoiceOutputDac
        Dim dacShainPKs As NkyTextConvertShoriChoiceShainInfoDac

        Try
            result = New NkyTextConvertShoriChoiceResultData

            dacShainPKs = New NkyTextConvertShoriChoiceShainInfoDac
            ' Employee keys matching params are fetched first, because the output DAC runs one
            ' query per key row.
            result.NkyShainInfoPKData = dacShainPKs.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), params, Nothing, Nothing, userContext.SubSystemVersion)

            ' When no employee matches, the output query is skipped and
            ' NkyTextConvertShoriChoiceData is left unset on the result.
            If result.NkyShainInfoPKData.M_NkyShainInfoPK.Count = 0 Then
                Return result
            End If


            dac = New NkyTextConvertShoriChoiceOutputDac
            ' The key table fetched above is handed on as is, together with the selected items
            ' that decide the output columns.
            result.NkyTextConvertShoriChoiceData = dac.SelectInfo(result.NkyShainInfoPKData.M_NkyShainInfoPK, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), params, items, Nothing, Nothing, userContext.SubSystemVersion)

            Return result
        Finally
            dac = Nothing
            dacShainPKs = Nothing
            If Not result Is Nothing Then
                result.Dispose()
            End If
        End Try

    End Function

#End Region

#Region "入力画面が編集フィールドを持つため入力データテーブルの動的作成のサポート"
    ''' <summary>
    ''' 入力データテーブルの動的作成
    ''' </summary>
    Public Function CreateInputTable(ByVal columnCount As Integer) As NkyTextConvertShoriChoiceResultData

        Dim result As NkyTextConvertShoriChoiceResultData
        Dim dac As NkyTextConvertShoriChoiceInputDac

        Try
            result = New NkyTextConvertShoriChoiceResultData

            dac = New NkyTextConvertShoriChoiceInputDac
            ' columnCount is passed straight to the input DAC, which builds the table's shape.
            result.NkyTextConvertShoriChoiceData = dac.CreateTable(columnCount)

            Return result
        Finally
            dac = Nothing
            If Not result Is Nothing Then
                result.Dispose()
            End If
        End Try

    End Function
#End Region

#Region "社員情報"

    ''' <summary>
    ''' 社員情報テーブルデータの取得
    ''' </summary>
    Public Function SelectShainInfo(ByVal userContext As NkyUserContextData, ByVal ShainCode As String) As NkyTextConvertShoriChoiceResultData

        Dim result As NkyTextConvertShoriChoiceResultData
        Dim dac As NkyTextConvertShoriChoiceShainInfoDac

        Try
            result = New NkyTextConvertShoriChoiceResultData

            dac = New NkyTextConvertShoriChoiceShainInfoDac
            ' Looks up a single employee by ShainCode as of the business date.
            result.NkyShainInfoData = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), ShainCode, Nothing, Nothing, userContext.SubSystemVersion)

            Return result
        Finally
            dac = Nothing
            If Not result Is Nothing Then
                result.Dispose()
            End If
        End Try

    End Function
#End Region

#Region "DB更新"

    ''' <summary>
    ''' 入力情報DB更新
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="params">パラメータ情報</param>
    ''' <param name="dt">更新データ</param>
    ''' <returns>更新件数</returns>
    Public Function UpdateInput(ByVal userContext As NkyUserContextData, ByVal params As NkyTextConvertShoriChoiceParamData, ByVal dt As NkyTextConvertShoriChoiceUpdateData.T_NkyTextConvertShoriChoiceUpdateDataTable) As Integer
        ' Accumulates the counts returned by the two update DACs and, when it runs, the
        ' annual-adjustment flag update.
        Dim result As Integer = 0 '更新件数
        Dim con As SqlConnection = Nothing
        Dim trans As SqlTransaction = Nothing
        Dim dac As NkyTextConvertShoriChoiceUpdateDac
        Dim dacsp As NkyTextConvertShoriChoiceUpdateSPDac
        Dim rows As System.Data.DataRow()
        Dim kanriIDsCol As New System.Collections.Generic.List(Of Integer)

        ' 管理ID重複排除した取得
        rows = dt.DefaultView.ToTable("Table", True, New String() {"KanriID"}).Select()

        ' The distinct view holds each KanriID once, so rows with KanriIDs 5, 5 and 8 give the
        ' list 5, 8. The list is built before the connection opens.
        For Each row In rows
            'Nullでないことを保証
            kanriIDsCol.Add(NullReplace.NInt(row("KanriID")))
        Next

        Try
            'コネクション作成＆接続オープン
            con = Connection.Create("Pap05DB")
            ' Every step below shares this connection and the single transaction begun next, so
            ' they commit or roll back together.
            con.Open()

            '一連処理のトランザクション開始
            trans = con.BeginTransaction

            '①Update処理
            dac = New NkyTextConvertShoriChoiceUpdateDac
            ' Passes the current time to the update DAC, and runs before the SP DAC on the same
            ' transaction.
            result += dac.UpdateInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), userContext.User.UserID, Date.Now, params, dt, con, trans, userContext.SubSystemVersion)

            dacsp = New NkyTextConvertShoriChoiceUpdateSPDac
            ' Unlike the previous step, this DAC receives no timestamp. It gets the same params
            ' and rows.
            result += dacsp.UpdateInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), userContext.User.UserID, params, dt, con, trans, userContext.SubSystemVersion)

            '年調対象区分更新
            If 0 < kanriIDsCol.Count Then
                ' Runs only when dt produced at least one KanriID, and updates every collected ID
                ' in one call.
                result += New NkyShainInfoDac().UpdateNenchoRendoTaishoKbnByKanriID(userContext.JimushoID, userContext.Komonsaki.NaibuID, kanriIDsCol.ToArray, con, trans, userContext.SubSystemVersion, "")
            End If

            '正常に処理が完了した場合はコミットする
            trans.Commit()

            ' This return is reached only after the commit has succeeded.
            Return result
        Catch ex As Exception
            'エラーが発生した時はロールバック
            If Not trans Is Nothing Then
                ' A failure while opening, updating or committing rolls back the transaction if
                ' one was begun, and the exception is then rethrown to the caller.
                trans.Rollback()
            End If
            Throw ex
        Finally
            If Not trans Is Nothing Then
                ' Disposing the transaction and closing the connection happen on both success and
                ' failure.
                trans.Dispose()
            End If
            If Not con Is Nothing Then
                con.Close()
                con.Dispose()
            End If
            dacsp = Nothing
            dac = Nothing
        End Try

    End Function

#End Region

#Region "[共通]銀行支店名称取得"
    ''' <summary>
    ''' 銀行支店名称取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <returns>データセット</returns>
    Public Function SelectFurikomiBank(ByVal userContext As NkyUserContextData, ByVal BankCode As String, ByVal ShitenCode As String) As NkyTextConvertShoriChoiceResultData

        Dim result As NkyTextConvertShoriChoiceResultData
        Dim dac As NkyTextConvertShoriChoiceFurikomiBankDac

        Try
            result = New NkyTextConvertShoriChoiceResultData

            dac = New NkyTextConvertShoriChoiceFurikomiBankDac
            ' Looks up the bank and branch names by the given codes as of the business date.
            result.NkyFurikomiBankData = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToShortDateString.Replace("/", String.Empty), BankCode, ShitenCode, Nothing, Nothing, userContext.SubSystemVersion)

            Return result
        Finally
            dac = Nothing
            If Not result Is Nothing Then
                result.Dispose()
            End If
        End Try

    End Function
#End Region

End Class
