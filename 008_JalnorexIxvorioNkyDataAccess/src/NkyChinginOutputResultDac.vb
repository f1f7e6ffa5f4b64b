' Reads one kind of wage output data for a caller's request and returns it in a new
' NkyChinginOutputResultData. SelectData first writes the user context's JimushoID, NaibuID and
' formatted GyomuDate into the caller's Hashtable, then SelectDataEach runs exactly one query,
' chosen by the TableId entry, and merges its rows into the matching table set of the result. The
' Hashtable keeps those three overwritten values after the call returns. A missing or unmatched
' TableId runs no query and returns an empty result.
Imports System.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>賃金出力結果取得クラス</summary>
<ClassVersionAttribute("1.2.0")> _
Public Class NkyChinginOutputResultDac
    Inherits DacBase

    ''' <summary>
    ''' Format string for GyomuDate, so the date reaches the queries as an eight-digit string with
    ''' no separators.
    ''' </summary>
    Private Const STR_FORMATYMD As String = "yyyyMMdd"
    Private Const NKYSHAININFOTABLE As String = "NkyShainInfoTable"
    Private Const TITLETABLE As String = "TitleTable"
    Private Const NKYSHOYOTABLE As String = "NkyShoyoTable"
    Private Const NKYKYUYOMEISAI As String = "NkyKyuyoMeisai"
    Private Const NKYOUTPUTSTYLE As String = "NkyOutputStyle"
    ''' <summary>
    ''' Key in paramList whose value decides which query SelectDataEach runs.
    ''' </summary>
    Private Const TABLEID As String = "TableId"
    Private Const JIMUSHOID As String = "JimushoID"
    Private Const NAIBUID As String = "NaibuID"
    Private Const GYOMUDATE As String = "GyomuDate"
    Private Const ACTIONKBN As String = "ActionKbn"
    Private Const ACTIONKBN_1 As String = "1"
    Private Const ACTIONKBN_2 As String = "2"

    ''' <summary>
    ''' 出力データの取得を行う
    ''' </summary>
    ''' <param name="userContext">ユーザーコンテキスト</param>
    ''' <param name="paramList">パラメータ</param>
    ''' <returns>賃金出力結果データ</returns>
    Public Function SelectData(ByVal userContext As NkyUserContextData, ByVal paramList As Hashtable) As NkyChinginOutputResultData

        Try
            ' パラメータの設定
            paramList.Remove(JIMUSHOID)
            ' Each key is removed before it is added because Hashtable.Add throws on a duplicate
            ' key, while Remove on an absent key does nothing, so this works whether or not the
            ' caller already set the key.
            paramList.Add(JIMUSHOID, userContext.JimushoID)
            paramList.Remove(NAIBUID)
            paramList.Add(NAIBUID, userContext.Komonsaki.NaibuID)
            paramList.Remove(GYOMUDATE)
            ' The date is passed as text in STR_FORMATYMD form, not as a Date value.
            paramList.Add(GYOMUDATE, Format(userContext.GyomuDate, STR_FORMATYMD))

            Dim resultData As New NkyChinginOutputResultData
            ' SelectDataEach fills resultData in place, so the object returned here is the one it
            ' populated.
            SelectDataEach(resultData, New NkyChinginOutputDac, userContext, paramList)
            Return resultData
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    Private Sub SelectDataEach(ByVal resultData As NkyChinginOutputResultData, ByVal dac As NkyChinginOutputDac, _
                               ByVal userContext As NkyUserContextData, ByVal paramList As Hashtable)

        Dim styleDac As NkyOutputStyleDac

        ' テーブルIDごとにデータを取得する
        Select Case NullReplace.NStr(paramList(TABLEID))
            ' NullReplace.NStr turns the TableId value into a string before the Case comparison;
            ' there is no Case Else, so any other value leaves resultData untouched.
            Case NKYSHAININFOTABLE
                ' No connection or transaction is passed, so each query runs on its own, outside
                ' any caller transaction; Merge adds the returned rows into the result's table
                ' set.
                resultData.NkyShaininfoData.Merge(dac.SelectNkyShainInfoData(paramList, Nothing, Nothing, userContext.SubSystemVersion))
            Case NKYSHOYOTABLE
                resultData.NkyShoyoData.Merge(dac.SelectNkyShoyoData(paramList, Nothing, Nothing, userContext.SubSystemVersion))
            Case TITLETABLE
                resultData.NkyTitleTableData.Merge(dac.SelectNkyTitleData(paramList, Nothing, Nothing, userContext.SubSystemVersion))
            Case NKYKYUYOMEISAI
                resultData.NkyKyuyoMeisaiData.Merge(dac.SelectNkyKyuyoMeisaiPrintData(paramList, Nothing, Nothing, userContext.SubSystemVersion))
            Case NKYOUTPUTSTYLE
                styleDac = New NkyOutputStyleDac
                ' JimushoID and NaibuID are read back from paramList, so this branch relies on
                ' SelectData having written them first.
                resultData.NkyOutputStyleData.Merge(styleDac.SelectInfo(NullReplace.NStr(paramList(JIMUSHOID)), _
                                                                        NullReplace.NInt(paramList(NAIBUID)), _
                                                                        Nothing, Nothing, userContext.SubSystemVersion))
        End Select

    End Sub

End Class
