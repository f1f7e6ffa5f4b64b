' Edits the calculation settings of one NkyKyuyoTanka row, the one whose KoumokuID and KoumokuKbn
' match this form's properties, in a dialog owned by frmNkyKyuyoInfoEntry. On load it takes the
' tanka, shikyu and koyou kbn data from the owner and fills the koyou kbn combo. It then copies
' the row's stored values into the controls. Switching the koyou kbn combo saves the radio choice
' for the type being left before showing the choice for the new type, so each ShoteiRoudouKbn
' column keeps its own value. On closing, the control values are written back into the row, with
' list indexes and the warimashi rate converted to their stored form.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data
Imports System.ComponentModel

<ClassVersion("1.2.0")> _
Public Class frmNkyKyuyoTankaKeisan
    Inherits frmNkyBase

#Region " メンバー変数定義 "
    ''' <summary>
    ''' Rows for this form come from this table through GetNkyKyuyoTankaData, and only the first
    ''' match is ever used.
    ''' </summary>
    Private kyuyoTankaData As NkyKyuyoTankaData
    Private kyuyoShikyuData As NkyKyuyoShikyuData

    Private koumokuKbnPara As String = String.Empty
    Private koumokuIDPara As Integer
    ''' <summary>
    ''' Replaced from the owner form on load, so a value set through GetNkyKoyouKbnData before then
    ''' does not survive.
    ''' </summary>
    Private koyouKbnData As Data.NkyKoyouKbnData
    ''' <summary>
    ''' Koyou kbn whose radio choice the buttons currently show. A value of -1 means none has been
    ''' chosen yet, which makes GetShoteiRoudouKbn skip its save.
    ''' </summary>
    Private selectKoyouKbnID As Integer = -1
#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " フォームロード処理 "
    Private Sub frmNkyKyuyoTankaKeisan_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The owner must be a frmNkyKyuyoInfoEntry. Any other owner, or none, throws here, and
            ' the catch only shows the message, leaving the form without data.
            Dim frmNkyKyuyoInfo As frmNkyKyuyoInfoEntry = DirectCast(Me.Owner, frmNkyKyuyoInfoEntry)
            kyuyoTankaData = frmNkyKyuyoInfo.NkyKyuyoInfoEntryData.NkyKyuyoTankaData
            kyuyoShikyuData = frmNkyKyuyoInfo.NkyKyuyoInfoEntryData.NkyKyuyoShikyuData
            koyouKbnData = frmNkyKyuyoInfo.NkyKyuyoInfoEntryData.NkyKoyouKbnData
            ' Filling the combo selects index 0, which runs cboKoyouKbn_SelectedIndexChanged now,
            ' before the row values below are loaded.
            SetKoyouKbnComboItems()
            ' When no row matches KoumokuID and KoumokuKbn, the controls keep their designer
            ' defaults.
            If 0 < GetNkyKyuyoTankaData.Length Then
                SetNkyKyuyoTankaData()
            End If

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub cboKoyouKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKoyouKbn.SelectedIndexChanged
        Try
            If 0 >= GetNkyKyuyoTankaData.Length Then Exit Sub
            ' Must run before selectKoyouKbnID changes, because it writes the current radio choice
            ' into the column of the type being left. On the first call the ID is still -1, so
            ' nothing is written.
            GetShoteiRoudouKbn()
            selectKoyouKbnID = NullReplace.NInt(cboKoyouKbn.SelectedItem.Value)
            Dim strSelectShoteiRoudouKbn As String
            ' The combo item value is the KoyouKbnID. IDs 1 to 7 pick ShoteiRoudouKbn through
            ' ShoteiRoudouKbn7, and any other ID leaves the string Nothing.
            Select Case selectKoyouKbnID
                Case 1
                    strSelectShoteiRoudouKbn = GetNkyKyuyoTankaData(0).ShoteiRoudouKbn
                Case 2
                    strSelectShoteiRoudouKbn = GetNkyKyuyoTankaData(0).ShoteiRoudouKbn2
                Case 3
                    strSelectShoteiRoudouKbn = GetNkyKyuyoTankaData(0).ShoteiRoudouKbn3
                Case 4
                    strSelectShoteiRoudouKbn = GetNkyKyuyoTankaData(0).ShoteiRoudouKbn4
                Case 5
                    strSelectShoteiRoudouKbn = GetNkyKyuyoTankaData(0).ShoteiRoudouKbn5
                Case 6
                    strSelectShoteiRoudouKbn = GetNkyKyuyoTankaData(0).ShoteiRoudouKbn6
                Case 7
                    strSelectShoteiRoudouKbn = GetNkyKyuyoTankaData(0).ShoteiRoudouKbn7
            End Select
            ' A stored value outside "1" to "5", or Nothing, checks no button, so the button
            ' checked for the previous type stays checked.
            Select Case strSelectShoteiRoudouKbn
                Case "1"
                    optRoudouKbn1.Checked = True
                Case "2"
                    optRoudouKbn2.Checked = True
                Case "3"
                    optRoudouKbn3.Checked = True
                Case "4"
                    optRoudouKbn4.Checked = True
                Case "5"
                    optRoudouKbn5.Checked = True
            End Select
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " フォームイベント処理 "
    Private Sub cboShikyuSentakuKbn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboShikyuSentakuKbn.SelectedIndexChanged
        ' Rebuilds the list whenever the choice changes, including when SetNkyKyuyoTankaData sets
        ' the index on load.
        SetNkyKyuyoShikyuData()
    End Sub

    Private Sub frmNkyKyuyoTankaKeisan_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            If 0 >= GetNkyKyuyoTankaData.Length Then Exit Sub
            ' Both values are set on every close whenever a matching row exists, even if nothing
            ' was edited.
            GetNkyKyuyoTankaData(0).NKeisanShikiUseFlg = True
            GetNkyKyuyoTankaData(0).NKeisanLevel = 6
            ' Saves the radio choice for the currently selected koyou kbn, which the combo handler
            ' only does when leaving a type.
            GetShoteiRoudouKbn()
            If Not cboMaeTankaHasuShoriTanni.SelectedItem Is Nothing Then GetNkyKyuyoTankaData(0).NMaeTankaHasuShoriTanni = cboMaeTankaHasuShoriTanni.SelectedItem.Value
            If Not cboMaeTankaHasuShoriKbn.SelectedItem Is Nothing Then GetNkyKyuyoTankaData(0).NMaeTankaHasuShoriKbn = cboMaeTankaHasuShoriKbn.SelectedItem.Value
            ' An empty box stores 0.000. A rate from 0 to 10 is stored as typed and a rate above
            ' 10 is clamped, so 12.5 becomes 10.000. A negative rate leaves the row's previous
            ' value unchanged.
            If Not txtWarimashiRitsu.Text Is Nothing AndAlso Not String.Empty.Equals(txtWarimashiRitsu.Text) Then
                Dim warimashiRitsu As Decimal = NullReplace.NDec(txtWarimashiRitsu.Text)
                If (0 <= warimashiRitsu AndAlso 10 >= warimashiRitsu) Then
                    GetNkyKyuyoTankaData(0).NWarimashiRitsu = NullReplace.NDec(txtWarimashiRitsu.Text)
                ElseIf (10 < warimashiRitsu) Then
                    GetNkyKyuyoTankaData(0).NWarimashiRitsu = NullReplace.NDec("10.000")
                End If
            Else
                GetNkyKyuyoTankaData(0).NWarimashiRitsu = NullReplace.NDec("0.000")
            End If
            ' The stored value is the list index itself as a string, so index 2 becomes "2". No
            ' selection stores Nothing.
            If (-1 = drvTankaHasuShoriTanni.SelectedIndex) Then
                GetNkyKyuyoTankaData(0).NTankaHasuShoriTanni = Nothing
            Else
                GetNkyKyuyoTankaData(0).NTankaHasuShoriTanni = NullReplace.NStr(drvTankaHasuShoriTanni.SelectedIndex)
            End If
            If (-1 = drvTankaHasuShoriKbn.SelectedIndex) Then
                GetNkyKyuyoTankaData(0).NTankaHasuShoriKbn = Nothing
            Else
                ' Reverse of the load mapping: index 0 stores "1", index 1 stores "2" and index 2
                ' stores "0".
                If (0 = drvTankaHasuShoriKbn.SelectedIndex) Then
                    GetNkyKyuyoTankaData(0).NTankaHasuShoriKbn = "1"
                ElseIf (1 = drvTankaHasuShoriKbn.SelectedIndex) Then
                    GetNkyKyuyoTankaData(0).NTankaHasuShoriKbn = "2"
                ElseIf (2 = drvTankaHasuShoriKbn.SelectedIndex) Then
                    GetNkyKyuyoTankaData(0).NTankaHasuShoriKbn = "0"
                End If
            End If
            ' Stored as the index string, which SetNkyKyuyoTankaData reads back as the index on
            ' the next load.
            GetNkyKyuyoTankaData(0).NShikyuSentakuKbn = NullReplace.NStr(cboShikyuSentakuKbn.SelectedIndex)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
        End Try
    End Sub

#End Region

#Region " データテーブルの取得 "
    ''' <summary>
    ''' Runs a new DataTable.Select on every access, comparing KoumokuID and KoumokuKbn as quoted
    ''' strings. Both properties must be set before the form loads, and an empty result makes the
    ''' handlers return early.
    ''' </summary>
    Private ReadOnly Property GetNkyKyuyoTankaData() As NkyKyuyoTankaData.M_NkyKyuyoTankaRow()
        Get
            Return kyuyoTankaData.M_NkyKyuyoTanka.Select("KoumokuID = '" & KoumokuID & "'" _
                & " And KoumokuKbn = '" & KoumokuKbn & "'")
        End Get
    End Property

    ''' <summary>
    ''' Rows with KoumokuKbn '3' that are in use and have an attribute code, ordered by that code.
    ''' They are listed first in lstSikyu.
    ''' </summary>
    Private ReadOnly Property GetNkyKyuyoShikyuReservationData() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            Return kyuyoShikyuData.M_NkyKyuyoShikyu.Select("KoumokuKbn = '3' AND KoumokuZokuseiCode IS NOT NULL AND KoumokuUseFlg = 1 ", "KoumokuZokuseiCode")
        End Get
    End Property

    ''' <summary>
    ''' Same filter for rows without an attribute code, ordered by HyojiJunjo. They follow the
    ''' reserved rows in lstSikyu.
    ''' </summary>
    Private ReadOnly Property GetNkyKyuyoShikyuUserData() As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow()
        Get
            Return kyuyoShikyuData.M_NkyKyuyoShikyu.Select("KoumokuKbn = '3' AND KoumokuZokuseiCode IS NULL AND KoumokuUseFlg = 1 ", "HyojiJunjo")
        End Get
    End Property

    Public Property GetNkyKoyouKbnData() As Data.NkyKoyouKbnData
        Get
            Return koyouKbnData
        End Get
        Set(ByVal Value As Data.NkyKoyouKbnData)
            koyouKbnData = Value
        End Set
    End Property

#End Region

#Region " 項目属性 "
    ''' <summary>
    ''' Read only by the row filter of GetNkyKyuyoTankaData.
    ''' </summary>
    Public Property KoumokuKbn() As String
        Get
            Return CStr(koumokuKbnPara)
        End Get
        Set(ByVal Value As String)
            koumokuKbnPara = Value
        End Set
    End Property
    Public Property KoumokuID() As Integer
        Get
            Return CInt(koumokuIDPara)
        End Get
        Set(ByVal Value As Integer)
            koumokuIDPara = Value
        End Set
    End Property


#End Region

#Region " データの設定と取得 "
    Private Sub SetNkyKyuyoTankaData()
        Try
            ' 単価項目が，必須項目であるか ?
            Dim nKoumokuZokuseiCode As String = NullReplace.NStr(GetNkyKyuyoTankaData(0).NKoumokuZokuseiCode)
            ' A row with no attribute code, NHyojiJunjo 3 and name "X" is labelled "単価03 X". A row
            ' with a code is labelled "単価 X", without the number.
            If Not nKoumokuZokuseiCode Is Nothing AndAlso Not String.Empty.Equals(nKoumokuZokuseiCode) Then
                ' 単価項目が，必須項目の場合, 項目名のみ表示
                txtTankaKomoku.Text = "単価" & " " & NullReplace.NStr(GetNkyKyuyoTankaData(0).NKoumokuName)
            Else
                ' 単価項目が，必須項目でない場合， 表示順　項目名 を表示
                txtTankaKomoku.Text = "単価" & NullReplace.NStr(GetNkyKyuyoTankaData(0).NHyojiJunjo).PadLeft(2, "0"c) & " " & NullReplace.NStr(GetNkyKyuyoTankaData(0).NKoumokuName)
            End If
            ' FindStringExact matches the stored value against item values. No match returns -1,
            ' which clears the selection.
            cboMaeTankaHasuShoriTanni.SelectedIndex = cboMaeTankaHasuShoriTanni.FindStringExact(GetNkyKyuyoTankaData(0).MaeTankaHasuShoriTanni, -1, GrapeCity.Win.Input.TargetMember.Value)
            cboMaeTankaHasuShoriKbn.SelectedIndex = cboMaeTankaHasuShoriKbn.FindStringExact(GetNkyKyuyoTankaData(0).MaeTankaHasuShoriKbn, -1, GrapeCity.Win.Input.TargetMember.Value)
            ' Shown with three decimals, so a stored 1.5 appears as 1.500.
            txtWarimashiRitsu.Text = NullReplace.NDec(GetNkyKyuyoTankaData(0).NWarimashiRitsu).ToString("0.000")
            If Not String.Empty.Equals(NullReplace.NStr(GetNkyKyuyoTankaData(0).NTankaHasuShoriTanni).Trim) Then
                Dim tankaHasuShoriTanni As Integer = NullReplace.NInt(GetNkyKyuyoTankaData(0).NTankaHasuShoriTanni)
                ' The stored unit is the list index itself. Values outside 0 to 2 leave the list
                ' as it was.
                If (0 <= tankaHasuShoriTanni AndAlso 2 >= tankaHasuShoriTanni) Then
                    drvTankaHasuShoriTanni.SelectedIndex = tankaHasuShoriTanni
                End If
            End If
            If Not String.Empty.Equals(NullReplace.NStr(GetNkyKyuyoTankaData(0).NTankaHasuShoriKbn).Trim) Then
                Dim tankaHasuShoriKbn As Integer = NullReplace.NInt(GetNkyKyuyoTankaData(0).NTankaHasuShoriKbn)
                ' Stored 1 selects index 0, stored 2 selects index 1 and stored 0 selects index 2.
                ' Closing writes the reverse.
                If (0 <= tankaHasuShoriKbn AndAlso 2 >= tankaHasuShoriKbn) Then
                    If (0 = tankaHasuShoriKbn) Then
                        drvTankaHasuShoriKbn.SelectedIndex = 2
                    ElseIf (1 = tankaHasuShoriKbn) Then
                        drvTankaHasuShoriKbn.SelectedIndex = 0
                    ElseIf (2 = tankaHasuShoriKbn) Then
                        drvTankaHasuShoriKbn.SelectedIndex = 1
                    End If
                End If
            End If
            ' When this changes the index, cboShikyuSentakuKbn_SelectedIndexChanged runs and fills
            ' lstSikyu.
            cboShikyuSentakuKbn.SelectedIndex = NullReplace.NInt(GetNkyKyuyoTankaData(0).NShikyuSentakuKbn)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    Private Sub SetNkyKyuyoShikyuData()
        Try
            Dim itemId As Integer = 0
            ' Items are cleared before BeginUpdate. EndUpdate in the Finally block balances
            ' BeginUpdate even after an exception is shown.
            lstSikyu.Items.Clear()
            lstSikyu.BeginUpdate()
            If (0 < GetNkyKyuyoShikyuReservationData.Length) Then
                ' MultiSimple lets each SelectedIndex assignment below add an item to the
                ' selection instead of replacing the earlier one.
                lstSikyu.SelectionMode = SelectionMode.MultiSimple
                For i As Integer = 0 To GetNkyKyuyoShikyuReservationData.Length - 1
                    lstSikyu.Items.Add(NullReplace.NStr(GetNkyKyuyoShikyuReservationData(i).NKoumokuName))
                    ' Choice 0 preselects rows flagged NZangyouTankaKbn and choice 1 rows flagged
                    ' NFushurouTankaKbn. Any other choice preselects nothing.
                    If (0 = cboShikyuSentakuKbn.SelectedIndex) Then
                        If (NullReplace.NBool(GetNkyKyuyoShikyuReservationData(i).NZangyouTankaKbn)) Then
                            lstSikyu.SelectedIndex = i
                        End If
                    ElseIf (1 = cboShikyuSentakuKbn.SelectedIndex) Then
                        If (NullReplace.NBool(GetNkyKyuyoShikyuReservationData(i).NFushurouTankaKbn)) Then
                            lstSikyu.SelectedIndex = i
                        End If
                    End If
                    ' itemId carries over into the next loop, so user rows are selected at their
                    ' place after the reserved rows. With three reserved rows, the first user row
                    ' is item 3.
                    itemId += 1
                Next
            End If

            If (0 < GetNkyKyuyoShikyuUserData.Length) Then
                If lstSikyu.SelectionMode <> SelectionMode.MultiSimple Then
                    lstSikyu.SelectionMode = SelectionMode.MultiSimple
                End If
                For i As Integer = 0 To GetNkyKyuyoShikyuUserData.Length - 1
                    lstSikyu.Items.Add(NullReplace.NStr(GetNkyKyuyoShikyuUserData(i).NKoumokuName))
                    If (0 = cboShikyuSentakuKbn.SelectedIndex) Then
                        If (NullReplace.NBool(GetNkyKyuyoShikyuUserData(i).NZangyouTankaKbn)) Then
                            lstSikyu.SelectedIndex = itemId
                        End If
                    ElseIf (1 = cboShikyuSentakuKbn.SelectedIndex) Then
                        If (NullReplace.NBool(GetNkyKyuyoShikyuUserData(i).NFushurouTankaKbn)) Then
                            lstSikyu.SelectedIndex = itemId
                        End If
                    End If
                    itemId += 1
                Next
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            lstSikyu.EndUpdate()
        End Try
    End Sub

    Private Sub GetShoteiRoudouKbn()
        Try
            ' Nothing is saved until the koyou kbn combo has supplied an ID.
            If selectKoyouKbnID = -1 Then Exit Sub
            Dim roudouKbn As String
            If optRoudouKbn1.Checked Then
                roudouKbn = "1"
            ElseIf optRoudouKbn2.Checked Then
                roudouKbn = "2"
            ElseIf optRoudouKbn3.Checked Then
                roudouKbn = "3"
            ElseIf optRoudouKbn4.Checked Then
                roudouKbn = "4"
            ElseIf optRoudouKbn5.Checked Then
                roudouKbn = "5"
            End If
            ' If no button is checked, roudouKbn stays Nothing and is written as Nothing. IDs
            ' outside 1 to 7 write nothing.
            Select Case selectKoyouKbnID
                Case 1
                    GetNkyKyuyoTankaData(0).NShoteiRoudouKbn = roudouKbn
                Case 2
                    GetNkyKyuyoTankaData(0).NShoteiRoudouKbn2 = roudouKbn
                Case 3
                    GetNkyKyuyoTankaData(0).NShoteiRoudouKbn3 = roudouKbn
                Case 4
                    GetNkyKyuyoTankaData(0).NShoteiRoudouKbn4 = roudouKbn
                Case 5
                    GetNkyKyuyoTankaData(0).NShoteiRoudouKbn5 = roudouKbn
                Case 6
                    GetNkyKyuyoTankaData(0).NShoteiRoudouKbn6 = roudouKbn
                Case 7
                    GetNkyKyuyoTankaData(0).NShoteiRoudouKbn7 = roudouKbn
            End Select
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "コンボアイテム設定"
    Private Sub SetKoyouKbnComboItems()
        ' Only types with a non-empty name are offered, in ascending ID order. Each item's Value
        ' holds the KoyouKbnID that the change handler reads.
        Dim nkyKoyouKbnRows As NkyKoyouKbnData.M_NkyKoyouKbnRow() = GetNkyKoyouKbnData.M_NkyKoyouKbn.Select("ISNULL(KoyouKbnName, '') <> ''", "KoyouKbnID ASC")
        For Each drKoyouKbnRow As NkyKoyouKbnData.M_NkyKoyouKbnRow In nkyKoyouKbnRows
            cboKoyouKbn.Items.Add(New GrapeCity.Win.Input.ComboItem(drKoyouKbnRow.KoyouKbnName))
            cboKoyouKbn.Items(cboKoyouKbn.Items.Count - 1).Value = drKoyouKbnRow.KoyouKbnID
        Next
        ' This assignment is what first sets selectKoyouKbnID, through the change handler.
        cboKoyouKbn.SelectedIndex = 0
    End Sub
#End Region

End Class
