' Helpers for the partial pay-calculation class: checks on insurance-type IDs, an age check
' measured from April 1 of a given year, and a non-taxable commuting amount. For categories whose
' name contains the parking character, that amount adds a parking cost. The category row is found
' in the passed table by new ID, or through the old ID when the payday is on or before a fixed
' cutoff.
Option Explicit On
Option Strict On
Option Infer Off

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.DataAccess

Partial Public Class NkyKyuyoCalcLogic
    Inherits BusinessLogicBase

#Region "保険種別系の成分"

    ''' <summary>
    ''' 保険種別が1～4のいずれかか
    ''' </summary>
    ''' <param name="hokenshubetsuID">保険種別ID</param>
    ''' <returns>判定結果</returns>
    Private Function IsHokenShubetsuID1To4(ByVal hokenshubetsuID As Integer) As Boolean
        ' True only for IDs 1 through 4; any other value, including 0 or a negative, gives False.
        Dim flg As Boolean = False
        Dim idList() As Integer = {1, 2, 3, 4}

        If idList.Contains(hokenshubetsuID) Then
            flg = True
        End If

        Return flg
    End Function

    ''' <summary>
    ''' 保険種別が5（雇用保険）か
    ''' </summary>
    ''' <param name="hokenshubetsuID">保険種別ID</param>
    ''' <returns>判定結果</returns>
    Private Function IsKoyohoken(ByVal hokenshubetsuID As Integer) As Boolean
        Dim flg As Boolean = False
        If 5 = hokenshubetsuID Then
            flg = True
        End If
        Return flg
    End Function


    ''' <summary>
    ''' [年金]免除判定
    ''' </summary>
    ''' <param name="birthday">生年月日</param>
    ''' <param name="tekiyoDate">対象日付</param>
    ''' <param name="isZenNen">前年同月か</param>
    Private Function IsExempt(ByVal birthday As Date, ByVal tekiyoDate As String, ByVal isZenNen As Boolean) As Boolean
        Dim retFlg As Boolean = False
        Dim nendo As String
        Dim zennen As Integer
        Dim kazei As Integer = 0

        ' A birthday in April after the 1st takes one year off the computed age, so that person
        ' reaches the threshold a year later than someone born on April 1.
        If birthday.Month = 4 AndAlso "0401".Equals(birthday.ToString("MMdd")) = False Then
            kazei = 1
        Else
            kazei = 0
        End If

        ' Only the first four characters of tekiyoDate are read, as the year, so the string must
        ' be at least that long.
        nendo = String.Format("{0}/{1}/{2}", tekiyoDate.Substring(0, 4), "04", "01")
        zennen = If(isZenNen, -1, 0)
        ' Division keeps fractions: born 1960-04-01 against 2024-04-01 gives 768 months / 12 = 64,
        ' so True; born 1960-04-15 gives 64 - 1 = 63, so False.
        If 64 <= DateDiff(DateInterval.Month, birthday, DateTime.Parse(nendo).AddYears(zennen)) / 12 - kazei Then
            retFlg = True
        End If

        Return retFlg
    End Function

    ''' <summary>
    ''' 駐車場割り当てロジック
    ''' </summary>
    Private Function calcChushajoTsukinhiHikazei(ByVal tsukinKbnData As NkyTsukinKbnData.M_NkyTsukinKbnDataTable, ByVal tsukinhi As Decimal _
    , ByVal shikyubi As DateTime, ByVal tsukinKbn As Integer, ByVal chushajoDai As Decimal) As Decimal

        Dim ret As Decimal
        Dim tmp As Decimal


        Dim kbnRow As NkyTsukinKbnData.M_NkyTsukinKbnRow = Nothing

        ' Up to the cutoff, the row is resolved through TsukinKbnOldID; a null old ID leaves
        ' kbnRow Nothing and the result 0. First throws if no row matches.
        If shikyubi <= DateValue("2026/03/31") Then
            Dim kbnOldId As Nullable(Of Integer) = (From r As NkyTsukinKbnData.M_NkyTsukinKbnRow In tsukinKbnData
                                                    Where r.TsukinKbnShinID = tsukinKbn
                                                    Select If(r.IsTsukinKbnOldIDNull, CType(Nothing, Integer?), r.TsukinKbnOldID)).First()
            If kbnOldId.HasValue Then
                kbnRow = (From r As NkyTsukinKbnData.M_NkyTsukinKbnRow In tsukinKbnData
                                                    Where r.TsukinKbnID = kbnOldId).First()
            End If

        Else
            kbnRow = (From r As NkyTsukinKbnData.M_NkyTsukinKbnRow In tsukinKbnData
                                                    Where r.TsukinKbnShinID = tsukinKbn).First()
        End If

        ret = 0
        tmp = 0

        If kbnRow IsNot Nothing Then
            '駐車場対応
            If kbnRow.TsukinKbnName.Contains("駐") Then


                '控除額計算
                tmp = If((kbnRow.Hikazei - 5000) <= 0, 0, (kbnRow.Hikazei - 5000))
                ' With Hikazei 20000, tmp is 15000, so a fare of 12000 plus parking of 4000 gives
                ' 16000.
                If chushajoDai <= 5000 Then
                    ret = Math.Min(tsukinhi, tmp) + chushajoDai
                Else
                    ' With parking of 8000, a fare of 18000 exceeds 15000 and gets the full 20000,
                    ' while a fare of 10000 gives min(18000, 20000) = 18000.
                    If tmp < tsukinhi Then
                        ret = kbnRow.Hikazei
                    Else
                        ret = Math.Min(tsukinhi + chushajoDai, kbnRow.Hikazei)
                    End If
                End If
            Else
                ' Other categories only cap the fare at Hikazei.
                ret = Math.Min(tsukinhi, kbnRow.Hikazei)

            End If
        End If



        Return ret
    End Function

#End Region
End Class
