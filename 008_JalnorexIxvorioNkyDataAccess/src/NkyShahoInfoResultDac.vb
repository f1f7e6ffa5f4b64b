' Gathers the datasets for the social-insurance information screen into one
' NkyShahoInfoResultData, calling several per-table DACs with keys taken from the user context.
' SelectData fills the basic info, pay, calendar and pay-day tables for the current internal ID.
' It also fetches the calendar a second time with the previous year's internal ID into the
' previous-year datasets. SelectSanteiData fills only the calculation-input table for one start
' month, through the SelectDataEach overload that takes that month.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' [Nkyサブシステム]の社保情報画面用データDacクラス
''' </summary>
''' <remarks></remarks>
<ClassVersion("1.1.0")>
Public Class NkyShahoInfoResultDac
    Inherits DacBase

    ''' <summary>
    ''' 指定された条件に該当する社保情報画面用データのデータをクラス化して取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>社保情報画面用データデータクラス</returns>
    ''' <remarks></remarks>
    Public Function SelectData(ByVal userContext As NkyUserContextData) As NkyShahoInfoResultData

        Try
            ' The calendar DAC is called twice. Once it writes to FindDataset under the current
            ' internal ID, and once to FindPrevDataset under ZennenNaibuID, which keeps the
            ' previous year apart from the current one.
            Dim resultData As New NkyShahoInfoResultData()

            'データをテーブルごとに取得(3階層目でよい項目に、NkyKyuyoDataTableのフィールド}が含まれてなければ1,2階層目もとってよい)
            '社員情報基本情報Dac取得
            SelectDataEach(resultData, New NkyBasicInfoDac(), userContext)
            '社員情報給与支給関係情報Dac取得
            SelectDataEach(resultData, New NkyKyuyoShikyuDac(), userContext)
            '社保算定基本カレンダーDac取得
            SelectDataEach(resultData, New NkyCalenderDac(), userContext)
            '前年度社保算定基本カレンダーDac取得
            SelectPrevDataEach(resultData, New NkyCalenderDac(), userContext)
            '給与支給日DAC取得
            SelectDataEach(resultData, New NkyKyuyoShikyubiDac(), userContext)

            Return resultData

        Catch ex As Exception
            '例外が発生した場合
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' 指定された条件に該当する社保情報画面用データのデータをクラス化して取得する
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <returns>社保情報画面用データデータクラス</returns>
    ''' <remarks></remarks>
    Public Function SelectSanteiData(ByVal userContext As NkyUserContextData, ByVal santeiKaishiYm As String) As NkyShahoInfoResultData

        Try
            ' Passing santeiKaishiYm with a NkyShahoSanteiGeppenDac selects the four-argument
            ' SelectDataEach overload, which takes an INkyShahoSanteiDac.
            Dim resultData As New NkyShahoInfoResultData()

            '社保算定入力情報Dac取得
            SelectDataEach(resultData, New NkyShahoSanteiGeppenDac(), userContext, santeiKaishiYm)

            Return resultData

        Catch ex As Exception
            '例外が発生した場合
            Throw ex
        End Try

    End Function


    ''' <summary>
    ''' 社保情報画面用データをテーブルごとに取得する
    ''' </summary>
    ''' <param name="resultData">取得結果データデータクラス</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキストデータクラス</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShahoInfoResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' The office ID, current internal ID and subsystem version all come from the user context.
        With userContext
            ' テーブルごとにデータを取得する
            resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                .JimushoID, .Komonsaki.NaibuID, Nothing, Nothing, .SubSystemVersion))

        End With

    End Sub

    ''' <summary>
    ''' 社保情報画面用前年度情報データをテーブルごとに取得する
    ''' </summary>
    ''' <param name="resultData">取得結果データデータクラス</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキストデータクラス</param>
    ''' <remarks></remarks>
    Private Sub SelectPrevDataEach(ByVal resultData As NkyShahoInfoResultData, ByVal dac As INkyDac, ByVal userContext As NkyUserContextData)
        ' This differs from SelectDataEach only in the key, ZennenNaibuID, and in the target. Rows
        ' go to FindPrevDataset, the previous-year DataSet for the same TypeDataSetId.
        With userContext
            ' テーブルごとに前年度データを取得する
            resultData.FindPrevDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                .JimushoID, .ZennenNaibuID, Nothing, Nothing, .SubSystemVersion))

        End With
    End Sub

    ''' <summary>
    ''' 社保情報画面用データをテーブルごとに取得する
    ''' </summary>
    ''' <param name="resultData">取得結果データデータクラス</param>
    ''' <param name="dac">dacインスタンス</param>
    ''' <param name="userContext">ユーザーコンテキストデータクラス</param>
    ''' <remarks></remarks>
    Private Sub SelectDataEach(ByVal resultData As NkyShahoInfoResultData, ByVal dac As INkyShahoSanteiDac, ByVal userContext As NkyUserContextData, ByVal santeiKaishiYm As String)
        ' The start month sits between the internal ID and the two Nothing arguments, which is the
        ' argument order SelectInfo of INkyShahoSanteiDac takes.
        With userContext
            ' テーブルごとにデータを取得する
            resultData.FindDataset(dac.TypeDataSetId).Merge(dac.SelectInfo( _
                .JimushoID, .Komonsaki.NaibuID, santeiKaishiYm, Nothing, Nothing, .SubSystemVersion))

        End With

    End Sub


End Class
