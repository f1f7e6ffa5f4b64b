' Supplies paid-leave list data by delegating to two data access classes. CreateReportData first
' looks up the output style setting for code type 1, code 009. It then passes that OutputStyleKbn
' to SelectYukyuData, along with the employment status, the mid-career hire date range and the
' custom selection. GetData reads screen data for a given actionKbn. UpdateInfo stores the chosen
' target and hire date range for the office, client and business date. No state is held between
' calls.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
''' <summary>有給消化一覧表出力用ロジックです。</summary>
<Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class NkyYukyuListOutputBusinessLogic
    Inherits BusinessLogicBase

    ''' <summary>
    ''' Code type and code keys passed to SelectOutputStyle to find the output style row for this
    ''' list.
    ''' </summary>
    Private Const OUTPUT_FORMAT_TYPE_CODEKEY_1 As String = "1"
    Private Const OUTPUT_FORMAT_CODE_CODEKEY_009 As String = "009"

    Public Sub New()
        MyBase.New()
    End Sub


    Public Function GetData(ByVal userContext As Jalnorex.Ixvorio.Nky.Data.NkyUserContextData, ByVal actionKbn As Integer) As Jalnorex.Ixvorio.Nky.Data.NkyYukyuListOutputResultData

        Dim dac As New Jalnorex.Ixvorio.Nky.DataAccess.NkyYukyuListOutputResultDac

        Return dac.SelectData(userContext, actionKbn)
    End Function
    ''' <summary>
    ''' 帳票用データ作成
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="fromChutoDate">中途入社日From</param>
    ''' <param name="toChutoDate">中途入社日To</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CreateReportData(ByVal userContext As Jalnorex.Ixvorio.Nky.Data.NkyUserContextData, ByVal shugyoSts As String, ByVal fromChutoDate As Date, ByVal toChutoDate As Date, ByVal CommonSelectCustomInfo As Jalnorex.Ixvorio.Nky.Data.NkyCommonSelectCustomInfo) As Jalnorex.Ixvorio.Nky.Data.NkyYukyuListOutputData
        '出力形態区分の取得
        Dim ds As System.Data.DataSet = (New Jalnorex.Ixvorio.Nky.DataAccess.NkyYukyuListOutputDac).SelectOutputStyle(userContext, OUTPUT_FORMAT_TYPE_CODEKEY_1, OUTPUT_FORMAT_CODE_CODEKEY_009)
        ' Only the first row of M_NkyOutputStyle is used. If the lookup returns no rows, Rows(0)
        ' throws before any report data is read.
        Dim OutputStyleKbn As Integer = NullReplace.NInt(ds.Tables("M_NkyOutputStyle").Rows(0).Item("OutputStyleKbn"))

        Return (New Jalnorex.Ixvorio.Nky.DataAccess.NkyYukyuListOutputResultDac).SelectYukyuData(userContext, OutputStyleKbn, shugyoSts, fromChutoDate, toChutoDate, CommonSelectCustomInfo)
    End Function


    ''' <summary>
    ''' パラメータをT_NkyYukyuに設定するlogic
    ''' </summary>
    ''' <param name="userContext"></param>
    ''' <param name="TaishoKbn"></param>
    ''' <param name="ChutoNyushaDateFrom"></param>
    ''' <param name="ChutoNyushaDateTo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function UpdateInfo(ByVal userContext As Jalnorex.Ixvorio.Nky.Data.NkyUserContextData, _
                               ByVal TaishoKbn As Char, ByVal ChutoNyushaDateFrom As Date, ByVal ChutoNyushaDateTo As Date) As Jalnorex.Ixvorio.Nky.Data.NkyYukyuListOutputData
        Dim dac As New Jalnorex.Ixvorio.Nky.DataAccess.NkyYukyuListOutputDac
        ' The record is keyed by office, client NaibuID and GyomuDate formatted as yyyyMMdd, while
        ' the hire date bounds go through as Date values.
        dac.UpdateBasicInfo(userContext.JimushoID, userContext.Komonsaki.NaibuID, userContext.GyomuDate.ToString("yyyyMMdd"), _
            TaishoKbn, ChutoNyushaDateFrom, ChutoNyushaDateTo, Nothing, Nothing, 0)
        ' The result is always Nothing, so callers get nothing back from this call.
        Return Nothing
    End Function

End Class
