' Fills the five paired month/day boxes and calendar buttons for the shoyo dates from
' slash-separated date strings, and decides whether each slot can be edited. The arrays
' m_txtShoyobiMonth and m_txtShoyobiDay are shared state: slot kai-1 holds txtShoyobiMonth{kai}
' and txtShoyobiDay{kai}. Buttons btnCalendar13 to btnCalendar17 belong to slots 1 to 5. A
' separate save routine runs two data setters in a fixed order.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Partial Public Class frmNkyShainShikyuDateInfo
    Inherits frmNkyBase

    'メンバ変数

#Region "所用日の支給日付をHidden項目にセット"

    ''' <summary>
    ''' 所用日の支給日付をHidden項目にセット
    ''' </summary>
    ''' <param name="kai">回数</param>
    ''' <param name="shikyubi">支給日付</param>
    ''' <param name="modo">修正可否</param>
    ''' <remarks></remarks>
    Private Sub SetShoyoShikyubi(kai As Integer, shikyubi As String, modo As Boolean)

        ' In VB, comparing a String with = Nothing is true for both Nothing and an empty string,
        ' so either one counts as not entered. This branch reaches the boxes through the array
        ' slots, so those slots must already hold the controls; the second block below assigns
        ' them.
        If shikyubi = Nothing AndAlso Not modo Then
            ' 未入力かつ修正不可の場合
            Select Case kai
                ' kai 1 to 5 maps to array index 0 to 4 and to buttons 13 to 17; any other kai
                ' disables nothing.
                Case 1
                    Me.btnCalendar13.Enabled = False
                    Me.m_txtShoyobiMonth(0).Enabled = False
                    Me.m_txtShoyobiDay(0).Enabled = False
                Case 2
                    Me.btnCalendar14.Enabled = False
                    Me.m_txtShoyobiMonth(1).Enabled = False
                    Me.m_txtShoyobiDay(1).Enabled = False
                Case 3
                    Me.btnCalendar15.Enabled = False
                    Me.m_txtShoyobiMonth(2).Enabled = False
                    Me.m_txtShoyobiDay(2).Enabled = False
                Case 4
                    Me.btnCalendar16.Enabled = False
                    Me.m_txtShoyobiMonth(3).Enabled = False
                    Me.m_txtShoyobiDay(3).Enabled = False
                Case 5
                    Me.btnCalendar17.Enabled = False
                    Me.m_txtShoyobiMonth(4).Enabled = False
                    Me.m_txtShoyobiDay(4).Enabled = False
                Case Else
            End Select
        End If

        ' Only a 10-character string is parsed, taken as yyyy/MM/dd; any other length leaves the
        ' slot's values and edit state unchanged. Removing both slashes gives an 8-character
        ' yyyyMMdd, so Substring(4,2) is the month and Substring(6,2) is the day. For example,
        ' "AAAA/BB/CC" becomes "AAAABBCC", which gives "BB" and "CC". The year is dropped.
        If 10 = shikyubi.Length Then
            ' yyyy "/" MM "/" dd
            Dim shikyubiYmd As String = shikyubi.Replace("/", String.Empty)

            Select Case kai
                ' The one flag modo sets both the button's Enabled and the boxes' IsOverWrite, so
                ' the whole slot becomes editable or read-only together. The box references are
                ' then stored at index 0 so index-based code, including the disable branch above,
                ' can reach them.
                Case 1
                    ' MM
                    Me.txtShoyobiMonth1.DBValue = shikyubiYmd.Substring(4, 2)
                    ' dd
                    Me.txtShoyobiDay1.DBValue = shikyubiYmd.Substring(6, 2)
                    ' 所用日① カレンダーボタン
                    Me.btnCalendar13.Enabled = modo
                    ' 所用日① 月
                    Me.txtShoyobiMonth1.IsOverWrite = modo
                    ' 所用日① 日
                    Me.txtShoyobiDay1.IsOverWrite = modo
                    '所用日 月
                    m_txtShoyobiMonth(0) = txtShoyobiMonth1
                    '所用日 日
                    m_txtShoyobiDay(0) = txtShoyobiDay1
                ' Same steps as slot 1 for the second date, using index 1 and btnCalendar14.
                Case 2
                    ' MM
                    Me.txtShoyobiMonth2.DBValue = shikyubiYmd.Substring(4, 2)
                    ' dd
                    Me.txtShoyobiDay2.DBValue = shikyubiYmd.Substring(6, 2)
                    ' 所用日② カレンダーボタン
                    Me.btnCalendar14.Enabled = modo
                    ' 所用日② 月
                    Me.txtShoyobiMonth2.IsOverWrite = modo
                    ' 所用日② 日
                    Me.txtShoyobiDay2.IsOverWrite = modo
                    '所用日 月
                    m_txtShoyobiMonth(1) = txtShoyobiMonth2
                    '所用日 日
                    m_txtShoyobiDay(1) = txtShoyobiDay2
                ' Third date, index 2 and btnCalendar15.
                Case 3
                    ' MM
                    Me.txtShoyobiMonth3.DBValue = shikyubiYmd.Substring(4, 2)
                    ' dd
                    Me.txtShoyobiDay3.DBValue = shikyubiYmd.Substring(6, 2)
                    ' 所用日③ カレンダーボタン
                    Me.btnCalendar15.Enabled = modo
                    ' 所用日③ 月
                    Me.txtShoyobiMonth3.IsOverWrite = modo
                    ' 所用日③ 日
                    Me.txtShoyobiDay3.IsOverWrite = modo
                    '所用日 月
                    m_txtShoyobiMonth(2) = txtShoyobiMonth3
                    '所用日 日
                    m_txtShoyobiDay(2) = txtShoyobiDay3
                ' Fourth date, index 3 and btnCalendar16.
                Case 4
                    ' MM
                    Me.txtShoyobiMonth4.DBValue = shikyubiYmd.Substring(4, 2)
                    ' dd
                    Me.txtShoyobiDay4.DBValue = shikyubiYmd.Substring(6, 2)
                    ' 所用日④ カレンダーボタン
                    Me.btnCalendar16.Enabled = modo
                    ' 所用日④ 月
                    Me.txtShoyobiMonth4.IsOverWrite = modo
                    ' 所用日④ 日
                    Me.txtShoyobiDay4.IsOverWrite = modo
                    '所用日 月
                    m_txtShoyobiMonth(3) = txtShoyobiMonth4
                    '所用日 日
                    m_txtShoyobiDay(3) = txtShoyobiDay4
                ' Fifth date, index 4 and btnCalendar17.
                Case 5
                    ' MM
                    Me.txtShoyobiMonth5.DBValue = shikyubiYmd.Substring(4, 2)
                    ' dd
                    Me.txtShoyobiDay5.DBValue = shikyubiYmd.Substring(6, 2)
                    ' 所用日⑤ カレンダーボタン
                    Me.btnCalendar17.Enabled = modo
                    ' 所用日⑤ 月
                    Me.txtShoyobiMonth5.IsOverWrite = modo
                    ' 所用日⑤ 日
                    Me.txtShoyobiDay5.IsOverWrite = modo
                    '所用日 月
                    m_txtShoyobiMonth(4) = txtShoyobiMonth5
                    '所用日 日
                    m_txtShoyobiDay(4) = txtShoyobiDay5
                ' For kai outside 1 to 5 the parsed value is discarded and no control changes.
                Case Else
            End Select
        End If

    End Sub

#End Region

    '20150608 別テーブルを更新、データ取得時のロジックを削除 START
#Region "データ保存処理[ｳﾝﾄｳｷ(基本,拡張),ｶﾞｯｷ(基本,拡張)]"

    ''' <summary>
    ''' データ保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveData()
        ' The two setters run in this order, the Kyuyo data first and then the Shoyo data; neither
        ' returns a value to this routine.
        SetShainKyuyoShikyubiData()
        SetShainShoyoShikyubiData()
    End Sub

#End Region
    '20150608 別テーブルを更新、データ取得時のロジックを削除 END

End Class
