Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersion("1.1.0")>
Partial Public Class frmNkyShainShikyuDateInfo
    Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

#Region "変数定義"

#Region "クラス変数"

#Region "Data"

    ''' <summary>
    ''' 社員情報Data
    ''' </summary>
    Private shainInfoData As NkyShainInfoData

    ''' <summary>
    ''' 社員給与支給日Data
    ''' </summary>
    Private shainKyuyoShikyubiData As NkyShainKyuyoShikyubiData

    ''' <summary>
    ''' 社員賞与支給日Data
    ''' </summary>
    Private shainShoyoShikyubiData As NkyShainShoyoShikyubiData

    ''' <summary>
    ''' 給与支給日対象Data
    ''' </summary>
    Private kyuyoShikyubiData As NkyKyuyoShikyubiData

    ''' <summary>
    ''' 賞与支給日対象Data
    ''' </summary>
    Private shoyoShikyubiData As NkyShoyoShikyubiData

    ''' <summary>
    ''' 基本情報Data
    ''' </summary>
    Private basicInfoData As NkyBasicInfoData

    ''' <summary>
    ''' 部課Data
    ''' </summary>
    Private bukaData As NkyBukaData

    ''' <summary>
    ''' 給与メイン明細Data
    ''' </summary>
    Private m_KyuyoMeisaiData As NkyKyuyoMeisaiData

    ''' <summary>
    ''' 賞与メイン明細Data
    ''' </summary>
    Private m_ShoyoMeisaiData As NkyShoyoMeisaiData

    ''' <summary>
    ''' 定額減税区分
    ''' </summary>
    Private m_TeigakuGenzeiKbn As Boolean

    ''' <summary>
    ''' Declared without New, so this Hashtable is Nothing until it is assigned. Add throws
    ''' ArgumentException on a duplicate key, while the indexer overwrites the existing value.
    ''' Values come back as Object and need a cast.
    ''' </summary>
    Private delKyuyoShikyubiData As Hashtable
    Private delShoyoShikyubiData As Hashtable

#End Region

    ''' <summary>
    ''' These prm values are Strings and start as Nothing. Turning prmShikyuKbnID into the Integer
    ''' shikyuKbnID with Integer.Parse throws on Nothing or on text that is not a whole number.
    ''' </summary>
    Private prmShikyuKbnID As String
    Private prmBukaCode As String
    Private prmShainCode As String
    Private prmBukaName As String
    Private prmShainName As String

    ''' <summary>
    ''' 支給区分ID
    ''' </summary>
    Private shikyuKbnID As Integer

    ''' <summary>
    ''' The field name year hides the Visual Basic Year function anywhere in this class, so
    ''' Year(someDate) written here refers to this Integer field instead of the function. Use
    ''' DateAndTime.Year or the Date.Year property instead. The field holds 0 until it is assigned,
    ''' and building a Date from year 0 throws ArgumentOutOfRangeException.
    ''' </summary>
    Private year As Integer

#Region "定義"
    ''' <summary>
    ''' 年月日選択ボタン
    ''' </summary>
    ''' <remarks></remarks>
    Private m_btnCalendar() As Framework.UI.JalnorexDateTimeEditor

    ''' <summary>
    ''' 支給支給日月の欄
    ''' </summary>
    ''' <remarks></remarks>
    Private m_txtShikyubiMonth() As Framework.UI.JalnorexNumericEditor

    ''' <summary>
    ''' 支給支給日日欄
    ''' </summary>
    ''' <remarks></remarks>
    Private m_txtShikyubiDay() As Framework.UI.JalnorexNumericEditor

    ''' <summary>
    ''' 賞与支給月
    ''' </summary>
    ''' <remarks></remarks>
    Private m_txtShoyobiMonth() As Framework.UI.JalnorexNumericEditor

    ''' <summary>
    ''' 賞与支給日
    ''' </summary>
    ''' <remarks></remarks>
    Private m_txtShoyobiDay() As Framework.UI.JalnorexNumericEditor
#End Region

    ''' <summary>
    ''' 支給データを変更する変更状態フラグ
    ''' </summary>
    Private m_isHenkou As Boolean

    ''' <summary>
    ''' Starts as False. It is a separate field from m_isHenkou, so setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Private m_changeFlg As Boolean

#End Region

#End Region

End Class
