' Builds the list of selectable payroll and bonus items by appending rows to the "info" table of
' KyuyoI, in five groups: salary unit prices, salary payments, salary deductions, bonus payments
' and bonus deductions. Each group reads the in-use items of its own master table and, for each
' item, looks up sub-items 1 to 3 in M_NkyDataKoumoku, adding one row per sub-item found. Within a
' group, items that have an attribute code come first, ordered by that code, and the rest follow
' in display order. A running counter numbers the rows of each group and restarts for the next
' group. Rows are only appended, so the table ends up in the group order used here, after any rows
' it already held.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Common.Iko.Data
Imports GrapeCity.Win.Input
Imports System.Data.OleDb
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway

Partial Public Class frmNkyTextConvertPickupSetting
  Inherits Jalnorex.Ixvorio.Nky.UI.frmNkyBase

#Region "給与情報の設定"

  ''' <summary>
  ''' 給与情報の設定
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub kyuyoi_Load()
    '-----[ 2：マスタ設定 ］--------------------------
    Dim junjo As Integer = 1  '--順序

    ' First pass of the unit price group takes the kind '2' items that are flagged as in use and
    ' have an attribute code, sorted by that code. Their names carry no display-order number,
    ' unlike the second pass.
    For Each r As NkyKyuyoTankaData.M_NkyKyuyoTankaRow In _
      Me.NkyTextConvertResultData.NkyKyuyoTankaData.M_NkyKyuyoTanka.Select("KoumokuKbn='2' and KoumokuZokuseiCode IS NOT NULL and KoumokuUseFlg ", "KoumokuZokuseiCode ASC")

      ' Sub-item IDs are tried from 1 to 3, so one item's rows come out together in ascending
      ' sub-item order. An ID with no matching row is skipped and uses no counter number, so the
      ' numbering has no gaps.
      For i As Integer = 1 To 3
        ' A match needs the item's ID, data kind '12' for unit prices, and the current sub-item
        ' number. If several rows match, only the first one is used.
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='12' and DataSubKoumokuID = " & i.ToString())

        ' The new row stays detached until Rows.Add below. When there is no match it is never
        ' added, and the table is unchanged.
        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          ' The filter fixed DataSubKoumokuID to i, so this branch follows i. Sub-item 1 gives the
          ' plain label, 2 adds the calculation-type-code suffix and 3 adds the calculation-type
          ' suffix. In this pass the label is the group name, a space and the item name.
          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "給与単価" & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "給与単価" & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "給与単価" & " " & r.KoumokuName & "計算区分"
          End If

          ' Kjun takes the counter before it is incremented, so the first row added in a group
          ' gets 1.
          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          ' KCode joins the group prefix with the same counter value as Kjun. For example, the
          ' third row of this group gets Kjun 3 and KCode "②給単3". Each group restarts the counter,
          ' so Kjun values repeat across groups and only the KCode prefix tells them apart.
          dRow("KCode") = "②給単" & junjo
          junjo = junjo + 1
          ' Every row built in this method starts with KFlg "0".
          dRow("KFlg") = "0"
          ' The row is appended at the end, so output order matches the loop order: group, then
          ' pass, then master order, then sub-item.
          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next

    Next
    ' Second pass of the unit price group takes in-use items without an attribute code, ordered by
    ' HyojiJunjo. junjo is not reset before this pass, so these rows are numbered after the first
    ' pass's rows.
    For Each r As NkyKyuyoTankaData.M_NkyKyuyoTankaRow In _
      Me.NkyTextConvertResultData.NkyKyuyoTankaData.M_NkyKyuyoTanka.Select("KoumokuKbn='2' and KoumokuZokuseiCode IS NULL and KoumokuUseFlg ", "HyojiJunjo ASC")

      ' The sub-item lookup and the three name variants work the same way as in the first pass.
      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='12' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            ' The display order is padded to two digits and placed before the space. For example,
            ' HyojiJunjo 7 gives "給与単価07 " followed by the item name, and a value of 100 or more
            ' stays unpadded.
            dRow("KName") = "給与単価" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "給与単価" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "給与単価" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          ' This pass shares the prefix and the counter with the first pass. If the first pass
          ' added 4 rows, the first row here gets KCode "②給単5".
          dRow("KCode") = "②給単" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"
          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next

    Next

    ' The reset starts the salary payment group at 1, and the rows already added keep their
    ' numbers. If a master table yields no rows, its group adds nothing and the counter simply
    ' stays at 1.
    junjo = 1
    ' Salary payments are the kind '3' items of the salary payment master, matched against data
    ' kind '13' in the lookup below.
    For Each r As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow In _
      Me.NkyTextConvertResultData.NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select("KoumokuKbn='3' and KoumokuZokuseiCode IS NOT NULL and KoumokuUseFlg ", "KoumokuZokuseiCode ASC")

      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='13' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "給与支給" & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "給与支給" & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "給与支給" & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          ' Salary payment rows use the "②給支" prefix with this group's own count.
          dRow("KCode") = "②給支" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"

          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next

    Next
    ' Second pass for salary payments uses the same display-order naming and continued numbering
    ' as the unit price second pass.
    For Each r As NkyKyuyoShikyuData.M_NkyKyuyoShikyuRow In _
      Me.NkyTextConvertResultData.NkyKyuyoShikyuData.M_NkyKyuyoShikyu.Select("KoumokuKbn='3' and KoumokuZokuseiCode IS NULL and KoumokuUseFlg ", "HyojiJunjo ASC")

      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='13' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "給与支給" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "給与支給" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "給与支給" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          dRow("KCode") = "②給支" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"
          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next


    Next

    ' The salary deduction group starts its own numbering at 1.
    junjo = 1
    ' Deductions are the kind '4' items of the salary deduction master, matched against data kind
    ' '14'.
    For Each r As NkyKyuyoKojoData.M_NkyKyuyoKojoRow In _
      Me.NkyTextConvertResultData.NkyKyuyoKojoData.M_NkyKyuyoKojo.Select("KoumokuKbn='4' and KoumokuZokuseiCode IS NOT NULL and KoumokuUseFlg ", "KoumokuZokuseiCode ASC")

      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='14' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "給与控除" & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "給与控除" & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "給与控除" & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          ' Salary deduction rows use the "②給控" prefix.
          dRow("KCode") = "②給控" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"

          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next

    Next
    ' Second pass for salary deductions takes the items without an attribute code, continuing the
    ' group's count.
    For Each r As NkyKyuyoKojoData.M_NkyKyuyoKojoRow In _
              Me.NkyTextConvertResultData.NkyKyuyoKojoData.M_NkyKyuyoKojo.Select("KoumokuKbn='4' and KoumokuZokuseiCode IS NULL and KoumokuUseFlg ", "HyojiJunjo ASC")

      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='14' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "給与控除" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "給与控除" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "給与控除" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          dRow("KCode") = "②給控" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"
          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next

    Next


    ' Bonus payments restart at 1. They use the same item kind '3' as salary payments, but come
    ' from the bonus payment master and match data kind '23'. The table and the data kind are
    ' therefore what separate the two groups.
    junjo = 1
    For Each r As NkyShoyoShikyuData.M_NkyShoyoShikyuRow In _
      Me.NkyTextConvertResultData.NkyShoyoShikyuData.M_NkyShoyoShikyu.Select("KoumokuKbn='3' and KoumokuZokuseiCode IS NOT NULL and KoumokuUseFlg ", "KoumokuZokuseiCode ASC")

      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='23' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "賞与支給" & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "賞与支給" & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "賞与支給" & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          ' Bonus payment rows use the "②賞支" prefix.
          dRow("KCode") = "②賞支" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"
          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next

    Next
    ' Second pass for bonus payments, with padded display-order names.
    For Each r As NkyShoyoShikyuData.M_NkyShoyoShikyuRow In _
        Me.NkyTextConvertResultData.NkyShoyoShikyuData.M_NkyShoyoShikyu.Select("KoumokuKbn='3' and KoumokuZokuseiCode IS NULL and KoumokuUseFlg ", "HyojiJunjo ASC")

      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='23' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "賞与支給" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "賞与支給" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "賞与支給" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          dRow("KCode") = "②賞支" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"
          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next

    Next

    ' Bonus deductions restart at 1. They are the kind '4' items of the bonus deduction master,
    ' matched against data kind '24'.
    junjo = 1
    For Each r As NkyShoyoKojoData.M_NkyShoyoKojoRow In _
      Me.NkyTextConvertResultData.NkyShoyoKojoData.M_NkyShoyoKojo.Select("KoumokuKbn='4' and KoumokuZokuseiCode IS NOT NULL and KoumokuUseFlg ", "KoumokuZokuseiCode ASC")

      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='24' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "賞与控除" & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "賞与控除" & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "賞与控除" & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          ' Bonus deduction rows use the "②賞控" prefix.
          dRow("KCode") = "②賞控" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"
          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next


    Next
    ' This is the last second pass. When it finishes, the table holds all five groups in the order
    ' above, each numbered from 1.
    For Each r As NkyShoyoKojoData.M_NkyShoyoKojoRow In _
                Me.NkyTextConvertResultData.NkyShoyoKojoData.M_NkyShoyoKojo.Select("KoumokuKbn='4' and KoumokuZokuseiCode IS NULL and KoumokuUseFlg ", "HyojiJunjo ASC")

      For i As Integer = 1 To 3
        Dim dRowsTmp() As DataRow = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select( _
                "DataKoumokuID='" & r.KoumokuID & "'" & " and DataKoumokuKbn='24' and DataSubKoumokuID = " & i.ToString())

        Dim dRow As DataRow = KyuyoI.Tables("info").NewRow
        If dRowsTmp.Length > 0 Then

          If CStr(dRowsTmp(0)("DataSubKoumokuID")) = "1" Then
            dRow("KName") = "賞与控除" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "2" Then
            dRow("KName") = "賞与控除" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分コード"
          ElseIf CStr(dRowsTmp(0)("DataSubKoumokuID")) = "3" Then
            dRow("KName") = "賞与控除" & r.HyojiJunjo.ToString().PadLeft(2, "0"c) & " " & r.KoumokuName & "計算区分"
          End If

          dRow("Kjun") = junjo
          dRow("KKbn") = dRowsTmp(0)("DataKoumokuKbn")
          dRow("KID") = dRowsTmp(0)("DataKoumokuID")
          dRow("SubKID") = dRowsTmp(0)("DataSubKoumokuID")
          ' This pass shares the bonus deduction counter with the first pass, so its KCode values
          ' follow on from that pass's rows.
          dRow("KCode") = "②賞控" & junjo
          junjo = junjo + 1
          dRow("KFlg") = "0"
          KyuyoI.Tables("info").Rows.Add(dRow)

        End If

      Next

    Next

  End Sub


#End Region
End Class
