' Builds one NkyShoyoFurikomiOutputResultData by calling other DAC classes and merging the
' DataSets they return into it. actionKbn chooses the work: 1 fills lookup data through two
' INkyHistoryDac classes, 2 fills print data through NkyShoyoFurikomiOutputDac, and any other
' value returns an empty result. The private helpers take JimushoID, NaibuID, GyomuDate and
' SubSystemVersion from userContext, and pass Nothing for connection and transaction so each DAC
' uses its own connection path.
Option Strict On
Option Explicit On 

Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

''' -----------------------------------------------------------------------------
''' <summary>
''' 賞与振込依頼書出力結果データの取得DAクラス
''' </summary>
''' <remarks>
''' </remarks>
''' <history>
''' 	2012/02/27	新規
''' </history>
''' -----------------------------------------------------------------------------
<ClassVersionAttribute("1.0.0")> _
Public Class NkyShoyoFurikomiOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' GyomuDate is formatted with this pattern into an eight-digit string before it is passed as
    ''' the date argument of the other DACs' select methods.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"

#Region "賞与振込依頼書出力結果データの取得処理"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与振込依頼書出力結果画面初期表示時のデータを取得する
    ''' </summary>
    ''' <param name="userContext">ユーザコンテキストデータ</param>
    ''' <returns>データクラス</returns>
    ''' <remarks>
    ''' </remarks>
    ''' <history>
    ''' 	2012/02/27	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Public Function SelectData(ByVal userContext As Data.NkyUserContextData, ByVal actionKbn As Integer, ByVal nkyCommonSelectCustomInfo As Data.NkyCommonSelectCustomInfo, _
                                ByVal Kai As String, ByVal SikyuubiFrom As String, ByVal SikyuubiTo As String, _
                                ByVal BankCodeFrom As String, ByVal BankCodeTo As String) As NkyShoyoFurikomiOutputResultData

        Try
            ' A new result object is built on each call, and each case only merges into it, so the
            ' caller gets back just the tables that case filled.
            Dim resultData As New NkyShoyoFurikomiOutputResultData()

            Select Case actionKbn
                ' Case 1 merges each history DAC's SelectInfo result into the dataset that
                ' resultData finds by that DAC's TypeDataSetId. A DAC added here must therefore
                ' return an ID that the result class knows.
                Case 1
                    '初期表示時の場合
                    'DB共通処理を実行
                    Me.SelectDataEach(resultData, New NkyShoyoShikyubiHistoryDac, userContext)
                    Me.SelectDataEach(resultData, New NkyFurikomiBankHistoryDac, userContext)
                ' Case 2 merges NkyShoyoFurikomiOutputDac's rows into
                ' ShoyoFurikomiOutputDataForPrint. The selection arguments go through unchanged,
                ' so their empty-string and Nothing rules are those of
                ' SelectShoyoFurikomiIraiOutputInfo.
                Case 2
                    '賞与振込依頼書用出力データを取得する
                    Me.SelectDataPrint(resultData, New NkyShoyoFurikomiOutputDac, userContext, nkyCommonSelectCustomInfo, Kai, SikyuubiFrom, SikyuubiTo, BankCodeFrom, BankCodeTo)

            End Select

            Return resultData

        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与振込依頼書出力用結果データを取得するDACを利用して取得する
    ''' </summary>
    ''' <param name="resultData">データクラス</param>
    ''' <param name="dac">取得したい情報が含まれているDACクラス</param>
    ''' <param name="userContext">ユーザーコンテキスト情報</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' 	2012/02/27	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub SelectDataEach(ByVal resultData As NkyShoyoFurikomiOutputResultData, _
                                       ByVal dac As INkyHistoryDac, _
                                       ByVal userContext As Data.NkyUserContextData)

        '履歴系が参照するものが存在する場合、それらのDAからデータを取得する
        resultData.FindDataset(dac.TypeDataSetId()).Merge(dac.SelectInfo( _
                                 userContext.JimushoID, _
                                 userContext.Komonsaki.NaibuID, _
                                 Format(userContext.GyomuDate, STR_FORMATYMD), _
                                 Nothing, _
                                 Nothing, _
                                 userContext.SubSystemVersion))

    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' 賞与振込依頼書出力用出力データを取得するDACを利用して取得する
    ''' </summary>
    ''' <param name="resultData">データクラス</param>
    ''' <param name="dac">取得したい情報が含まれているDACクラス</param>
    ''' <param name="userContext">ユーザーコンテキスト情報</param>
    ''' <remarks></remarks>
    ''' <history>
    ''' 	2012/02/27	新規
    ''' </history>
    ''' -----------------------------------------------------------------------------
    Private Sub SelectDataPrint(ByVal resultData As NkyShoyoFurikomiOutputResultData, _
                                       ByVal dac As NkyShoyoFurikomiOutputDac, _
                                       ByVal userContext As Data.NkyUserContextData, _
                                       ByVal nkyCommonSelectCustomInfo As Data.NkyCommonSelectCustomInfo, _
                                       ByVal Kai As String, _
                                       ByVal SikyuubiFrom As String, _
                                       ByVal SikyuubiTo As String, _
                                       ByVal BankCodeFrom As String, _
                                       ByVal BankCodeTo As String)

        'データを取得する
        resultData.ShoyoFurikomiOutputDataForPrint.Merge(dac.SelectShoyoFurikomiIraiOutputInfo( _
                                 userContext.JimushoID, _
                                 userContext.Komonsaki.NaibuID, _
                                 Format(userContext.GyomuDate, STR_FORMATYMD), _
                                 nkyCommonSelectCustomInfo, _
                                 Kai, _
                                 SikyuubiFrom, _
                                 SikyuubiTo, _
                                 BankCodeFrom, _
                                 BankCodeTo, _
                                 Nothing, _
                                 Nothing, _
                                 userContext.SubSystemVersion) _
                             )

    End Sub

#End Region

End Class
