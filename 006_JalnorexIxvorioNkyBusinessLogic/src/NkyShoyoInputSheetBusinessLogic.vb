Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

''' <summary>
''' 賞与一覧入力シートのビジネスロジッククラスです (called by NkyShoyoInputSheetBusinessLogicGW):
''' the bonus counterpart of NkyKyuyoInputSheetBusinessLogic, on the sheet layout the two share.
''' </summary>
<ClassVersion("1.0.0")>
Public Class NkyShoyoInputSheetBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>該当社員が存在しない</summary>
    Public Const ERR_KANRIIDNOTFOUND As Integer = -1
    ''' <summary>雇用区分が存在しない</summary>
    Public Const ERR_KOYOUKBN_NOTFOUND As Integer = -4
    ''' <summary>明細の雇用区分が社員の雇用区分と一致しない</summary>
    Public Const ERR_KOYOUKBN_UNMATCHED As Integer = -5

    ' Columns of the sheet rows (NkyInputSheetData table 0), as on the salary sheet.
    Private Const COL_TAISHOKU As Integer = 4
    Private Const COL_KEISAN_TAISHOGAI As Integer = 5
    Private Const COL_SHAIN_CODE As Integer = 16

    ''' <summary>レイアウト情報 (titles and layout of the sheet) を取得する</summary>
    Public Function GetData(ByVal userContext As NkyUserContextData) As NkyShoyoInputSheetResultData
        Dim dac As New NkyShoyoInputSheetResultDac
        Return dac.SelectData(userContext)
    End Function

    ''' <summary>指定条件の賞与明細 (the sheet's rows for the selected bonus payment) を取得する</summary>
    Public Function GetMeisaiData(ByVal userContext As NkyUserContextData, ByVal params As NkyInputSheetParametersData) As NkyShoyoInputSheetResultData
        Dim dac As New NkyShoyoInputSheetResultDac
        Return dac.SelectMesaiData(userContext, params)
    End Function

    ''' <summary>
    ''' 賞与一覧の更新: checks every sheet row that is neither retired nor excluded (the employee
    ''' must exist for the payment and belong to the sheet's employment category, and an existing
    ''' payslip must be of the same category), recalculates the bonus of those employees and
    ''' replaces their payslips. Returns 0, or ERR_KANRIIDNOTFOUND / ERR_KOYOUKBN_NOTFOUND /
    ''' ERR_KOYOUKBN_UNMATCHED before anything is written.
    ''' </summary>
    Public Function SetData(ByVal userContext As NkyUserContextData, _
                            ByVal inputSheet As NkyShoyoInputSheetResultData, _
                            ByVal params As NkyInputSheetParametersData) As Integer

        Dim dac As New NkyShoyoInputSheetDac
        Dim kanriIDs As New List(Of String)

        For Each sheetRow As DataRow In inputSheet.NkyInputSheetData.Tables(0).Rows
            If NBool(sheetRow.Item(COL_TAISHOKU)) OrElse NBool(sheetRow.Item(COL_KEISAN_TAISHOGAI)) Then
                Continue For
            End If
            Dim shain As DataSet = dac.SelectShainShoyoData(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.JigyoStartYmd, _
                                                           params.Shikyubi, NStr(sheetRow.Item(COL_SHAIN_CODE)), params.SelectedKai)
            If shain.Tables(0).Rows.Count = 0 Then
                Return ERR_KANRIIDNOTFOUND
            End If
            Dim shainRow As DataRow = shain.Tables(0).Rows(0)
            If NInt(shainRow("KoyoukbnShain")) <> params.OldKoyouKbnID Then
                Return ERR_KOYOUKBN_NOTFOUND
            End If
            If shainRow("MeisaiKanriID") IsNot DBNull.Value AndAlso NInt(shainRow("KoyoukbnShain")) <> NInt(shainRow("KoyoukbnKyuyo")) Then
                Return ERR_KOYOUKBN_UNMATCHED
            End If
            kanriIDs.Add(NStr(shainRow("KanriID")))
        Next

        If kanriIDs.Count = 0 Then
            Return 0
        End If

        Dim kanriIDList As String = String.Join(", ", kanriIDs)

        '計算処理
        inputSheet = New NkyShoyoCalcLogic().CalcInputSheet(userContext, inputSheet, kanriIDList, params.SelectedKai)

        '更新処理
        Dim resultDac As New NkyShoyoInputSheetResultDac
        resultDac.DeleteInsertData(userContext, inputSheet, kanriIDList, params.SelectedKai)

        Return 0
    End Function

End Class
