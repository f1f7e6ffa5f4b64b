' Holds the per-instance state of the detail-entry form, which derives from frmNkyBase: a shared
' entry helper, the array of result text editors used for input, and several Boolean flags that
' track F9 and F12 processing, loading, Enter-key focus cancelling, confirm-button clicks and
' employee-code changes.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.Encrypt
Imports Jalnorex.Ixvorio.Framework.Library.Utility
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.Implement
Imports GrapeCity.Win.BaseGrid
Imports GrapeCity.Win.Input.Services
Imports GrapeCity.Win.MultiRow
Imports Common.Iko.Data
Imports Jalnorex.Ixvorio.Nky.ServiceGateway

<ClassVersion("11.3.0")>
Partial Public Class frmNkyKyuyoMeisaiInput
    Inherits frmNkyBase

    ''' <summary>
    ''' Standard WinForms container for components the form owns; it is declared here so the form
    ''' can keep its components in one place.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "インスタンス変数"

    ''' <summary>
    ''' Caption for the F5 key; the vbCrLf splits it so "ガイド" sits above "表示" on two lines.
    ''' </summary>
    Private Const CONST_F5_KEY_TEXT As String = "ガイド" & vbCrLf & "表示"

    ''' <summary>
    ''' 給与明細入力共通クラス
    ''' </summary>
    ''' <remarks></remarks>
    Private meisaiInputCommon As NkyMeisaiInputCommon

    ''' <summary>
    ''' F12イベントの実行フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private isF12Flg As Boolean
    ''' <summary>
    ''' ブール変数_ロード
    ''' </summary>
    ''' <remarks></remarks>
    Private loadflag As Boolean

    ''' <summary>
    ''' エンター押下でのフォーカス移動をキャンセルする場合にTrue
    ''' </summary>
    ''' <remarks></remarks>
    Private isEnterEventCancel As Boolean

    ''' <summary>
    ''' 入力コントロール配列
    ''' </summary>
    ''' <remarks></remarks>
    Private aryInputControls() As JalnorexResultTextEditor

    ''' <summary>
    ''' 入力社員コードが変化したことを通知するフラグ
    ''' </summary>
    Private txtShainCodeFlg As Boolean
    ''' <summary>
    ''' F9処理中である事を示すフラグ
    ''' </summary>
    Private F9syoriFlg As Boolean

    ''' <summary>
    ''' 確定ボタンクリックフラグ
    ''' </summary>
    Private isAffirmationClick As Boolean

#End Region

End Class
