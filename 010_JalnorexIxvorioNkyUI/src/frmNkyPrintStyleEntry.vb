' Loads the output-style settings through the service gateway when the form opens and adds two
' default rows if they are missing. It then builds a navigation tree with two option-button pages,
' and writes the settings back through the same gateway when the form closes. Load and Closing
' share the data only through the NkyOutputStyleData property, so Load must fill it before the
' tree pages or Closing use it. Both handlers return early when IsExclusionError is True.
Option Strict On
Option Explicit On
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' 出力様式登録
''' </summary>
<Framework.Library.Attribute.ClassVersionAttribute("10.1.1")> _
Partial Public Class frmNkyPrintStyleEntry

    ''' <summary>
    ''' Backing field for NkyOutputStyleData; it stays Nothing until GetData in the Load handler
    ''' returns.
    ''' </summary>
    Private data As Jalnorex.Ixvorio.Nky.Data.NkyPrintStyleEntryResultData

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' フォームロード時処理
    ''' </summary>
    ''' <param name="sender">ParamDescription</param>
    ''' <param name="e">ParamDescription</param>
    ''' <remarks>
    ''' [機能]フォームロード時に呼び出されます
    ''' [引数]sender：イベントの発生源、e：イベント引数
    ''' [備考]出力様式データを取得します
    ''' </remarks>
    Private Sub frmNkyPrintStyleEntry_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Any failure from GetData through CreateInstance is shown by ShowExceptionMessage and is
        ' not rethrown, so the form stays open with whatever setup finished before the error.
        Try

            '排他エラーの発生例外値判断(排他を考慮)PrmCtlの排他条件にてチェック
            If IsExclusionError = True Then Exit Sub
            'WebServiceに渡すために型を変換
            Dim aGW As New ServiceGateway.NkyPrintStyleEntryBusinessLogicGW


            '出力様式データを取得
            NkyOutputStyleData = aGW.GetData(CType(Me.UserContext, UserContextData))
            '値がない場合、最終データの行を追加
            AddOutputStyleRow()

            SetNode()

            CreateInstance()

        Catch ex As Exception

            '例外処理
            NkyCommon.ShowExceptionMessage(ex)

        End Try
    End Sub

    ''' <summary>
    ''' フォームクロージング処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub frmNkyPrintStyleEntry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        '閉じる前に確定してない行があったら警告メッセージを出す
        e.Cancel = False
        Try
            '排他エラーの発生例外値判断(排他を考慮)PrmCtlの排他条件にてチェック
            If IsExclusionError = True Then Exit Sub

            ' When the current tree page reports PageClose as True, the close is cancelled and
            ' nothing is sent to the service.
            If CType(Me.CurrentPage, frmNkyTreePageBase).PageClose = True Then
                e.Cancel = True
                Exit Sub
            End If

            'WebServiceに渡すために型を変換
            Dim aData As UserContextData = CType(Me.UserContext, UserContextData)

            'WebServiceに渡すために型を変換
            Dim aGW As New ServiceGateway.NkyPrintStyleEntryBusinessLogicGW

            '出力様式データをサービス層に渡す
            e.Cancel = True
            ' Cancel is set to True before SetData and cleared only after it returns, so if
            ' SetData throws, the Catch runs with Cancel still True and the form stays open
            ' instead of closing without saving.
            aGW.SetData(aData, NkyOutputStyleData)
            e.Cancel = False

        Catch ex As Exception

            '例外処理
            NkyCommon.ShowExceptionMessage(ex)
        Finally


        End Try
    End Sub

    ''' <summary>
    ''' 出力様式データ設定
    ''' </summary>
    ''' <value>設定する出力様式データ</value>
    ''' <returns>設定されている出力様式データ</returns>
    Friend Property NkyOutputStyleData() As Jalnorex.Ixvorio.Nky.Data.NkyPrintStyleEntryResultData
        Get
            Return data
        End Get
        Set(ByVal Value As Jalnorex.Ixvorio.Nky.Data.NkyPrintStyleEntryResultData)
            data = Value
        End Set

    End Property

    ''' <summary>
    ''' ノードの設定
    ''' </summary>
    Private Sub SetNode()

        ' The root node gets an empty third argument and Indeterminate state. Both child nodes
        ' pass the root key "frmNkyPrintStyleEntry" as their parent and use OptionButton style, so
        ' they behave as mutually exclusive choices under the root.
        NodeAdd("frmNkyPrintStyleEntry", "出力様式", "", _
                Nothing, Nothing, Infragistics.Win.UltraWinTree.NodeStyle.Default, _
                                        System.Windows.Forms.CheckState.Indeterminate, Nothing, False)
        NodeAdd("frmNkyPrintStyleEntryKyuyo", "給与賞与関連", "frmNkyPrintStyleEntryKyuyo", _
                 Nothing, Nothing, Infragistics.Win.UltraWinTree.NodeStyle.OptionButton, _
                                         System.Windows.Forms.CheckState.Checked, "frmNkyPrintStyleEntry", True)
        NodeAdd("frmNkyPrintStyleEntryShaho", "社会保険関連", "frmNkyPrintStyleEntryShaho", _
                Nothing, Nothing, Infragistics.Win.UltraWinTree.NodeStyle.OptionButton, _
                                        System.Windows.Forms.CheckState.Checked, "frmNkyPrintStyleEntry", True)

        treBase.ExpandAll()

        ' Nodes(0) relies on the root being the first top-level node, so the salary and bonus page
        ' is selected by default after the tree is expanded.
        treBase.Nodes(0).Nodes("frmNkyPrintStyleEntryKyuyo").Selected = True


    End Sub
    ''' <summary>
    ''' 出力様式行追加
    ''' </summary>
    Private Sub AddOutputStyleRow()
        Dim adatarow As Jalnorex.Ixvorio.Nky.Data.NkyOutputStyleData.M_NkyOutputStyleRow = Nothing
        ' Each row holds type, code, name, kbn and value in that column order; a Nothing entry
        ' makes the matching column DBNull through its Set...Null method.
        Dim aOutputStyleValue As String(,) = {{"2", "021", "決定後の標準報酬月額を出力する", Nothing, Nothing}, _
                                              {"2", "022", "支給の無い社員も含める", Nothing, Nothing}}
        For iRow As Integer = 0 To aOutputStyleValue.GetLength(0) - 1

            With NkyOutputStyleData.NkyOutputStyle.M_NkyOutputStyle

                ' A row is added only when no existing row has the same code, so reopening the
                ' form does not create duplicates; for example, if the service returned only code
                ' 022, only the 021 row is added.
                If .Select("outputStyleCode =" & aOutputStyleValue(iRow, 1)).Length = 0 Then
                    'データテーブルから新しいデータ行の作成
                    adatarow = .NewM_NkyOutputStyleRow
                    adatarow.JimushoID = CType(UserContext, UserContextData).JimushoID
                    adatarow.NaibuID = CType(UserContext, UserContextData).Komonsaki.NaibuID
                    adatarow.OutputStyleType = aOutputStyleValue(iRow, 0)
                    adatarow.OutputStyleCode = aOutputStyleValue(iRow, 1)
                    ' The fixed start and end dates make each added row cover the full date range.
                    adatarow.StartYmd = "00000000"
                    adatarow.EndYmd = "99999999"
                    If aOutputStyleValue(iRow, 2) Is Nothing Then
                        adatarow.SetOutputStyleNameNull()
                    Else
                        adatarow.OutputStyleName = aOutputStyleValue(iRow, 2)
                    End If
                    If aOutputStyleValue(iRow, 3) Is Nothing Then
                        adatarow.SetOutputStyleKbnNull()
                    Else
                        adatarow.OutputStyleKbn = aOutputStyleValue(iRow, 3)
                    End If
                    If aOutputStyleValue(iRow, 4) Is Nothing Then
                        adatarow.SetOutputStyleValueNull()
                    Else
                        adatarow.OutputStyleValue = aOutputStyleValue(iRow, 4)
                    End If
                    ' The audit columns take the user from UserContext and the local time at the
                    ' moment the row is added.
                    adatarow.LastUpdateUserID = CType(UserContext, UserContextData).User.UserID
                    adatarow.LastUpdateTime = Date.Now
                    'データテーブルへ追加
                    .AddM_NkyOutputStyleRow(adatarow)

                End If

            End With

        Next

    End Sub


End Class
