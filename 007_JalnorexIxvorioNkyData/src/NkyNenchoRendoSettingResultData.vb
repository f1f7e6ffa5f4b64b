' Carries the result of the year-end adjustment link settings: a linked creator information set
' and a basic information set. Both are auto-properties that start as Nothing. FindDataset picks
' one of them by type name, and Dispose releases and clears whichever is set.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.Data
Imports System.Data
''' <summary>
''' NKY年調連動設定の結果TBL
''' </summary>
Public Class NkyNenchoRendoSettingResultData
    Inherits ResultData

#Region "プロパティー"
    ''' <summary>コモン項目作成者TBL</summary>
    Public Property CmmKomonsakiRendoInfo() As CmmKomonsakiRendoInfoData
    ''' <summary>基礎情報TBL</summary>
    Public Property NkyBasicInfo() As NkyBasicInfoData
#End Region

    ''' <summary>
    ''' パラメータのtypeDataSetIDに応じたデータセットを返します
    ''' </summary>
    ''' <remarks>パラメータのtypeDataSetIDに一致する値がメソッド内にない場合、Nothingを返します</remarks>
    Public Function FindDataset(ByVal typeDataSetId As String) As DataSet

        ' A matched id still returns Nothing if that property was never assigned or has been
        ' cleared by Dispose.
        Select Case typeDataSetId
            Case "CmmKomonsakiRendoInfoData"
                Return CmmKomonsakiRendoInfo
            Case "NkyBasicInfoData"
                Return NkyBasicInfo
            Case Else

        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' プロパティーに設定しているデータをDispose
    ''' </summary>
    Public Overloads Sub Dispose()
        ' Clearing each property after disposing it makes a second Dispose call do nothing, and
        ' stops FindDataset from handing out a disposed set.
        If CmmKomonsakiRendoInfo IsNot Nothing Then
            CmmKomonsakiRendoInfo.Dispose()
            CmmKomonsakiRendoInfo = Nothing
        End If
        If NkyBasicInfo IsNot Nothing Then
            NkyBasicInfo.Dispose()
            NkyBasicInfo = Nothing
        End If

    End Sub

End Class
