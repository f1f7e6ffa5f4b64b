' Shows a sheet of workplaces with their health-insurance office code, two sorting codes and a
' rate, lets the user edit them, and writes the edits back when the form closes. Load fetches one
' result object through the service gateway, keeps its workplace, insurance and rate parts in
' fields, and fills the sheet from the result's first common table. Closing runs FormSave, which
' walks the sheet rows. For each row it sets m_JigyoshoID from the workplace ID column so the two
' filter properties return that workplace's rows, copies cell values into those rows and sends the
' whole result back through the gateway. If saving fails the close is cancelled; otherwise the
' edited insurance and rate data are handed to the data holder.
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports System.ComponentModel
Imports GrapeCity.Win.ElTabelle
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' [事業所保険登録]
''' </summary>
''' <remarks>
''' [処理概要] 
''' [備考    ] 
''' </remarks>
<ClassVersion("11.3.0")> Public Class frmNkyJigyoHoken

    '事業所情報
    Private m_NkyJigyoHokenResultData As Jalnorex.Ixvorio.Nky.Data.NkyJigyoHokenResultData


    '事業所情報
    Private m_NkyJigyoshoData As Jalnorex.Ixvorio.Nky.Data.NkyJigyoshoData
    '保険情報
    Private m_NkyHokenData As Jalnorex.Ixvorio.Nky.Data.NkyHokenData
    '率情報
    Private m_NkyRyoritsuData As Jalnorex.Ixvorio.Nky.Data.NkyRyoritsuData


    '事業所ID
    Private m_JigyoshoID As Integer

    ''' <summary>
    ''' Assigned only in Closing, where it receives the edited insurance and rate data for whatever
    ''' reads the data holder after the form closes.
    ''' </summary>
    Private m_JigyoHokenDataHolder As NkyJigyoHokenDataHolder


#Region "Property"

    '----------------------
    'NkyJigyoHokentResutlData
    '----------------------
    Private Property NkyJigyoHokenResultData() As Jalnorex.Ixvorio.Nky.Data.NkyJigyoHokenResultData
        Get
            Return m_NkyJigyoHokenResultData
        End Get
        Set(ByVal value As Jalnorex.Ixvorio.Nky.Data.NkyJigyoHokenResultData)
            Me.m_NkyJigyoHokenResultData = value
        End Set
    End Property

    '----------------------
    '事業所IDをキーとする料率情報の一部
    '----------------------
    Private ReadOnly Property NkyRyoritsuRow() As Jalnorex.Ixvorio.Nky.Data.NkyRyoritsuData.M_NkyRyoritsuRow()
        Get
            Dim Filter As String

            ' Built on every read from the current m_JigyoshoID, so FormSave must set that field
            ' first; with an ID of 12 the filter reads JigyoshoID = '12' AND HokenShubetsu = 1 And
            ' ShahoToukyu = 0, and Select returns an empty array when nothing matches.
            Filter = "JigyoshoID = '" & Me.m_JigyoshoID & "' AND " & _
                      "HokenShubetsu = 1 And " & _
                      "ShahoToukyu = 0"

            Return CType(m_NkyRyoritsuData.M_NkyRyoritsu.Select(Filter), Jalnorex.Ixvorio.Nky.Data.NkyRyoritsuData.M_NkyRyoritsuRow())
        End Get
    End Property

    '----------------------
    '事業所IDをキーとする保険情報の一部
    '----------------------
    Private ReadOnly Property NkyHokenRow() As Jalnorex.Ixvorio.Nky.Data.NkyHokenData.M_NkyHokenRow()
        Get
            Dim Filter As String

            ' Same pattern as NkyRyoritsuRow but filtered on the workplace ID alone, so every
            ' insurance row of that workplace is returned.
            Filter = "JigyoshoID = '" & Me.m_JigyoshoID & "'"

            Return CType(m_NkyHokenData.M_NkyHoken.Select(Filter), Jalnorex.Ixvorio.Nky.Data.NkyHokenData.M_NkyHokenRow())
        End Get
    End Property

#End Region

#Region " 初期処理 "
    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyJigyoHoken_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Declared outside Try so the Catch block can close the dialog if anything after its
        ' creation throws.
        Dim ProgressDialog As JalnorexProgressDialog = Nothing
        Try
            '----------------------------------------
            'プログレスダイアログ
            '----------------------------------------
            ProgressDialog = New JalnorexProgressDialog

            ProgressDialog.UseWaitMessage = True
            ProgressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"

            ProgressDialog.Show(Me)

            '========================================
            '事前処理
            '----------------------------------------
            '入力編集処理開始
            Call NkyCommon.SheetEditStrat(Me.btnAffirmation, Me.shtJigyoHoken)
            'シートコントローラ初期処理
            Me.shtJigyoHoken.Controller.InitSheet()
            ' Lets Tab move between cells inside the sheet; the sheet Enter handler decides which
            ' cell gets focus when tabbing in.
            Me.shtJigyoHoken.Controller.IsCellMoveOnTab = True
            Me.shtJigyoHoken.Controller.IsMoveOnTab = True

            '========================================
            '事業所情報
            '----------------------------------------
            Dim NkyJigyoHokenBusinessLogic As New Jalnorex.Ixvorio.Nky.UI.ServiceGateway.NkyJigyoHokenBusinessLogicGW
            ' One gateway call returns workplace, insurance, rate and common data together; this
            ' same object is sent back on save.
            Me.m_NkyJigyoHokenResultData = NkyJigyoHokenBusinessLogic.GetData(UserContext)

            '事業所情報
            Me.m_NkyJigyoshoData = Me.m_NkyJigyoHokenResultData.NkyJigyoshoData

            '保険情報
            If Not CType(Me.DataHolder, NkyJigyoHokenDataHolder).IsKaisha Then   '区分が事業所の場合
                Me.m_NkyHokenData = Me.m_NkyJigyoHokenResultData.NkyHokenData
            Else                                  '区分が会社の場合
                ' In the company case the insurance data comes from the data holder and is also
                ' put into the result object, so the save sends these rows rather than the ones
                ' just fetched.
                Me.m_NkyHokenData = CType(Me.DataHolder, NkyJigyoHokenDataHolder).HokenInfo
                Me.m_NkyJigyoHokenResultData.NkyHokenData = Me.m_NkyHokenData
            End If

            '料率情報
            Me.m_NkyRyoritsuData = Me.m_NkyJigyoHokenResultData.NkyRyoritsuData

            '=====================================================================
            'データ作成メソッドの呼び出し
            '---------------------------------------------------------------------
            Call SetData()

            ProgressDialog.Close()
            ProgressDialog.Dispose()

        Catch ex As Exception
            If ProgressDialog IsNot Nothing Then
                ProgressDialog.Close()
                ProgressDialog.Dispose()
            End If
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' Runs on success and failure alike, so the sheet leaves edit mode even when loading
            ' throws.
            Call NkyCommon.SheetEditEnd(Me.shtJigyoHoken, False)
        End Try
    End Sub

#End Region

#Region " シートイベント "
    ''' <summary>
    ''' シートEnterイベント
    ''' </summary>
    Private Sub shtJigyoHoken_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
                                    Handles shtJigyoHoken.Enter

        If Me.LastKeyData = (Keys.Shift Or Keys.Tab) Then  'シフトタブキーを押した時
            ' Shift+Tab enters at the last row of column 6, the rate column, and Tab at the first
            ' row of column 2, the first code column, so tabbing in lands at either end of the
            ' editable block.
            Me.shtJigyoHoken.ActivePosition = New Position(6, Me.shtJigyoHoken.MaxRows - 1)
        ElseIf Me.LastKeyData = Keys.Tab Then  'タブキーを押した時
            Me.shtJigyoHoken.ActivePosition = New Position(2, 0)
        End If
        ' Clearing the remembered key means a later Enter not caused by Tab keeps the current
        ' position.
        Me.ClearLastKey()
    End Sub

#End Region

#Region " 終了処理 "

    ''' <summary>
    ''' PreviousClosing時セッションデータ設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyJigyoHoken_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            '本画面
            If Not Me.FormSave() Then
                ' A failed save cancels the close and skips the data holder update, keeping the
                ' form open with the user's edits.
                e.Cancel = True
                Exit Sub
            End If

            'セッションデータ設定
            Me.m_JigyoHokenDataHolder = CType(Me.DataHolder, NkyJigyoHokenDataHolder)
            ' The holder receives the same objects FormSave just edited, so the opener sees the
            ' saved values.
            Me.m_JigyoHokenDataHolder.HokenInfo = Me.m_NkyHokenData
            Me.m_JigyoHokenDataHolder.RyoritsuInfo = Me.m_NkyRyoritsuData
        Catch ex As Exception
            ' An exception here is only shown; the close is not cancelled.
            Call NkyCommon.ShowExceptionMessage(ex)
        Finally
        End Try
    End Sub
#End Region '終了処理

#Region "データを取得するメソッド"

    ''' <summary>
    ''' 値をセットします
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetData()
        '=====================================================================
        'データ作成
        '---------------------------------------------------------------------
        '事業所情報データの作成
        '------------------
        Call SetDataJigyoHokenInfo()
    End Sub

    ''' <summary>
    ''' 事業所情報をシートにセットします
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub SetDataJigyoHokenInfo()
        ' Clears data, keeping formatting, in columns 0 and 1 across every row; columns 2 to 6 are
        ' overwritten below for each filled row.
        Me.shtJigyoHoken.Clear(New Range(0, 0, 1, Me.shtJigyoHoken.MaxRows - 1), DataTransferMode.DataOnly)

        ' With no common rows the sheet stays cleared and the start-date label is left untouched;
        ' the early exit also avoids reading row 0 for the date below.
        If 0 = Me.m_NkyJigyoHokenResultData.CommonData.Tables(0).Rows.Count Then
            '入力編集処理終了
            Call NkyCommon.SheetEditEnd(Me.shtJigyoHoken, False)
            Exit Sub
        End If

        Dim i As Integer

        If Me.shtJigyoHoken.MaxRows < Me.m_NkyJigyoHokenResultData.CommonData.Tables(0).Rows.Count Then
            Dim rn As Integer = 0
            ' The sheet only grows here, so when it already has more rows than the data, the extra
            ' rows keep their values outside the cleared columns.
            Me.shtJigyoHoken.MaxRows = Me.m_NkyJigyoHokenResultData.CommonData.Tables(0).Rows.Count
            Me.btnAffirmation.Focus()

            For rn = 0 To Me.shtJigyoHoken.MaxRows - 1

                ' For every row the whole current grid is copied in Shift mode to that row, and
                ' each row takes row 0's height; InitSheet then reinitialises the controller over
                ' the enlarged sheet.
                Me.shtJigyoHoken.Copy(New Range(0, 0, Me.shtJigyoHoken.MaxColumns - 1, Me.shtJigyoHoken.MaxRows - 1), New Position(0, rn), DataTransferMode.Shift)
                Me.shtJigyoHoken.Rows(rn).Height = Me.shtJigyoHoken.Rows(0).Height

            Next

            Me.shtJigyoHoken.Controller.InitSheet()
        End If

        For i = 0 To Me.m_NkyJigyoHokenResultData.CommonData.Tables(0).Rows.Count - 1

            With Me.m_NkyJigyoHokenResultData.CommonData.Tables(0).Rows(i)

                ' Column 0 gets item 5; FormSave writes a row's insurance codes only when this
                ' column is non-blank, and it uses column 5, the workplace ID, as the row key.
                Me.shtJigyoHoken.Controller.SetDBValue(New Position(0, i), .Item(5))

                '事業所名称
                Me.shtJigyoHoken.Controller.SetDBValue(New Position(1, i), .Item(6))

                '健保事業所コード
                Me.shtJigyoHoken.Controller.SetDBValue(New Position(2, i), .Item(18))

                '健保整理コード1
                Me.shtJigyoHoken.Controller.SetDBValue(New Position(3, i), .Item(19))

                '健保整理コード2
                Me.shtJigyoHoken.Controller.SetDBValue(New Position(4, i), .Item(20))

                '事業所ID
                Me.shtJigyoHoken.Controller.SetDBValue(New Position(5, i), .Item(2))

                '料率
                Me.shtJigyoHoken.Controller.SetDBValue(New Position(6, i), .Item(48))

            End With

        Next

        '適用開始日
        Dim Harai As String
        ' The start date shown comes from column 45 of the first common row only, not per
        ' workplace.
        Harai = Me.ToJapaneseEra2(NStr(Me.m_NkyJigyoHokenResultData.CommonData.Tables(0).Rows(0)(45)))
        Me.lblTekiyoKaishiBi.Text = Harai


        '入力編集処理終了
        Call NkyCommon.SheetEditEnd(Me.shtJigyoHoken, False)

    End Sub
    Private Function ToJapaneseEra2(ByVal dbDate As String) As String
        Dim DateLib As New DateUtil
        Dim eraDate As New JapaneseEra


        ' Dates are held as eight-digit yyyyMMdd text; all zeros means no date, and the
        ' fiscal-year start from the user context is shown instead.
        If dbDate = "00000000" Then
            eraDate = DateLib.ToJapaneseEra(CType(Me.UserContext, UserContextData).Komonsaki.FromJigyoNendo)
        Else
            ' Inserting slashes turns yyyyMMdd into yyyy/MM/dd so CDate can parse it; text shorter
            ' than eight characters makes Substring throw.
            dbDate = dbDate.Substring(0, 4) + "/" + dbDate.Substring(4, 2) + "/" + dbDate.Substring(6, 2)
            eraDate = DateLib.ToJapaneseEra(CDate(dbDate))
        End If


        ToJapaneseEra2 = eraDate.Text

    End Function

#End Region

#Region "Saveするメソッド"
    Private Function FormSave() As Boolean

        Try

            Me.btnAffirmation.Focus()


            Dim i As Integer, ic As Integer

            Dim rn As Integer

            ' Rows.Count covers every sheet row, including rows never filled, which the blank-ID
            ' check skips.
            For rn = 0 To Me.shtJigyoHoken.Rows.Count - 1

                '編集の要らない行を除く
                If String.Empty.Equals(NStr(Me.shtJigyoHoken.GetDBValue(New Position(5, rn))).ToString()) Then
                    Continue For
                End If

                ' Setting the field here retargets NkyHokenRow and NkyRyoritsuRow to this
                ' workplace; both re-run Select on every access, including each Length and index
                ' in the loops below.
                Me.m_JigyoshoID = CInt(Me.shtJigyoHoken.GetDBValue(New Position(5, rn)))

                For i = 0 To Me.NkyHokenRow.Length - 1

                    With Me.NkyHokenRow(i)

                        ' A blank column 0 leaves the insurance rows untouched, while the rate
                        ' rows below are still updated.
                        If Not String.Empty.Equals(NStr(Me.shtJigyoHoken.GetDBValue(New Position(0, rn))).TrimEnd()) Then
                            '設定日(開始)               
                            .NStartYmd = "00000000"

                            '設定日(終了)                  
                            .NEndYmd = "99999999"

                            '健保事業所コード              
                            If String.Empty.Equals(NStr(Me.shtJigyoHoken.GetDBValue(New Position(2, rn))).TrimEnd()) Then
                                ' Blank codes are stored as DBNull rather than an empty string;
                                ' non-blank codes are trimmed of trailing spaces only.
                                .NKenpoJimushoCode = System.DBNull.Value
                            Else
                                .NKenpoJimushoCode = NStr(Me.shtJigyoHoken.GetDBValue(New Position(2, rn))).TrimEnd()
                            End If

                            '健保整理コード1              
                            If String.Empty.Equals(NStr(Me.shtJigyoHoken.GetDBValue(New Position(3, rn))).TrimEnd()) Then
                                .NKenpoSeiriCode1 = System.DBNull.Value
                            Else
                                .NKenpoSeiriCode1 = NStr(Me.shtJigyoHoken.GetDBValue(New Position(3, rn))).TrimEnd()
                            End If

                            '健保整理コード2              
                            If String.Empty.Equals(NStr(Me.shtJigyoHoken.GetDBValue(New Position(4, rn))).TrimEnd()) Then
                                .NKenpoSeiriCode2 = System.DBNull.Value
                            Else
                                .NKenpoSeiriCode2 = NStr(Me.shtJigyoHoken.GetDBValue(New Position(4, rn))).TrimEnd()
                            End If
                      
                        End If
                    End With

                Next

                For ic = 0 To Me.NkyRyoritsuRow.Length - 1
                    With Me.NkyRyoritsuRow(ic)

                        ' The rate changes only when the cell is non-blank, so clearing the cell
                        ' keeps the stored rate.
                        If Not String.Empty.Equals(NStr(Me.shtJigyoHoken.GetDBValue(New Position(6, rn))).TrimEnd()) Then
                            '率                      
                            .NRyoritsu = NDec(Me.shtJigyoHoken.GetDBValue(New Position(6, rn)))

                        End If
                        ' These run whether or not a rate was entered, so every matching rate row
                        ' gets the open-ended 00000000 to 99999999 period.
                        .NStartYmd = "00000000"
                        .NEndYmd = "99999999"
                    End With
                Next

            Next

            'ビジネスロジッククラス呼び出し
            Call Me.SetDataNkyJigyoHokenBusinessLogic()
            ' True only after the gateway call returns; any exception in the loop or the call is
            ' shown and yields False, which makes Closing cancel the close.
            Return True

        Catch ex As Exception
            Call NkyCommon.ShowExceptionMessage(ex)
            Return False
        Finally

        End Try
    End Function

    ''' <summary>
    ''' NkyJigyoHokenResultDataを登録します
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetDataNkyJigyoHokenBusinessLogic()
        Try
            Dim NkyJigyoHokenBusinessLogic As New Jalnorex.Ixvorio.Nky.UI.ServiceGateway.NkyJigyoHokenBusinessLogicGW
            ' Sends the whole result object, holding the edited insurance and rate tables, back
            ' through the gateway.
            NkyJigyoHokenBusinessLogic.SetData(UserContext, Me.m_NkyJigyoHokenResultData)

        Catch ex As Exception
            ' Rethrows with the original stack so FormSave's handler shows the message and returns
            ' False.
            Throw
        End Try
    End Sub

#End Region

End Class
