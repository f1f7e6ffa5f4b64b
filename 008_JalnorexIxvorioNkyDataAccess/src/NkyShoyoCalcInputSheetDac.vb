' Loads, replaces, deletes and inserts the four tables behind the bonus calculation input sheet
' (calculation, payments, deductions and other data) for the office and internal ID in the user
' context. It does this by running the same step through four INkyDac implementations in a fixed
' order. Results travel in one NkyShoyoInputSheetResultData, whose slots are chosen by each DAC's
' TypeDataSetId, both when reading and when writing back. Each call passes the caller's connection
' and transaction and the context's SubSystemVersion. UpdateData instead hands the work to a
' stored procedure.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports DA = Jalnorex.Ixvorio.Framework.DataAccess
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Data

''' <summary>
''' NkyShoyoCalcInputSheetDacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.0.0")> _
Public Class NkyShoyoCalcInputSheetDac
    Inherits DA.DacBase

#Region "メンバー定数宣言"

#End Region

#Region "プロパティ"

#End Region

    ''' <summary>
    ''' 取得
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    ''' <returns>賞与計算データ</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As UserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction) As NkyShoyoInputSheetResultData
        ' Any failure in the four reads, including a failed cast in SelectDataEach, is rethrown as
        ' Pap05DBException with the original as inner exception. The write methods below have no
        ' such wrapping and let exceptions through unchanged.
        Try

            Dim resultData As New NkyShoyoInputSheetResultData

            ' The office comes from userContext.JimushoID and the internal ID from
            ' userContext.Komonsaki, and both are passed the same way to each of the four DACs.
            SelectDataEach(resultData, New NkyShoyoCalcDac, userContext, con, trans)        ' 賞与計算テーブル
            SelectDataEach(resultData, New NkyShoyoCalcShikyuDac, userContext, con, trans)  ' 賞与支給データテーブル
            SelectDataEach(resultData, New NkyShoyoCalcKojoDac, userContext, con, trans)    ' 賞与控除データテーブル
            SelectDataEach(resultData, New NkyShoyoCalcSonotaDac, userContext, con, trans)  ' その他共通テーブル

            Return resultData

        Catch ex As Exception

            Throw New Pap05DBException("データベースアクセス時にエラーが発生しました。", ex)

        End Try
    End Function

    ''' <summary>
    ''' データセット取得
    ''' </summary>
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoInputSheetResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData, ByVal con As SqlConnection, ByVal trans As SqlTransaction)

        Dim selectedDS As DataSet = dac.SelectInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                      con, trans, userContext.SubSystemVersion)
        ' The returned DataSet is routed by TypeDataSetId, not by DAC type. NkyShoyoCalcDac
        ' reports NkyShoyoMeisaiData.ID, so its calculation rows fill the NkyShoyoMeisaiData slot.
        ' An ID matching no case leaves resultData unchanged, and DirectCast throws
        ' InvalidCastException if the DataSet is not of the expected class.
        Select Case dac.TypeDataSetId
            Case NkyShoyoMeisaiData.ID       '賞与明細テーブル
                resultData.NkyShoyoMeisaiData = DirectCast(selectedDS, NkyShoyoMeisaiData)
            Case NkyShoyoMeisaiShikyuData.ID '賞与明細支給データテーブル
                resultData.NkyShoyoMeisaiShikyuData = DirectCast(selectedDS, NkyShoyoMeisaiShikyuData)
            Case NkyShoyoMeisaiKojoData.ID   '賞与明細控除データテーブル
                resultData.NkyShoyoMeisaiKojoData = DirectCast(selectedDS, NkyShoyoMeisaiKojoData)
            Case NkyShoyoMeisaiSonotaData.ID 'その他共通テーブル
                resultData.NkyShoyoMeisaiSonotaData = DirectCast(selectedDS, NkyShoyoMeisaiSonotaData)
        End Select
    End Sub

    ''' <summary>
    ''' 削除/登録
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="resultData">入力シートデータ</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    ''' <returns>なし</returns>
    ''' <remarks></remarks>
    Public Function DeleteInsertData(ByVal userContext As UserContextData, ByVal resultData As NkyShoyoInputSheetResultData, _
                                ByVal con As SqlConnection, ByVal trans As SqlTransaction) As NkyShoyoInputSheetResultData

        ' Each table is fully handled, delete and then insert, before the next one starts,
        ' beginning with NkyShoyoCalcDac.
        DeleteInsertDataEach(resultData, New NkyShoyoCalcDac, userContext, con, trans) ' 賞与明細データ
        DeleteInsertDataEach(resultData, New NkyShoyoCalcShikyuDac, userContext, con, trans)    ' 賞与明細支給データテーブル
        DeleteInsertDataEach(resultData, New NkyShoyoCalcKojoDac, userContext, con, trans)    ' 賞与明細控除データテーブル
        DeleteInsertDataEach(resultData, New NkyShoyoCalcSonotaDac, userContext, con, trans)   ' その他共通テーブル

    End Function

    ''' <summary>
    ''' 削除
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="resultData">入力シートデータ</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    ''' <returns>なし</returns>
    ''' <remarks></remarks>
    Public Function DeleteData(ByVal userContext As UserContextData, ByVal resultData As NkyShoyoInputSheetResultData, _
                                ByVal con As SqlConnection, ByVal trans As SqlTransaction) As NkyShoyoInputSheetResultData

        DeleteDataEach(resultData, New NkyShoyoCalcDac, userContext, con, trans) ' 賞与明細データ
        DeleteDataEach(resultData, New NkyShoyoCalcShikyuDac, userContext, con, trans)    ' 賞与明細支給データテーブル
        DeleteDataEach(resultData, New NkyShoyoCalcKojoDac, userContext, con, trans)    ' 賞与明細控除データテーブル
        DeleteDataEach(resultData, New NkyShoyoCalcSonotaDac, userContext, con, trans)   ' その他共通テーブル

    End Function

    ''' <summary>
    ''' 登録
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="resultData">入力シートデータ</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    ''' <returns>なし</returns>
    ''' <remarks></remarks>
    Public Function InsertData(ByVal userContext As UserContextData, ByVal resultData As NkyShoyoInputSheetResultData, _
                                ByVal con As SqlConnection, ByVal trans As SqlTransaction) As NkyShoyoInputSheetResultData

        InsertDataEach(resultData, New NkyShoyoCalcDac, userContext, con, trans) ' 賞与明細データ
        InsertDataEach(resultData, New NkyShoyoCalcShikyuDac, userContext, con, trans)    ' 賞与明細支給データテーブル
        InsertDataEach(resultData, New NkyShoyoCalcKojoDac, userContext, con, trans)    ' 賞与明細控除データテーブル
        InsertDataEach(resultData, New NkyShoyoCalcSonotaDac, userContext, con, trans)    ' その他共通テーブル

    End Function

    ''' <param name="resultData">入力シートデータ</param>
    ''' <param name="dac">INkyDac</param>
    ''' <param name="userContext">ユーザーコンテキストデータ</param>
    ''' <param name="con">Connection</param>
    ''' <param name="trans">Transaction</param>
    Private Sub DeleteInsertDataEach(ByVal resultData As NkyShoyoInputSheetResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData, _
                              ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' When FindDataset returns Nothing for this DAC's ID, the step is skipped and the table
        ' keeps its rows. Example: with calculation and deduction DataSets present but no payment
        ' DataSet, the calculation and deduction tables are replaced and the payment table is left
        ' as it was.
        Dim resultDS As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If (resultDS Is Nothing = False) Then   ' 取得されたデータがあり、
            ' The delete runs first. For NkyShoyoCalcDac it removes every row for the office and
            ' internal ID, so the insert then writes the DataSet's contents as the complete new
            ' set; in the reverse order the delete would also remove the rows just inserted.
            dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                      con, trans, userContext.SubSystemVersion)
            ' The user's ID is passed so that InsertInfo stamps it on every row before writing.
            dac.InsertInfo(resultDS, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' データセット削除
    ''' </summary>
    Private Sub DeleteDataEach(ByVal resultData As NkyShoyoInputSheetResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData, _
                              ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' Deletes whether or not resultData holds a DataSet for this table; resultData is not read
        ' here.
        dac.DeleteInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, _
                                                  con, trans, userContext.SubSystemVersion)
    End Sub

    ''' <summary>
    ''' データセット登録
    ''' </summary>
    Private Sub InsertDataEach(ByVal resultData As NkyShoyoInputSheetResultData, ByVal dac As INkyDac, ByVal userContext As UserContextData, _
                              ByVal con As SqlConnection, ByVal trans As SqlTransaction)
        ' Unlike DeleteInsertDataEach, no delete runs first, so rows already stored for the office
        ' and internal ID are not removed before the insert.
        Dim resultDS As DataSet = resultData.FindDataset(dac.TypeDataSetId)
        If (resultDS Is Nothing = False) Then   ' 取得されたデータがあり、
            dac.InsertInfo(resultDS, con, trans, userContext.SubSystemVersion, userContext.User.UserID)
        End If
    End Sub

    ''' <summary>
    ''' 単一テーブル更新（自動計算処理・編集処理）
    ''' </summary>
    ''' <param name="JimushoID">事務所コード</param>
    ''' <param name="NaibuID">内部ID</param>
    ''' <param name="con">DBコネクション</param>
    ''' <param name="trans">トランザクション</param>
    ''' <param name="DataVersion">データバージョン</param>
    ''' <param name="TekiyoYmd">適用年月</param>
    ''' <param name="UserID">更新ユーザID</param>
    ''' <remarks>
    ''' 自動計算処理・編集処理による編集データをテーブルに反映
    ''' </remarks>
    Public Sub UpdateData(ByVal JimushoID As String, ByVal NaibuID As Integer, _
                  Optional ByVal con As SqlConnection = Nothing, Optional ByVal trans As SqlTransaction = Nothing, _
                  Optional ByVal DataVersion As Integer = 0, Optional ByVal TekiyoYmd As String = "", Optional ByVal UserID As String = "")

        ' All four values reach the stored procedure UP_NkyShoyoCalc under these names; TekiyoYmd
        ' and UserID are passed as given, defaults included.
        Dim prms As New DA.DacBase.ParameterCollection

        prms.Add("@JimushoID", JimushoID)                  ' 事務所ID
        prms.Add("@NaibuID", NaibuID)                      ' 内部ID
        prms.Add("@TekiyoYmd", TekiyoYmd)                  ' 適用年月
        prms.Add("@UpdateUserID", UserID)                  ' 更新ユーザID

        ' Same overload choice as the other DACs make; the value returned by ExecUpdate is not
        ' used.
        If con Is Nothing Then
            ExecUpdate(CommandType.StoredProcedure, "UP_NkyShoyoCalc", prms, DataVersion)  ' ストアドプロシージャの実行
        Else
            ExecUpdate(con, trans, CommandType.StoredProcedure, "UP_NkyShoyoCalc", prms, DataVersion)  ' ストアドプロシージャの実行
        End If

    End Sub

End Class
