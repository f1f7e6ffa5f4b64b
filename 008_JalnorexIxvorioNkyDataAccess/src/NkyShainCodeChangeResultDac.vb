' Supports the employee code change screen. SelectData fills NkyShainCodeChangeResultData from
' five history DACs: employee info, position, department, office and basic info. Each is filtered
' by office ID, internal ID and business date, and merged into the data set named by the DAC's
' TypeDataSetId. DeleteInsertData writes back only the employee info history. It deletes the
' current rows for the office, internal ID and date, then inserts the rows held in the result,
' both on the caller's connection and transaction.
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' <summary>
''' 社員コード変更結果DAC
''' </summary>
''' <remarks></remarks>
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShainCodeChangeResultDac
    Inherits DacBase

#Region "【定数】"

    '--------------------------------------------------
    ' 日付フォーマット
    '--------------------------------------------------
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#End Region


#Region "【データ取得】"

    '--------------------------------------------------
    ' 1.データ取得
    ' 
    ' 　[機能]
    '   データ取得
    ' 　 
    ' 　[戻り値]
    '   データセット
    '--------------------------------------------------
    Public Function SelectData( _
        ByVal userContext As NkyUserContextData _
        ) As NkyShainCodeChangeResultData

        Try
            ' Each history DAC merges into its own data set inside this result, found by
            ' TypeDataSetId.
            Dim resultData As New NkyShainCodeChangeResultData

            '各種履歴データ
            SelectDataEach(resultData, New NkyShainInfoHistoryDac, userContext)
            ' Each call queries its own table independently, so the order of these calls does not
            ' change the result.
            SelectDataEach(resultData, New NkyYakushokuHistoryDac, userContext)
            SelectDataEach(resultData, New NkyBukaHistoryDac, userContext)
            SelectDataEach(resultData, New NkyJigyoshoHistoryDac, userContext)
            SelectDataEach(resultData, New NkyBasicInfoHistoryDac, userContext)

            Return resultData

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    '各種履歴データ取得
    Private Sub SelectDataEach( _
        ByVal resultData As NkyShainCodeChangeResultData, _
        ByVal dac As INkyHistoryDac, _
        ByVal userContext As NkyUserContextData)

        ' The business date is formatted as yyyyMMdd, which is how the history DACs receive dates.
        resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                Format(userContext.GyomuDate, STR_FORMATYMD), , , _
                userContext.SubSystemVersion))

    End Sub

#End Region

#Region "【データ登録】"

    '--------------------------------------------------
    ' 2-3.データ更新(削除後に登録)
    ' 
    ' 　[機能]
    '   データ更新
    ' 　 
    ' 　[戻り値]
    '   Nothing
    '--------------------------------------------------
    Public Function DeleteInsertData( _
        ByVal userContext As NkyUserContextData, _
        ByVal resultData As NkyShainCodeChangeResultData, _
        ByVal con As SqlClient.SqlConnection, _
        ByVal trans As SqlClient.SqlTransaction) As INkyDac

        '各種履歴データを更新
        DeleteInsertDataEach(resultData, New NkyShainInfoHistoryDac, userContext, con, trans)

    End Function

    '各種履歴データを更新
    Private Sub DeleteInsertDataEach( _
        ByVal resultData As NkyShainCodeChangeResultData, _
        ByVal dac As INkyHistoryDac, _
        ByVal userContext As NkyUserContextData, _
        ByVal con As SqlClient.SqlConnection, _
        ByVal trans As SqlClient.SqlTransaction)

        ' If the result holds no data set for this DAC's ID, nothing is deleted or inserted.
        Dim ds As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If ds IsNot Nothing Then
            ' The delete runs before the insert on the same connection and transaction. The
            ' existing rows are therefore replaced rather than duplicated, and both steps commit
            ' or roll back together.
            dac.DeleteInfo( _
                userContext.JimushoID, _
                userContext.Komonsaki.NaibuID, _
                Format(userContext.GyomuDate, STR_FORMATYMD), _
                con, trans, userContext.SubSystemVersion)
            ' The inserted rows are stamped with the current user's ID.
            dac.InsertInfo(ds, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If

    End Sub

#End Region

End Class
