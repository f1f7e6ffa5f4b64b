' Nested helper classes of NkyShoyoCalcLogic carry the state for bonus calculation steps in public
' fields, which the caller must fill before calling any method. Row writers append typed values as
' new rows to the DataTable they hold. Condition classes and the Is…Target methods filter rows by
' checking validity against HanteiYmd through Owner.IsTekiyoRange. FuyosuChoseiCalculator lowers
' the dependant count on a group's calc row. ShoyoHokenryoCalculator works out one premium per
' calc row, appends it to ResultTable, and for HokenShubetsu 1 also fills
' calc.ShoyoMeisaiYobiFieldDecimal with the rounded share that comes from the added rate.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Nky.Data

Imports Jalnorex.Ixvorio.Framework.Library


Partial Public Class NkyShoyoCalcLogic
  Inherits BusinessLogicBase


  Partial Friend Class DensankiTokureiRowWriter
    ''' <summary>
    ''' Must be assigned before AddRow is called, because AddRow reaches the table through this
    ''' field.
    ''' </summary>
    Public ShoyoDensankiTokureiCalc As CNkyShoyoDensankiTokureiCalcData

    Public Sub AddRow(ByVal o As Object())
      ' DataRowCollection.Add(Object()) fills columns by position, so the array must follow the
      ' column order of C_NkyShoyoDensankiTokureiCalc.
      ShoyoDensankiTokureiCalc.C_NkyShoyoDensankiTokureiCalc.Rows.Add(o)
    End Sub
  End Class


  ''' <summary>
  ''' IsTarget checks a row against HanteiYmd through the owner's DataRow overload of IsTekiyoRange,
  ''' so HanteiYmd and Owner must both be set first; TekiyoRangeCondition2 to 6 have the same shape.
  ''' </summary>
  Friend Class TekiyoRangeCondition1
    Public HanteiYmd As String
    Public Owner As NkyShoyoCalcLogic

    Public Function IsTarget(ByVal r As DataRow) As Boolean
      Return Owner.IsTekiyoRange(HanteiYmd, r)
    End Function
  End Class


  Friend Class TekiyoRangeCondition2
    Public HanteiYmd As String
    Public Owner As NkyShoyoCalcLogic

    Public Function IsTarget(ByVal r As DataRow) As Boolean
      Return Owner.IsTekiyoRange(HanteiYmd, r)
    End Function
  End Class


  Friend Class TekiyoRangeCondition3
    Public HanteiYmd As String
    Public Owner As NkyShoyoCalcLogic

    Public Function IsTarget(ByVal r As DataRow) As Boolean
      Return Owner.IsTekiyoRange(HanteiYmd, r)
    End Function
  End Class


  Friend Class TekiyoRangeCondition4
    Public HanteiYmd As String
    Public Owner As NkyShoyoCalcLogic

    Public Function IsTarget(ByVal r As DataRow) As Boolean
      Return Owner.IsTekiyoRange(HanteiYmd, r)
    End Function
  End Class


  Friend Class KazeiTaishoRowWriter
    ''' <summary>
    ''' Must contain Tsuki, Kai, KanriID and KazeiTaisho columns, or the indexer assignments in
    ''' AddRow throw.
    ''' </summary>
    Public Table As DataTable

    Public Sub AddRow(ByVal r As TsukiKazeiTaisho(Of Integer, Integer, Integer, Decimal))
      ' NewRow takes the table's schema, but the row is not part of the table until Rows.Add
      ' appends it after EndEdit.
      Dim workRow As DataRow = Table.NewRow()
      workRow.BeginEdit()
      workRow("Tsuki") = r.Tsuki
      workRow("Kai") = r.Kai
      workRow("KanriID") = r.KanriID
      workRow("KazeiTaisho") = r.KazeiTaisho
      workRow.EndEdit()
      Table.Rows.Add(workRow)
    End Sub
  End Class


  Friend Class HikazeiTaishoRowWriter
    ''' <summary>
    ''' Same layout as KazeiTaishoRowWriter, except the value column is HikazeiTaisho.
    ''' </summary>
    Public Table As DataTable

    Public Sub AddRow(ByVal r As TsukiHikazeiTaisho(Of Integer, Integer, Integer, Decimal))
      Dim workRow As DataRow = Table.NewRow()
      workRow.BeginEdit()
      workRow("Tsuki") = r.Tsuki
      workRow("Kai") = r.Kai
      workRow("KanriID") = r.KanriID
      workRow("HikazeiTaisho") = r.HikazeiTaisho
      workRow.EndEdit()
      Table.Rows.Add(workRow)
    End Sub
  End Class


  Friend Class KoumokuSetteichiRowWriter1
    ''' <summary>
    ''' KoumokuSetteichiRowWriter1 to 3 write the same four columns, each into its own Table.
    ''' </summary>
    Public Table As DataTable

    Public Sub AddRow(ByVal r As TsukiKoumokuSetteichi(Of Integer, Integer, Integer, Decimal))
      Dim workRow As DataRow = Table.NewRow()
      workRow.BeginEdit()
      workRow("Tsuki") = r.Tsuki
      workRow("Kai") = r.Kai
      workRow("KanriID") = r.KanriID
      workRow("KoumokuSetteichi") = r.KoumokuSetteichi
      workRow.EndEdit()
      Table.Rows.Add(workRow)
    End Sub
  End Class


  Friend Class KoumokuSetteichiRowWriter2
    Public Table As DataTable

    Public Sub AddRow(ByVal r As TsukiKoumokuSetteichi(Of Integer, Integer, Integer, Decimal))
      Dim workRow As DataRow = Table.NewRow()
      workRow.BeginEdit()
      workRow("Tsuki") = r.Tsuki
      workRow("Kai") = r.Kai
      workRow("KanriID") = r.KanriID
      workRow("KoumokuSetteichi") = r.KoumokuSetteichi
      workRow.EndEdit()
      Table.Rows.Add(workRow)
    End Sub
  End Class


  Friend Class KoumokuSetteichiRowWriter3
    Public Table As DataTable

    Public Sub AddRow(ByVal r As TsukiKoumokuSetteichi(Of Integer, Integer, Integer, Decimal))
      Dim workRow As DataRow = Table.NewRow()
      workRow.BeginEdit()
      workRow("Tsuki") = r.Tsuki
      workRow("Kai") = r.Kai
      workRow("KanriID") = r.KanriID
      workRow("KoumokuSetteichi") = r.KoumokuSetteichi
      workRow.EndEdit()
      Table.Rows.Add(workRow)
    End Sub
  End Class


  Friend Class KazeiTaishoRowWriterPair
    ''' <summary>
    ''' Both tables need KanriID and KazeiTaisho columns; AddRow1 writes only to Table1 and AddRow2
    ''' only to Table2.
    ''' </summary>
    Public Table1 As DataTable
    Public Table2 As DataTable

    Public Sub AddRow1(ByVal o As KanriIDKazeiTaisho(Of Integer, Decimal))
      Dim workRow As DataRow = Table1.NewRow()
      workRow.BeginEdit()
      workRow("KanriID") = o.KanriID
      workRow("KazeiTaisho") = o.KazeiTaisho
      workRow.EndEdit()
      Table1.Rows.Add(workRow)
    End Sub

    Public Sub AddRow2(ByVal o As KanriIDKazeiTaisho(Of Integer, Decimal))
      Dim workRow As DataRow = Table2.NewRow()
      workRow.BeginEdit()
      workRow("KanriID") = o.KanriID
      workRow("KazeiTaisho") = o.KazeiTaisho
      workRow.EndEdit()
      Table2.Rows.Add(workRow)
    End Sub
  End Class


  Friend Class FuyosuChoseiCalculator
    Public KyuyoCalcLogic As NkyKyuyoCalcLogic
    Public HanteiYmd As String
    Public UserContextData As NkyUserContextData
    Public Owner As NkyShoyoCalcLogic

    ''' <summary>
    ''' 扶養人数の調整を行います。
    ''' </summary>
    Public Sub CalcFuyosuChosei(ByVal loopGroup As fn(Of Integer, Integer, Integer, IEnumerable(Of ur(Of NkyShoyoCalcData.T_NkyShoyoCalcRow, CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow, IEnumerable(Of NkyShainInfoData.M_NkyShainInfoRow), NkyShainInfoData.M_NkyShainInfoRow, IEnumerable(Of NkyShainHaigushaData.M_NkyShainHaigushaRow), NkyShainHaigushaData.M_NkyShainHaigushaRow _
                                       , IEnumerable(Of NkyShainFuyoshaData.M_NkyShainFuyoshaRow), NkyShainFuyoshaData.M_NkyShainFuyoshaRow))))

      Dim calc = loopGroup.Group.First.calc


      ' yyyyMMdd strings sort in date order, so plain string comparison picks the window. In the
      ' first window Fuyosu drops by one only when an adjustment is needed and NenTotalKazei is
      ' strictly above the threshold.
      If "20180101" <= HanteiYmd AndAlso HanteiYmd < "20200101" AndAlso
         calc.FuyosuChoseiNeedKbn AndAlso 11200000D < calc.NenTotalKazei Then

        ''該当扶養親族を１人減ずる
        calc.Fuyosu -= 1
        ' Marks that the reduction was made, so a later step can tell it apart from an unadjusted
        ' count.
        calc.FuyosuChoseiKbn = True

      ElseIf "20200101" <= HanteiYmd AndAlso calc.FuyosuChoseiNeedKbn Then
        Dim syotokuChoseOk = KyuyoCalcLogic.IsShotokuChoseiKojo(UserContextData, loopGroup.Group.First.shain, loopGroup.Group.First.haigusha, loopGroup.Group.First.gFuyosha)

        ' The empty branch is there so the code falls through. If the check passes and the total
        ' is above 11100000, the count is reduced. If the check passes at or below that value, or
        ' the total is at or below 10950000, the method returns unchanged. Otherwise, meaning the
        ' check failed and the total is above 10950000, the count is reduced. For example, a
        ' failed check with 11000000 reduces the count, and a passed check with the same total
        ' leaves it unchanged.
        If syotokuChoseOk AndAlso 11100000D < calc.NenTotalKazei Then
        ElseIf syotokuChoseOk OrElse 10950000D >= calc.NenTotalKazei Then
          Return
        End If

        ''該当扶養親族を１人減ずる
        calc.Fuyosu -= 1
        calc.FuyosuChoseiKbn = True

      End If

    End Sub

    Public Function IsShainTarget(ByVal r As NkyShainInfoData.M_NkyShainInfoRow) As Boolean
      ' Uses the IsTekiyoRange overload that takes explicit start and end dates, and the fuyosha
      ' and haigusha checks below do the same.
      Return Owner.IsTekiyoRange(HanteiYmd, r.StartYmd, r.EndYmd)
    End Function

    Public Function IsHaigushaTarget(ByVal r As NkyShainHaigushaData.M_NkyShainHaigushaRow) As Boolean
      Return Owner.IsTekiyoRange(HanteiYmd, r.StartYmd, r.EndYmd)
    End Function

    Public Function IsFuyoshaTarget(ByVal r As NkyShainFuyoshaData.M_NkyShainFuyoshaRow) As Boolean
      Return Owner.IsTekiyoRange(HanteiYmd, r.StartYmd, r.EndYmd)
    End Function
  End Class


  Friend Class TekiyoRangeCondition5
    Public HanteiYmd As String
    Public Owner As NkyShoyoCalcLogic

    Public Function IsTarget(ByVal r As DataRow) As Boolean
      Return Owner.IsTekiyoRange(HanteiYmd, r)
    End Function
  End Class


  Friend Class TekiyoRangeCondition6
    Public HanteiYmd As String
    Public Owner As NkyShoyoCalcLogic

    Public Function IsTarget(ByVal r As DataRow) As Boolean
      Return Owner.IsTekiyoRange(HanteiYmd, r)
    End Function
  End Class


  Friend Class ShoyoHokenryoCalculator
    Public CalcKojoTable As NkyShoyoCalcKojoData.T_NkyShoyoCalcKojoDataTable
    Public HokenShubetsu As Integer
    Public KoyoRyoritsu As Decimal
    Public KoyoRyoritsuKbn As Boolean
    Public RyoritsuTable As NkyRyoritsuData.M_NkyRyoritsuDataTable
    Public NenreiLevel As Integer
    Public NenreiTaishoKbn As Boolean
    Public ResultTable As DataTable
    Public KijunYmd As String
    Public Owner As NkyShoyoCalcLogic

    ''' <summary>
    ''' 賞与の保険料計算を行います。
    ''' </summary>
    Public Sub CalcHokenryo(ByVal r As CalcShahoCalc(Of NkyShoyoCalcData.T_NkyShoyoCalcRow, CNkyShoyoShahoCalcData.C_NkyShoyoShahoCalcRow))
      Dim hokenryo As Decimal = 0

      '支給月の月末日
      Dim getsumatsuYmd As String = New DateTime(r.calc.Shikyubi.Year, r.calc.Shikyubi.Month, 1).AddMonths(1).AddDays(-1).ToString("yyyyMMdd")
      '支給月の翌月初日
      Dim yokugetsuShoYmd As String = New DateTime(r.calc.Shikyubi.Year, r.calc.Shikyubi.Month, 1).AddMonths(1).ToString("yyyyMMdd")

      Dim ryoritsu As Decimal = r.shahoCalc.Ryoritsu
      Dim kasanRyoritsu As Decimal = 0

      ' Reads the rate of HokenShubetsu 8 that is in effect on the payment date, using the first
      ' matching row.
      Dim ryoritsuRow As DataRow = RyoritsuTable.Select("HokenShubetsu = 8 AND startYmd <= '" & r.calc.Shikyubi.ToString("yyyyMMdd") & "' AND EndYmd >= '" & r.calc.Shikyubi.ToString("yyyyMMdd") & "'")(0)
      If Not IsNothing(ryoritsuRow("Ryoritsu")) Then
        kasanRyoritsu = NullReplace.NDec(ryoritsuRow("Ryoritsu"))
      End If

      ' The added rate is merged into the working rate only for HokenShubetsu 1 and payment dates
      ' at or after the fixed cutoff. For all other types, ryoritsu stays as it is.
      If {1}.Contains(HokenShubetsu) AndAlso r.calc.Shikyubi.ToString("yyyyMMdd") >= "20260401" AndAlso kasanRyoritsu <> 0 Then
        ryoritsu += kasanRyoritsu
      End If

      ' The branches are checked in order and the first match wins, so the zero-premium exclusions
      ' must stay ahead of the rate branches.
      If Not r.shahoCalc.HihokenshaKbn Then
        hokenryo = 0
      ElseIf {"2", "3"}.Contains(r.shahoCalc.ShikakuShutokuKbn) Then
        hokenryo = 0
      ElseIf Owner.IsHokenShubetsuID1To4(HokenShubetsu) AndAlso Not r.shahoCalc.IsShikakuShutokuYmdNull() AndAlso r.shahoCalc.ShikakuShutokuYmd > getsumatsuYmd Then
        hokenryo = 0
      ElseIf Owner.IsHokenShubetsuID1To4(HokenShubetsu) AndAlso Not r.shahoCalc.IsShikakuSoshitsuYmdNull() AndAlso yokugetsuShoYmd > r.shahoCalc.ShikakuSoshitsuYmd Then
        hokenryo = 0
      ElseIf Owner.IsKoyohoken(HokenShubetsu) AndAlso Not r.shahoCalc.IsBirthdayNull() AndAlso r.shahoCalc.ShikakuSoshitsuYmd < "99999999" AndAlso
             r.calc.Shikyubi.ToString("MMdd") < "0401" AndAlso Owner.IsKoyoHokenryoMenjoZennen(r.shahoCalc.Birthday, KijunYmd) AndAlso r.calc.Shikyubi <= #3/31/2020# Then
        hokenryo = 0
      ElseIf Owner.IsKoyohoken(HokenShubetsu) AndAlso Not r.shahoCalc.IsBirthdayNull() AndAlso r.shahoCalc.ShikakuSoshitsuYmd < "99999999" AndAlso
             "0401" <= r.calc.Shikyubi.ToString("MMdd") AndAlso Owner.IsKoyoHokenryoMenjoTonen(r.shahoCalc.Birthday, KijunYmd) AndAlso r.calc.Shikyubi <= #3/31/2020# Then
        hokenryo = 0
      ElseIf Owner.IsKoyohoken(HokenShubetsu) AndAlso KoyoRyoritsuKbn Then
        ' When KoyoRyoritsuKbn is set, the separate KoyoRyoritsu replaces the row's rate. Wage
        ' totals are used without rounding to the thousand.
        hokenryo = r.calc.ChinginShukeiTaisho * KoyoRyoritsu / 1000D
      ElseIf Owner.IsKoyohoken(HokenShubetsu) Then
        hokenryo = r.calc.ChinginShukeiTaisho * ryoritsu / 1000D
      ElseIf 4 <= NenreiLevel AndAlso Not NenreiTaishoKbn Then
        hokenryo = 0
      ElseIf {1, 2}.Contains(HokenShubetsu) Then
        If r.shahoCalc.ShoyoJyogen = 0 OrElse r.calc.HoushuShukeiTaisho + r.shahoCalc.RuikeiHoushu <= r.shahoCalc.ShoyoJyogen Then
          ' Rounds down to the thousand, so 123,456 is charged as 123,000 × ryoritsu / 1000.
          hokenryo = Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.calc.HoushuShukeiTaisho, -3) * ryoritsu / 1000D
          If {1}.Contains(HokenShubetsu) AndAlso r.calc.Shikyubi.ToString("yyyyMMdd") >= "20260401" AndAlso kasanRyoritsu <> 0 Then
            r.calc.ShoyoMeisaiYobiFieldDecimal = Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.calc.HoushuShukeiTaisho, -3) * kasanRyoritsu / 1000D
          End If
        ElseIf r.shahoCalc.ShoyoJyogen < r.shahoCalc.RuikeiHoushu Then
          hokenryo = 0
        Else
          hokenryo = (r.shahoCalc.ShoyoJyogen - r.shahoCalc.RuikeiHoushu) * ryoritsu / 1000D
          If {1}.Contains(HokenShubetsu) AndAlso r.calc.Shikyubi.ToString("yyyyMMdd") >= "20260401" AndAlso kasanRyoritsu <> 0 Then
            r.calc.ShoyoMeisaiYobiFieldDecimal = (r.shahoCalc.ShoyoJyogen - r.shahoCalc.RuikeiHoushu) * kasanRyoritsu / 1000D
          End If
        End If
      ElseIf {3, 4}.Contains(HokenShubetsu) Then
        ' Charges the step in thousand-rounded cumulative pay. Once the cap is reached, the cap
        ' replaces the current total. For example, with cap 1,000,000 and previous 950,400 (which
        ' rounds to 950,000), the charge is 50,000 × ryoritsu / 1000, and it is clamped at 0 if
        ' the step is negative.
        If r.shahoCalc.ShoyoJyogen = 0 OrElse r.shahoCalc.RuikeiHoushu2 < r.shahoCalc.ShoyoJyogen Then
          hokenryo = (Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.shahoCalc.RuikeiHoushu2, -3) - Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.shahoCalc.ZenkaiRuikeiHoushu, -3)) * ryoritsu / 1000D
        Else
          Dim jogenHokenryo As Decimal = (Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.shahoCalc.ShoyoJyogen, -3) - Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.shahoCalc.ZenkaiRuikeiHoushu, -3)) * ryoritsu / 1000D
          If jogenHokenryo < 0 Then
            hokenryo = 0
          Else
            hokenryo = jogenHokenryo
          End If
        End If
      End If

      If {1}.Contains(HokenShubetsu) Then
        Dim koumokuSetteichiKbn As Boolean = False
        ' Finds this employee's deduction row of item kind 4 whose KoumokuID equals the insurance
        ' type, and uses the first match.
        Dim kojoRow As DataRow = CalcKojoTable.Select("KoumokuKbn = 4 And KoumokuID = " & HokenShubetsu & " And KanriID = " & r.calc.KanriID)(0)
        If Not IsNothing(kojoRow("KoumokuSetteichiKbn")) Then
          koumokuSetteichiKbn = NullReplace.NBool(kojoRow("KoumokuSetteichiKbn"))
        End If

        ' A deduction row with KoumokuSetteichiKbn set, a date before the cutoff, or no added rate
        ' clears the stored share to 0.
        If r.calc.Shikyubi.ToString("yyyyMMdd") >= "20260401" AndAlso kasanRyoritsu <> 0 AndAlso Not koumokuSetteichiKbn Then
          '端数処理
          Select Case r.shahoCalc.HasuShori
            Case "0"
              ' Taking 1234.5 as an example, "0" gives 1235 and "1" gives 1234. "2" rounds any
              ' fraction up. "3" rounds up only above .5, so 1234.5 gives 1234. Any other code
              ' leaves the value unrounded.
              r.calc.ShoyoMeisaiYobiFieldDecimal = System.Math.Round(r.calc.ShoyoMeisaiYobiFieldDecimal, MidpointRounding.AwayFromZero)
            Case "1"
              r.calc.ShoyoMeisaiYobiFieldDecimal = Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.calc.ShoyoMeisaiYobiFieldDecimal, 0)
            Case "2"
              r.calc.ShoyoMeisaiYobiFieldDecimal = Jalnorex.Ixvorio.Framework.Library.Math.RoundUp(r.calc.ShoyoMeisaiYobiFieldDecimal, 0)
            Case "3"
              If r.calc.ShoyoMeisaiYobiFieldDecimal - Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.calc.ShoyoMeisaiYobiFieldDecimal, 0) <= 0.5D Then
                r.calc.ShoyoMeisaiYobiFieldDecimal = Jalnorex.Ixvorio.Framework.Library.Math.RoundDown(r.calc.ShoyoMeisaiYobiFieldDecimal, 0)
              Else
                r.calc.ShoyoMeisaiYobiFieldDecimal = Jalnorex.Ixvorio.Framework.Library.Math.RoundUp(r.calc.ShoyoMeisaiYobiFieldDecimal, 0)
              End If
          End Select
        Else
          r.calc.ShoyoMeisaiYobiFieldDecimal = 0
        End If
      End If

      Dim workRow As DataRow = ResultTable.NewRow()
      workRow.BeginEdit()
      workRow("Tsuki") = r.calc.Tsuki
      workRow("Kai") = r.calc.Kai
      workRow("KanriID") = r.calc.KanriID
      ' The premium is stored without any fraction rounding, unlike ShoyoMeisaiYobiFieldDecimal.
      workRow("Hokenryo") = hokenryo
      workRow.EndEdit()
      ResultTable.Rows.Add(workRow)
    End Sub

    Public Function IsSameHokenShubetsu1(ByVal r As CNkyShoyoShahoCalcData.C_NkyShoyoShahoCalcRow) As Boolean
      Return r.HokenShubetsu = HokenShubetsu
    End Function

    Public Function IsSameHokenShubetsu2(ByVal r As CNkyShoyoShahoCalcData.C_NkyShoyoShahoCalcRow) As Boolean
      Return r.HokenShubetsu = HokenShubetsu
    End Function

    Public Function IsKojoSetteiTarget(ByVal g As vb(Of DataRow, Integer, Integer, Integer, CNkyShoyoCalcHanteiData.C_NkyShoyoCalcHanteiRow, IEnumerable(Of DataRow), DataRow, IEnumerable(Of CNkyShoyoShahoCalcData.C_NkyShoyoShahoCalcRow), CNkyShoyoShahoCalcData.C_NkyShoyoShahoCalcRow)) As Boolean
      ' Returns True only when KoumokuKbn is "4", KoumokuZokuseiCode matches the type, and
      ' KoumokuSetteichiKbn is false. The code to match is "006" for employment insurance, and
      ' otherwise the type padded to three digits, so 3 becomes "003".
      If Not "4".Equals(NullReplace.NStr(g.calcKojo("KoumokuKbn"))) OrElse
         Not If(Owner.IsKoyohoken(HokenShubetsu), "006", String.Format("{0:000}", HokenShubetsu)).Equals(NullReplace.NStr(g.calcKojo("KoumokuZokuseiCode"))) OrElse
         NullReplace.NBool(g.calcKojo("KoumokuSetteichiKbn")) Then
        Return False
      End If
      Return True
    End Function
  End Class


  Partial Friend Class vd
    Public ResultTable As DataTable
  End Class

End Class
