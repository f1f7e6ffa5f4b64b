' Builds the result object for the payroll list output by choosing, from an action code in the
' parameter table, which data access objects to query, and merging each query's dataset into the
' matching dataset of one shared result. SelectData reads the code and calls private helpers. Each
' helper runs one select and merges what it returns into a fixed dataset of the result. After the
' branch, basic information history is merged in for every action code. Every query is scoped by
' the office ID, the client's internal ID and the subsystem version from the user context, and
' history queries also get the business date.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 給与情報（出力）リストdacクラスを定義します。
''' </summary>
''' <remarks></remarks>
<Framework.Library.Attribute.ClassVersion("1.4.0")> _
Public Class NkyKyuyoListOutputResultDac
    Inherits DacBase

#Region "定数定義"
    '日付フォーマット
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
    '給与情報 処理区分キー
    Private Const ACTIONKBN As String = "ActionKbn"
    '管理ID
    Private Const CONST_KANRIID As String = "KanriID"
    '給与月月度
    Private Const CONST_TSUKI As String = "Tsuki"

    '帳票レイアウト種別
    Private Const LAYOUTTYP As String = "layoutType"

    '帳票レイアウト種別キー
    '単票形式
    Private Const OUTPUT_YOSIKI_CODEKEY_0 As String = "0"
    '一覧形式
    Private Const OUTPUT_YOSIKI_CODEKEY_1 As String = "1"

#End Region

    ''' <summary>
    ''' 社員給与支給日履歴情報,給与情報（出力項目条件）情報,給与明細情報を取得する
    ''' </summary>
    ''' <param name="userContext">共通情報</param>
    ''' <param name="paramList">従業員状態履歴（現況）の検索をする為のキー項目リスト</param>
    ''' <param name="nkyCommonSelectCustomInfo">給与共通情報（出力用）</param>
    ''' <returns>給与情報（出力）付帯情報</returns>
    ''' <remarks></remarks>
    Public Function SelectData( _
    ByVal userContext As NkyUserContextData, _
    ByVal paramList As Hashtable, _
    Optional ByVal nkyCommonSelectCustomInfo As NkyKyuyoListOutputCustomInfo = Nothing) As NkyKyuyoListOutputResultData

        ' Each step runs in order inside this block, and any exception is thrown on to the caller,
        ' so a failure in any step ends the whole call and no partly filled result is returned.
        Try

            ' A single result object is handed to every helper. Each helper merges into its own
            ' dataset inside it, so data from several queries builds up in the same object.
            Dim result As New NkyKyuyoListOutputResultData

            '処理区分により条件・取得情報を切り替える
            Select Case NullReplace.NInt(paramList.Item(ACTIONKBN))
                ' The action code comes from the "ActionKbn" entry of paramList. Codes 1, 2, 4, 5,
                ' 6 and 7 have branches. Any other value, 3 included, skips straight to the basic
                ' information load below. Code 1, for screen display, loads pay-date history and
                ' output style history as of the business date, plus a payslip count.
                Case 1
                    '画面表示
                    Me.SelectDataEachHistory(result, New NkyKyuyoShikyubiHistoryDac(), userContext)
                    ' Both history helpers pass the business date formatted with "yyyyMMdd", which
                    ' gives year, month and day as eight digits with no separators. The history
                    ' query then selects the rows in effect on that date.
                    Me.SelectDataEachHistory(result, New NkyOutputStyleHistoryDac(), userContext)
                    ' The count query gets only office, client and version. The two Nothing
                    ' arguments leave its other filters unset.
                    Me.SelectDataKyuyomeisaiCnt(result, New NkyKyuyoMeisaiOutputDac(), userContext)

                ' Code 2, for output, picks what to load from the "layoutType" entry of paramList.
                Case 2
                    '出力処理
                    Dim layoutType As String = NullReplace.NStr(paramList.Item(LAYOUTTYP))
                    ' Equals is called on the constant so that a layout value of Nothing cannot
                    ' raise a null reference. Only "0", the single-sheet form, loads titles. Any
                    ' other value, including an empty or missing one, takes the list-form branch
                    ' and loads five item groups: payments, deductions, other items, attendance
                    ' items and leave items.
                    If OUTPUT_YOSIKI_CODEKEY_0.Equals(layoutType) = True Then

                        ' Titles are selected with the whole paramList passed through, so the
                        ' title query reads its own keys from that table.
                        Me.SelectTitlePrint(result, paramList, New NkyKyuyoTitleDac(), userContext)

                    Else

                        '支給
                        Me.SelectDataEach(result, New NkyKyuyoShikyuDac(), userContext)
                        '控除
                        Me.SelectDataEach(result, New NkyKyuyoKojoDac(), userContext)
                        'その他
                        Me.SelectDataEach(result, New NkyKyuyoSonotaDac(), userContext)
                        '勤怠項目
                        Me.SelectDataEach(result, New NkyKyuyoKintaiDac(), userContext)
                        '休暇項目
                        Me.SelectDataEach(result, New NkyKyuyoYuukyuDac(), userContext)

                    End If
                Case 4
                    ' Code 4 is the only branch that uses the optional custom output info. It is
                    ' Nothing unless the caller supplied it, and it is passed through to the print
                    ' query unchanged along with paramList.
                    Me.SelectDataPrint(result, paramList, nkyCommonSelectCustomInfo, New NkyKyuyoListOutputDac(), userContext)
                Case 5
                    ' Code 5 selects employee pay-date rows for the "KanriID" entry. CType turns a
                    ' missing entry (Nothing) into 0, and throws if the value cannot be converted
                    ' to Integer.
                    Me.SelectDataShainKyuyoShikyubi(result, paramList, New NkyShainKyuyoShikyubiShainDac(), userContext)
                Case 6
                    ' Code 6 selects enrollment history scoped only by office and client. The two
                    ' Nothing arguments leave that query's other filters unset.
                    Me.SelectDataShainKanyuRireki(result, paramList, New NkyShainKanyuRirekiDac(), userContext)
                Case 7
                    ' Code 7 selects payslip detail through SelectInfo4 for the "Tsuki" entry. The
                    ' same conversion rule applies: a missing month becomes 0, and a value that
                    ' cannot be converted throws.
                    Me.SelectDataKyuyoMeisai(result, paramList, New NkyKyuyoMeisaiDac(), userContext)

            End Select

            ' Runs after the branch for every action code, including codes with no branch. Because
            ' of this, the basic information dataset is filled even when nothing else is.
            Me.SelectDataEachHistory(result, New NkyBasicInfoHistoryDac(), userContext)

            ' The caller receives the result with only the datasets of the chosen branch filled,
            ' plus basic information. All other datasets stay as the new result object created
            ' them.
            Return result

        Catch ex As Exception

            ' The caught exception is thrown again without being wrapped or logged here, so
            ' handling is left to the caller.
            Throw ex

        End Try

    End Function

    ''' <summary>
    ''' DACごとのSelect処理
    ''' </summary>
    ''' <param name="resultData">給与情報（出力）付帯情報</param>
    ''' <param name="dac">給与支給日履歴DAC</param>
    ''' <param name="userContext">共通情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach( _
      ByVal resultData As NkyKyuyoListOutputResultData, _
      ByVal dac As INkyDac, _
      ByVal userContext As NkyUserContextData)

        '取得
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            , _
            , _
            userContext.SubSystemVersion _
            ))

    End Sub

    ''' <summary>
    ''' DACごとのSelect処理
    ''' </summary>
    ''' <param name="resultData">給与情報（出力）付帯情報</param>
    ''' <param name="dac">給与支給日履歴DAC</param>
    ''' <param name="userContext">共通情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEachHistory( _
      ByVal resultData As NkyKyuyoListOutputResultData, _
      ByVal dac As INkyHistoryDac, _
      ByVal userContext As NkyUserContextData)

        '取得
        resultData.FindDataset(dac.TypeDataSetId).Merge( _
            dac.SelectInfo( _
            userContext.JimushoID, _
            userContext.Komonsaki.NaibuID, _
            Format(userContext.GyomuDate, STR_FORMATYMD), _
            , _
            , _
            userContext.SubSystemVersion _
            ))

    End Sub

    ''' <summary>
    ''' 社員給与支給日履歴Data・DACの操作
    ''' </summary>
    ''' <param name="resultData">従業員状態履歴（現況）付帯情報</param>
    ''' <param name="paramList">従業員状態履歴（現況）の検索をする為のキー項目リスト</param>
    ''' <param name="dac">従業員状態履歴（現況）DAC</param>
    ''' <param name="userContext">共通情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataShainKyuyoShikyubi(ByVal resultData As NkyKyuyoListOutputResultData, _
                                            ByVal paramList As Hashtable, _
                                            ByVal dac As NkyShainKyuyoShikyubiShainDac, _
                                            ByVal userContext As NkyUserContextData)



        '従業員状態履歴（現況）Select()処理を行う
        resultData.NkyShainKyuyoShikyubiData.Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, CType(paramList.Item(CONST_KANRIID), Integer), Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

    ''' <summary>
    ''' 社員給与支給日履歴Data・DACの操作
    ''' </summary>
    ''' <param name="resultData">従業員状態履歴（現況）付帯情報</param>
    ''' <param name="paramList">従業員状態履歴（現況）の検索をする為のキー項目リスト</param>
    ''' <param name="dac">従業員状態履歴（現況）DAC</param>
    ''' <param name="userContext">共通情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataShainKanyuRireki(ByVal resultData As NkyKyuyoListOutputResultData, _
                                            ByVal paramList As Hashtable, _
                                            ByVal dac As NkyShainKanyuRirekiDac, _
                                            ByVal userContext As NkyUserContextData)



        '従業員状態履歴（現況）Select()処理を行う
        resultData.NkyShainKanyuRirekiData.Merge(dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

    ''' <summary>
    ''' 給与情報（出力項目条件）Data・DACの操作
    ''' </summary>
    ''' <param name="resultData">従業員状態履歴（現況）付帯情報</param>
    ''' <param name="paramList">従業員状態履歴（現況）の検索をする為のキー項目リスト</param>
    ''' <param name="dac">従業員状態履歴（現況）DAC</param>
    ''' <param name="userContext">共通情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataPrint(ByVal resultData As NkyKyuyoListOutputResultData, _
                                            ByVal paramList As Hashtable, _
                                            ByVal nkyCommonSelectCustomInfo As NkyKyuyoListOutputCustomInfo, _
                                            ByVal dac As NkyKyuyoListOutputDac, _
                                            ByVal userContext As NkyUserContextData)

        '給与情報（出力項目条件）Select()処理を行う
        resultData.KyuyoInfoDataForPrint.Merge(dac.SelectPrintData(userContext.JimushoID, userContext.Komonsaki.NaibuID, paramList, nkyCommonSelectCustomInfo, , , userContext.SubSystemVersion))

    End Sub


    ''' <summary>
    ''' 給与情報（出力項目条件）Data・DACの操作
    ''' </summary>
    ''' <param name="resultData">従業員状態履歴（現況）付帯情報</param>
    ''' <param name="paramList">従業員状態履歴（現況）の検索をする為のキー項目リスト</param>
    ''' <param name="dac">従業員状態履歴（現況）DAC</param>
    ''' <param name="userContext">共通情報</param>
    ''' <remarks></remarks>
    Private Sub SelectTitlePrint(ByVal resultData As NkyKyuyoListOutputResultData, _
                                            ByVal paramList As Hashtable, _
                                            ByVal dac As NkyKyuyoTitleDac, _
                                            ByVal userContext As NkyUserContextData)

        '給与表題Select()処理を行う
        resultData.KyuyoTitleDataForPrint.Merge(dac.SelectPrintTitle(userContext.JimushoID, userContext.Komonsaki.NaibuID, paramList, , , userContext.SubSystemVersion))

    End Sub

    ''' <summary>
    ''' 社員給与支給日履歴Data・DACの操作
    ''' </summary>
    ''' <param name="resultData">従業員状態履歴（現況）付帯情報</param>
    ''' <param name="paramList">従業員状態履歴（現況）の検索をする為のキー項目リスト</param>
    ''' <param name="dac">従業員状態履歴（現況）DAC</param>
    ''' <param name="userContext">共通情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataKyuyoMeisai(ByVal resultData As NkyKyuyoListOutputResultData, _
                                            ByVal paramList As Hashtable, _
                                            ByVal dac As NkyKyuyoMeisaiDac, _
                                            ByVal userContext As NkyUserContextData)

        '従業員状態履歴（現況）Select()処理を行う
        resultData.NkyKyuyoMeisaiData.Merge(dac.SelectInfo4(userContext.JimushoID, userContext.Komonsaki.NaibuID, CType(paramList.Item(CONST_TSUKI), Integer), Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

    ''' <summary>
    ''' 社員給与支給日履歴Data・DACの操作(給与情報明細件数)
    ''' </summary>
    ''' <param name="resultData">従業員状態履歴（現況）付帯情報</param>
    ''' <param name="dac">従業員状態履歴（現況）DAC</param>
    ''' <param name="userContext">共通情報</param>
    ''' <remarks></remarks>
    Private Sub SelectDataKyuyomeisaiCnt(ByVal resultData As NkyKyuyoListOutputResultData, _
                                            ByVal dac As NkyKyuyoMeisaiOutputDac, _
                                            ByVal userContext As NkyUserContextData)

        '従業員状態履歴（現況）Select()処理を行う
        resultData.NkyKyuyoMeisaiCnt.Merge(dac.SelectKyuyomeisaiCount(userContext.JimushoID, userContext.Komonsaki.NaibuID, Nothing, Nothing, userContext.SubSystemVersion))

    End Sub

End Class
