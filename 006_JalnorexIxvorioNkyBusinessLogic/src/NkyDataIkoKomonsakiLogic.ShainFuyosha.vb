Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.DataAccess.DBAccessUtil
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits Jalnorex.Ixvorio.Framework.BusinessLogic.BusinessLogicBase

#Region " Fields "

#End Region

#Region " 社員配偶者作成 "

    ''' <summary>
    ''' 社員配偶者データを作成します。
    ''' </summary>
    Private Function CreateShainHaigusha(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShainHaigushaData
        ' Builds the spouse rows by taking every row that logic.CreateShainHaigusha returns for a
        ' fresh NkyShainHaigushaData. It fills each row from ShainRow(0) and KyuyoRow(0) and
        ' copies it into haiDs. The class field GensenFuyosu is raised along the way and is later
        ' added into the counts in CreateShainFuyoNinzu. This method never resets GensenFuyosu, so
        ' each returned row adds to whatever the field already holds.
        Dim haiDs As New NkyShainHaigushaData            'データセット
        Dim haiRow As NkyShainHaigushaData.M_NkyShainHaigushaRow 'データロウ
        Dim dUtil As New DateUtil
        Dim outDs As NkyShainHaigushaData
        Dim TekiyoNen As Date
        Dim i, wareki As Integer

        'ロジックへDB取得依頼[配偶者]
        outDs = logic.CreateShainHaigusha(usercontext, New NkyShainHaigushaData)

        Dim selectRows() As NkyShainHaigushaData.M_NkyShainHaigushaRow
        ' Select() with no filter returns every fetched row as an array, so the loop can edit rows
        ' by index. With zero rows, haiDs comes back empty and GensenFuyosu is unchanged.
        selectRows = outDs.M_NkyShainHaigusha.Select()

        ' Every returned row gets the same values, since all inputs come from ShainRow(0) and
        ' KyuyoRow(0).
        For i = 0 To selectRows.Length - 1
            haiRow = selectRows(i)
            ' Each row is tied to the management ID passed in, whatever value the fetched row
            ' held.
            haiRow.KanriID = kanriID

            '配偶者区分
            If KyuyoRow(0).HAIGU = "0" Then
                ' "0" is the only HAIGU value that means no spouse. Any other string, blank
                ' included, sets HaiKbn True and takes the name, birthday and deduction codes
                ' below.
                haiRow.HaiKbn = False
            Else
                haiRow.HaiKbn = True
            End If

            '配偶者名
            If KyuyoRow(0).HAIGU = "0" Then
                ' With no spouse the name is set to null rather than left as fetched.
                haiRow.SetHaiNameNull()
            Else
                haiRow.HaiName = ShainRow(0).HAIGU_NENCHO_NAME
            End If

            '生年月日
            If KyuyoRow(0).HAIGU <> "0" Then
                ' Only the four era letters map to codes 1 to 4. Any other letter leaves
                ' HaiBirthday unset.
                Select Case ShainRow(0).HAIGU_NENCHO_BURTH
                    Case "M"
                        wareki = DateUtil.EraNumber.Meiji
                    Case "T"
                        wareki = DateUtil.EraNumber.Taisho
                    Case "S"
                        wareki = DateUtil.EraNumber.Showa
                    Case "H"
                        wareki = DateUtil.EraNumber.Heisei
                    Case Else
                        wareki = 0
                End Select
                If wareki <> 0 Then
                    ' The three nested IsNumeric checks guard the Integer.Parse calls. A blank
                    ' year, month or day leaves HaiBirthday as fetched.
                    If IsNumeric(ShainRow(0).HAIGU_NENCHO_BURTHYEAR) Then
                        If IsNumeric(ShainRow(0).HAIGU_NENCHO_BURTHMONTH) Then
                            If IsNumeric(ShainRow(0).HAIGU_NENCHO_BURTHDAY) Then
                                ' The era code and the era-relative parts are passed as they
                                ' stand. For example, letter "S" with year "50", month "4" and day
                                ' "1" calls ToChristianEra2 with the Showa code, 50, 4 and 1.
                                TekiyoNen = dUtil.ToChristianEra2(usercontext, wareki, Integer.Parse(ShainRow(0).HAIGU_NENCHO_BURTHYEAR), Integer.Parse(ShainRow(0).HAIGU_NENCHO_BURTHMONTH), Integer.Parse(ShainRow(0).HAIGU_NENCHO_BURTHDAY))
                                ' A converted date of 1900/1/1 is not stored, so the birthday
                                ' stays unset.
                                If TekiyoNen.CompareTo(CDate("1900/1/1")) <> 0 Then
                                    haiRow.HaiBirthday = TekiyoNen
                                End If
                            End If
                        End If
                    End If
                End If

            End If

            '配偶者所得区分
            If KyuyoRow(0).HAIGU = "1" Or KyuyoRow(0).HAIGU = "3" Then
                ' HAIGU "1" and "3" both give the deduction, and each adds one to GensenFuyosu.
                haiRow.HaiKojoKbn = "1"
            Else
                ' Any HAIGU other than "1" or "3" gives "0" and adds nothing to GensenFuyosu.
                haiRow.HaiKojoKbn = "0"
            End If
            If haiRow.HaiKojoKbn <> "0" Then
                GensenFuyosu += 1
            End If

            '配偶者老人区分
            If KyuyoRow(0).HAIGU = "3" Then
                '3:老人　'1:同一生計配偶者
                haiRow.HaiRojinKbn = "1"
            Else
                ' Every HAIGU other than "3", including "0" for no spouse, gives "2".
                haiRow.HaiRojinKbn = "2"
            End If

            '配偶者老人控除対象区分
            If KyuyoRow(0).HAIGU = "3" Then
                ' HAIGU "3" decides alone. Otherwise a numeric age of 70 or more is needed, and a
                ' non-numeric age gives "0".
                haiRow.HaiRojinResultKbn = "1"
            ElseIf IsNumeric(ShainRow(0).HAIGU_NENCHO_NENREI) AndAlso Integer.Parse(ShainRow(0).HAIGU_NENCHO_NENREI) >= 70 Then
                ' This test does not look at HAIGU "0", so a row with no spouse can still get "1"
                ' when its age field holds 70 or more. For example, HAIGU "1" with age "72" gives
                ' "1", and with age "69" or a blank age gives "0".
                haiRow.HaiRojinResultKbn = "1"
            Else
                haiRow.HaiRojinResultKbn = "0"
            End If

            '配偶者障害者区分
            If KyuyoRow(0).HAISYOGAI = "1" Or KyuyoRow(0).HAISYOGAI = "2" Then
                ' The disability code depends only on HAISYOGAI and HAITOKUSYO, not on HAIGU, and
                ' HAISYOGAI is checked first. For example, HAISYOGAI "1" together with HAITOKUSYO
                ' "1" gives "1", not "3".
                haiRow.HaiShogaiKbn = "1"
            ElseIf KyuyoRow(0).HAITOKUSYO = "2" Then
                haiRow.HaiShogaiKbn = "2"
            ElseIf KyuyoRow(0).HAITOKUSYO = "1" Then
                haiRow.HaiShogaiKbn = "3"
            Else
                haiRow.HaiShogaiKbn = "0"
            End If
            If haiRow.HaiShogaiKbn <> "0" Then
                ' Because this count ignores HAIGU, HAIGU "0" with HAISYOGAI "2" still adds one to
                ' GensenFuyosu even though HaiKbn is False.
                GensenFuyosu += 1
            End If
            ' Code "3" adds a second count, so a deductible spouse with code "3" raises
            ' GensenFuyosu by 3 in total.
            If haiRow.HaiShogaiKbn = "3" Then
                GensenFuyosu += 1
            End If

            ' ImportRow copies the row into haiDs, so the edits above happen on rows that still
            ' belong to outDs.
            haiDs.M_NkyShainHaigusha.ImportRow(haiRow)
        Next

        ' Only the imported copies are returned, and outDs goes no further.
        Return haiDs
    End Function

#End Region

#Region " 社員扶養者作成 "

    ''' <summary>
    ''' 社員扶養者データを作成します。
    ''' </summary>
    Private Function CreateShainFuyosha(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShainFuyoshaData
        ' Builds the dependant rows. Each fetched row uses its FuyoID to pick one of six numbered
        ' slots in ShainRow(0), then takes its name, relation, birthday and codes from that slot
        ' before being copied into fuyoDs. Every named slot is also tallied into FuyoNinzuKari,
        ' and CreateShainFuyoNinzu compares those tallies with the legacy totals in KyuyoRow(0).
        Dim fuyoDs As New NkyShainFuyoshaData            'データセット
        Dim fuyoRow As NkyShainFuyoshaData.M_NkyShainFuyoshaRow 'データロウ
        Dim outDs As NkyShainFuyoshaData

        ' Every pass reassigns all the Y_ variables from the chosen slot, and Case Else blanks
        ' them, so no value carries over from one row to the next.
        Dim Y_jyumin As String                           '住民票
        Dim Y_jyumin2 As String                          '続柄
        Dim Y_Birth As String                            '生年月日
        Dim Y_BirthYear As String                        '生年月日年数
        Dim Y_BirthMonth As String                       '生年月日月数
        Dim Y_BirthDay As String                         '生年月日日数
        Dim Y_Nenrei As String                           '年齢
        Dim Y_Fuyo As String                             '扶養
        Dim Y_Dokyo As String                            '配偶所得-控除あり
        Dim Y_Shogai As String                           '障害

        ' Each branch of the result logic below sets Y_FuyoResult, so for a named row it always
        ' belongs to the current row.
        Dim Y_FuyoResult As String                       '扶養判定用
        Dim dUtil As New DateUtil
        Dim TekiyoNen As Date
        Dim index, wareki As Integer

        'クラスをリセット
        Me.FuyoNinzuKari.FuyoTotal = 0
        ' All eight counters are zeroed at the start of each call, so they describe only the rows
        ' of this call. CreateShainFuyoNinzu reads them as they stand after this call.
        Me.FuyoNinzuKari.TokuFuyo = 0
        Me.FuyoNinzuKari.RojinFuyo = 0
        Me.FuyoNinzuKari.RosinFuyo = 0
        Me.FuyoNinzuKari.RogaiFuyo = 0
        Me.FuyoNinzuKari.ShogaiTotal = 0
        Me.FuyoNinzuKari.TokuShogai = 0
        Me.FuyoNinzuKari.DokyoShogai = 0

        'ロジックへDB取得依頼
        outDs = logic.CreateShainFuyosha(usercontext, New NkyShainFuyoshaData)
        '配列に設定
        Dim selectRows() As NkyShainFuyoshaData.M_NkyShainFuyoshaRow
        ' With no fetched rows, fuyoDs comes back empty and every counter stays 0.
        selectRows = outDs.M_NkyShainFuyosha.Select()

        For index = 0 To selectRows.Length - 1
            fuyoRow = selectRows(index)
            ' FuyoID picks which numbered NENCHO slot of ShainRow(0) feeds this row.
            fuyoRow.KanriID = kanriID

            '続柄前の住民票名に当てるフィールド
            Select Case fuyoRow.FuyoID
                ' FuyoID 1 reads the NENCHO_...1 fields, 2 reads the ...2 fields, and so on up to
                ' 6.
                Case 1
                    Y_jyumin = ShainRow(0).NENCHO_NAME1
                    Y_jyumin2 = ShainRow(0).NENCHO_ZOKUNAME1
                    Y_Birth = ShainRow(0).NENCHO_BURTH1
                    Y_BirthYear = ShainRow(0).NENCHO_BURTHYEAR1
                    Y_BirthMonth = ShainRow(0).NENCHO_BURTHMONTH1
                    Y_BirthDay = ShainRow(0).NENCHO_BURTHDAY1
                    Y_Nenrei = ShainRow(0).NENCHO_NENREI1
                    Y_Fuyo = ShainRow(0).NENCHO_FUYO1
                    Y_Dokyo = ShainRow(0).NENCHO_DOKYO1
                    Y_Shogai = ShainRow(0).NENCHO_SYOGAI1
                Case 2
                    Y_jyumin = ShainRow(0).NENCHO_NAME2
                    Y_jyumin2 = ShainRow(0).NENCHO_ZOKUNAME2
                    Y_Birth = ShainRow(0).NENCHO_BURTH2
                    Y_BirthYear = ShainRow(0).NENCHO_BURTHYEAR2
                    Y_BirthMonth = ShainRow(0).NENCHO_BURTHMONTH2
                    Y_BirthDay = ShainRow(0).NENCHO_BURTHDAY2
                    Y_Nenrei = ShainRow(0).NENCHO_NENREI2
                    Y_Fuyo = ShainRow(0).NENCHO_FUYO2
                    Y_Dokyo = ShainRow(0).NENCHO_DOKYO2
                    Y_Shogai = ShainRow(0).NENCHO_SYOGAI2
                Case 3
                    Y_jyumin = ShainRow(0).NENCHO_NAME3
                    Y_jyumin2 = ShainRow(0).NENCHO_ZOKUNAME3
                    Y_Birth = ShainRow(0).NENCHO_BURTH3
                    Y_BirthYear = ShainRow(0).NENCHO_BURTHYEAR3
                    Y_BirthMonth = ShainRow(0).NENCHO_BURTHMONTH3
                    Y_BirthDay = ShainRow(0).NENCHO_BURTHDAY3
                    Y_Nenrei = ShainRow(0).NENCHO_NENREI3
                    Y_Fuyo = ShainRow(0).NENCHO_FUYO3
                    Y_Dokyo = ShainRow(0).NENCHO_DOKYO3
                    Y_Shogai = ShainRow(0).NENCHO_SYOGAI3
                Case 4
                    Y_jyumin = ShainRow(0).NENCHO_NAME4
                    Y_jyumin2 = ShainRow(0).NENCHO_ZOKUNAME4
                    Y_Birth = ShainRow(0).NENCHO_BURTH4
                    Y_BirthYear = ShainRow(0).NENCHO_BURTHYEAR4
                    Y_BirthMonth = ShainRow(0).NENCHO_BURTHMONTH4
                    Y_BirthDay = ShainRow(0).NENCHO_BURTHDAY4
                    Y_Nenrei = ShainRow(0).NENCHO_NENREI4
                    Y_Fuyo = ShainRow(0).NENCHO_FUYO4
                    Y_Dokyo = ShainRow(0).NENCHO_DOKYO4
                    Y_Shogai = ShainRow(0).NENCHO_SYOGAI4
                Case 5
                    Y_jyumin = ShainRow(0).NENCHO_NAME5
                    Y_jyumin2 = ShainRow(0).NENCHO_ZOKUNAME5
                    Y_Birth = ShainRow(0).NENCHO_BURTH5
                    Y_BirthYear = ShainRow(0).NENCHO_BURTHYEAR5
                    Y_BirthMonth = ShainRow(0).NENCHO_BURTHMONTH5
                    Y_BirthDay = ShainRow(0).NENCHO_BURTHDAY5
                    Y_Nenrei = ShainRow(0).NENCHO_NENREI5
                    Y_Fuyo = ShainRow(0).NENCHO_FUYO5
                    Y_Dokyo = ShainRow(0).NENCHO_DOKYO5
                    Y_Shogai = ShainRow(0).NENCHO_SYOGAI5
                Case 6
                    Y_jyumin = ShainRow(0).NENCHO_NAME6
                    Y_jyumin2 = ShainRow(0).NENCHO_ZOKUNAME6
                    Y_Birth = ShainRow(0).NENCHO_BURTH6
                    Y_BirthYear = ShainRow(0).NENCHO_BURTHYEAR6
                    Y_BirthMonth = ShainRow(0).NENCHO_BURTHMONTH6
                    Y_BirthDay = ShainRow(0).NENCHO_BURTHDAY6
                    Y_Nenrei = ShainRow(0).NENCHO_NENREI6
                    Y_Fuyo = ShainRow(0).NENCHO_FUYO6
                    Y_Dokyo = ShainRow(0).NENCHO_DOKYO6
                    Y_Shogai = ShainRow(0).NENCHO_SYOGAI6
                ' An ID outside 1 to 6 has no legacy slot. Its empty name skips every setting and
                ' count below, but the row is still imported with only KanriID set.
                Case Else
                    Y_jyumin = ""
                    Y_jyumin2 = ""
                    Y_Birth = ""
                    Y_BirthYear = ""
                    Y_BirthMonth = ""
                    Y_BirthDay = ""
                    Y_Nenrei = ""
                    Y_Fuyo = ""
                    Y_Dokyo = ""
                    Y_Shogai = ""
            End Select

            ' An empty name means the slot is unused. Such a row is imported but adds nothing to
            ' FuyoNinzuKari.
            If Y_jyumin <> "" Then

                ' FuyoTotal counts every named slot whatever its FuyoKbn or result, so a
                ' 10-year-old child still adds one here.
                Me.FuyoNinzuKari.FuyoTotal += 1

                fuyoRow.FuyoName = Y_jyumin

                fuyoRow.FuyoZokugara = Y_jyumin2	'続柄

                '扶養者生年月日
                Select Case Y_Birth
                    Case "M"
                        wareki = DateUtil.EraNumber.Meiji
                    Case "T"
                        wareki = DateUtil.EraNumber.Taisho
                    Case "S"
                        wareki = DateUtil.EraNumber.Showa
                    Case "H"
                        wareki = DateUtil.EraNumber.Heisei
                    Case Else
                        wareki = 0
                End Select

                ' All three parts must be numeric before conversion. Otherwise FuyoBirthday keeps
                ' its fetched value.
                If wareki <> 0 AndAlso IsNumeric(Y_BirthYear) AndAlso IsNumeric(Y_BirthMonth) AndAlso IsNumeric(Y_BirthDay) Then
                    ' This is the same conversion as for the spouse birthday. A result equal to
                    ' 1900/1/1 is not stored, and the fetched FuyoBirthday is kept.
                    TekiyoNen = dUtil.ToChristianEra2(usercontext, wareki, Integer.Parse(Y_BirthYear), Integer.Parse(Y_BirthMonth), Integer.Parse(Y_BirthDay))
                    If TekiyoNen.CompareTo(CDate("1900/1/1")) <> 0 Then
                        fuyoRow.FuyoBirthday = TekiyoNen
                    End If
                End If

                '扶養者区分
                If Y_Fuyo = "1" Then
                    ' Y_Fuyo maps "1" to "1", "3" to "2" and "4" to "3". Anything else, blank
                    ' included, gives "0" and sends the row to the age-based result below.
                    fuyoRow.FuyoKbn = "1"
                ElseIf Y_Fuyo = "3" Then
                    fuyoRow.FuyoKbn = "2"
                ElseIf Y_Fuyo = "4" Then
                    fuyoRow.FuyoKbn = "3"
                Else
                    fuyoRow.FuyoKbn = "0"
                End If

                '扶養者扶養判定区分
                '扶養区分1:所得者本人の配偶者なら判定結果は1
                '　　　　3:老人扶養人数の場合は、所得者本人や同一生計配偶者の
                '　　　　　父もしくは母ならば同一生計配偶者となるようなので　　　判定は2を入れる
                If Y_Fuyo = "1" Then
                    ' The three explicit Y_Fuyo codes set both the stored result and Y_FuyoResult
                    ' directly, so they skip the age check and the YEAR 23 override.
                    fuyoRow.FuyoResultKbn = "1"
                    Y_FuyoResult = fuyoRow.FuyoResultKbn
                ElseIf Y_Fuyo = "3" Then
                    fuyoRow.FuyoResultKbn = "2"
                    Y_FuyoResult = fuyoRow.FuyoResultKbn
                ElseIf Y_Fuyo = "4" Then
                    fuyoRow.FuyoResultKbn = "3"
                    Y_FuyoResult = fuyoRow.FuyoResultKbn
                Else

                    '扶養者扶養判定区分
                    If Not IsDBNull(fuyoRow.NFuyoBirthday) AndAlso Not IsNothing(fuyoRow.NFuyoBirthday) AndAlso IsNumeric(Y_Nenrei) Then
                        ' Both ends are inclusive, so ages 16 and 22 give "2".
                        If Integer.Parse(Y_Nenrei) >= 16 And Integer.Parse(Y_Nenrei) <= 22 Then
                            ' The age bands apply only when the row has a birthday through
                            ' NFuyoBirthday and the age is numeric. Without a birthday the result
                            ' is "1", even for age 80. For example, age "17" gives "2", "75" gives
                            ' "3", and "30" or "5" gives "1".
                            fuyoRow.FuyoResultKbn = "2"
                        ElseIf Integer.Parse(Y_Nenrei) >= 70 Then
                            fuyoRow.FuyoResultKbn = "3"
                        Else
                            fuyoRow.FuyoResultKbn = "1"
                        End If
                    Else
                        fuyoRow.FuyoResultKbn = "1"
                    End If

                    ' Y_FuyoResult is captured here, before the YEAR >= 23 override below, so the
                    ' counters at 386 use the older age bands. For example, a 17-year-old is
                    ' stored as "1" but still counted in TokuFuyo, and a 10-year-old is stored as
                    ' "4" but counted as "1".
                    Y_FuyoResult = fuyoRow.FuyoResultKbn

                    ' From YEAR 23 the bands are 0-15 → "4", 19-22 → "2", 70 and over → "3", and
                    ' everything else → "1", including 16-18 and negative ages.
                    If NullReplace.NInt(KaishaRow(0).YEAR) >= 23 Then
                        '(1) 納税者本人の配偶者以外の控除対象扶養親族である者については、次のように判定します。
                        'ア控除対象扶養親族の年齢が「０歳から１５歳」かつ「所得要件を満たしていない」場合                             → 「非該当」
                        'イ控除対象扶養親族の年齢が「１６歳から１８歳」又は「２３歳から６９歳」かつ「所得要件を満たしている」場合       →「一般の控除対象扶養親族」
                        'ウ控除対象扶養親族の年齢が「19歳から22歳」かつ「所得要件を満たしている」場合                                                          →「特定扶養親族」
                        'エ控除対象扶養親族の年齢が「70歳以上」かつ「所得要件を満たしている」場合                                                                →「老人扶養親族」
                        If Not IsDBNull(fuyoRow.NFuyoBirthday) AndAlso Not IsNothing(fuyoRow.NFuyoBirthday) AndAlso IsNumeric(Y_Nenrei) Then
                            ' The same birthday-and-age guard is repeated here, so a row that
                            ' failed it above gets "1" again. With YEAR 23 or later, age "8" gives
                            ' "4", "17" gives "1", "20" gives "2" and "71" gives "3".
                            Select Case NullReplace.NInt(Y_Nenrei)
                                Case 0 To 15
                                    fuyoRow.FuyoResultKbn = "4"
                                Case 19 To 22
                                    fuyoRow.FuyoResultKbn = "2"
                                Case Is >= 70
                                    fuyoRow.FuyoResultKbn = "3"
                                Case Else
                                    fuyoRow.FuyoResultKbn = "1"
                            End Select
                        Else
                            fuyoRow.FuyoResultKbn = "1"
                        End If
                    End If

                End If

                '扶養者配偶者所得控除対象区分
                If fuyoRow.FuyoResultKbn = "3" Then
                    ' The Dokyo codes shift up by one: "0" becomes "1", "1" becomes "2" and "2"
                    ' becomes "3". Any other Dokyo value leaves FuyoDokyoKbn as fetched.
                    If Y_Dokyo = "0" Then
                        fuyoRow.FuyoDokyoKbn = "1"
                    ElseIf Y_Dokyo = "1" Then
                        fuyoRow.FuyoDokyoKbn = "2"
                    ElseIf Y_Dokyo = "2" Then
                        fuyoRow.FuyoDokyoKbn = "3"
                    End If
                Else
                    ' Any result other than elderly clears the code to "0".
                    fuyoRow.FuyoDokyoKbn = "0"
                End If

                '扶養者障害者区分
                If Y_Shogai = "1" Then
                    ' Only "1", "2" and "3" are copied. Any other Y_Shogai leaves FuyoShogaiKbn as
                    ' fetched, and that fetched code still feeds the disability counters below.
                    fuyoRow.FuyoShogaiKbn = "1"
                ElseIf Y_Shogai = "2" Then
                    fuyoRow.FuyoShogaiKbn = "2"
                ElseIf Y_Shogai = "3" Then
                    fuyoRow.FuyoShogaiKbn = "3"
                End If

                '扶養判定結果区分が2(特定扶養)の場合
                If Y_FuyoResult = "2" Then
                    ' Y_Fuyo "3" also lands here without any age check. For example, a blank
                    ' Y_Fuyo with a birthday and age "20" raises TokuFuyo by one.
                    Me.FuyoNinzuKari.TokuFuyo += 1
                ElseIf Y_FuyoResult = "3" Then
                    '判定結果区分が3(老人)の場合

                    '老人人数をカウント
                    Me.FuyoNinzuKari.RojinFuyo += 1

                    ' Dokyo "3" adds to RojinFuyo but to neither RosinFuyo nor RogaiFuyo.
                    If fuyoRow.FuyoDokyoKbn = "1" Then
                        ' For example, Y_Fuyo "4" with Dokyo "0" gives result "3" and FuyoDokyoKbn
                        ' "1", so RojinFuyo and RosinFuyo each rise by one.
                        Me.FuyoNinzuKari.RosinFuyo += 1
                    ElseIf fuyoRow.FuyoDokyoKbn = "2" Then
                        Me.FuyoNinzuKari.RogaiFuyo += 1
                    End If
                End If

                '扶養者の障害区分
                Select Case fuyoRow.FuyoShogaiKbn
                    Case "1"
                        ' The counters nest. Code "3" adds to all three, "2" adds to ShogaiTotal
                        ' and TokuShogai, and "1" adds only to ShogaiTotal, so after each call
                        ' ShogaiTotal is at least TokuShogai and TokuShogai is at least
                        ' DokyoShogai.
                        Me.FuyoNinzuKari.ShogaiTotal += 1
                    Case "2"
                        Me.FuyoNinzuKari.ShogaiTotal += 1
                        Me.FuyoNinzuKari.TokuShogai += 1
                    Case "3"
                        Me.FuyoNinzuKari.ShogaiTotal += 1
                        Me.FuyoNinzuKari.TokuShogai += 1
                        Me.FuyoNinzuKari.DokyoShogai += 1
                End Select

            End If

            ' Every row is imported, named or not, so fuyoDs has as many rows as the fetch
            ' returned.
            fuyoDs.M_NkyShainFuyosha.ImportRow(fuyoRow)
        Next

        Return fuyoDs

    End Function

#End Region

#Region " 社員扶養人数作成 "

    ''' <summary>
    ''' 社員扶養人数データを作成します。
    ''' </summary>
    Private Function CreateShainFuyoNinzu(ByVal usercontext As NkyUserContextData, ByVal logic As NkyCreateShainLogic, ByVal ds As NkyDataIkoSelectData, ByVal kanriID As Integer, ByVal komonsakiDs As NkyCreateKomonsakiData, ByVal shainDs As NkyCreateShainData) As NkyShainFuyoNinzuData
        ' Builds the dependant-count rows mainly from the legacy totals in KyuyoRow(0). From YEAR
        ' 23, the under-16 count is taken from the stored dependant rows. The total and specific
        ' counts are replaced only when all eight FuyoNinzuKari counters from CreateShainFuyosha
        ' equal the legacy figures. Each row then gets Fuyosu and GensenFuyosu, both of which add
        ' the class field GensenFuyosu that CreateShainHaigusha raised.
        Dim fuyoninzuDs As New NkyShainFuyoNinzuData     'データセット
        Dim fuyoninzuRow As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow 'データロウ
        Dim outDs As NkyShainFuyoNinzuData
        Dim index As Integer              'DS添字検索用
        Dim NenshosuKbn As Boolean        '32年源泉改正

        ' The flag starts False and turns True only when all eight counts match.
        NenshosuKbn = False

        'HOM扶養者のデータ数
        '22/12/07　年少数を計算
        Dim Nenshosu As Integer
        '「項目名を含め１人でも入っていれば対象とする」と見直し　22/12/08
        Nenshosu = shainDs.NkyShainFuyoshaData.M_NkyShainFuyosha.Select("NOT (ISNULL(FuyoName,'') = '') AND FuyoResultKbn = '4'").Length

        '22/12/27　特定扶養集計方法変更
        '判定結果区分２特定扶養の人数を設定
        Dim iFutokuteiTotal As Integer
        ' This counts the stored result after any override, so it can differ from
        ' FuyoNinzuKari.TokuFuyo for ages 16 to 18.
        iFutokuteiTotal = shainDs.NkyShainFuyoshaData.M_NkyShainFuyosha.Select("NOT (ISNULL(FuyoName,'') = '') AND FuyoResultKbn = '2'").Length

        'HOMとKYUの人数が不一致なら源泉改正
        If FuyoNinzuKari.FuyoTotal = NullReplace.NInt(KyuyoRow(0).FUYO) AndAlso (FuyoNinzuKari.TokuFuyo = NullReplace.NInt(KyuyoRow(0).TOKUFU)) AndAlso (FuyoNinzuKari.RojinFuyo = NullReplace.NInt(KyuyoRow(0).ROZIN)) AndAlso (FuyoNinzuKari.RosinFuyo = NullReplace.NInt(KyuyoRow(0).RDOKYO1)) AndAlso (FuyoNinzuKari.RogaiFuyo = NullReplace.NInt(KyuyoRow(0).RDOKYO2)) AndAlso (FuyoNinzuKari.ShogaiTotal = NullReplace.NInt(KyuyoRow(0).SYOGAI)) AndAlso (FuyoNinzuKari.TokuShogai = NullReplace.NInt(KyuyoRow(0).TOKUSYO)) AndAlso (FuyoNinzuKari.DokyoShogai = NullReplace.NInt(KyuyoRow(0).TDOKYO)) Then
            ' For example, FuyoNinzuKari.FuyoTotal 3 against FUYO "3", with the other seven pairs
            ' equal too, sets the flag. A single mismatch, such as TokuFuyo 1 against TOKUFU "0",
            ' leaves it False.
            NenshosuKbn = True
        End If

        'ロジックへDB取得依頼[扶養者]
        outDs = logic.CreateShainFuyoNinzu(usercontext, New NkyShainFuyoNinzuData)

        Dim selectRows() As NkyShainFuyoNinzuData.M_NkyShainFuyoNinzuRow
        ' Every fetched row gets the same figures, since all inputs come from KyuyoRow(0), the
        ' counters and the class field.
        selectRows = outDs.M_NkyShainFuyoNinzu.Select()

        For index = 0 To selectRows.Length - 1
            fuyoninzuRow = selectRows(index)
            fuyoninzuRow.KanriID = kanriID

            ' Up to YEAR 22 the legacy totals are taken as they are and no under-16 count exists.
            If NullReplace.NInt(KaishaRow(0).YEAR) <= 22 Then
                '扶養総数
                fuyoninzuRow.FuyoTotal = NullReplace.NInt(KyuyoRow(0).FUYO)
                '年少者数
                fuyoninzuRow.Nenshosu = 0
                '特定扶養親族数
                fuyoninzuRow.FuyoTokuteisu = NullReplace.NInt(KyuyoRow(0).TOKUFU)
            Else
                '年少者数
                fuyoninzuRow.Nenshosu = Nenshosu
                ' For example, take YEAR 23, FUYO 3, two named rows with result "4" and matching
                ' counts. Then Nenshosu is 2, FuyoTotal is 3 − 2 = 1, and FuyoTokuteisu comes from
                ' iFutokuteiTotal. Without the match, FuyoTotal stays 3 while Nenshosu is still 2.
                If NenshosuKbn = True Then
                    '扶養総数
                    fuyoninzuRow.FuyoTotal = NullReplace.NInt(KyuyoRow(0).FUYO) - Nenshosu
                    fuyoninzuRow.FuyoTokuteisu = iFutokuteiTotal
                Else
                    fuyoninzuRow.FuyoTotal = NullReplace.NInt(KyuyoRow(0).FUYO)
                    fuyoninzuRow.FuyoTokuteisu = NullReplace.NInt(KyuyoRow(0).TOKUFU)
                End If
            End If

            '老人人数
            fuyoninzuRow.FuyoRojinsu = NullReplace.NInt(KyuyoRow(0).ROZIN)
            '老親人数
            fuyoninzuRow.FuyoRoshinsu = NullReplace.NInt(KyuyoRow(0).RDOKYO1)
            '老人人数(同居老親人数以外の老人扶養親族の数)
            fuyoninzuRow.FuyoRoshingaisu = NullReplace.NInt(KyuyoRow(0).RDOKYO2)
            '障害者人数総数
            fuyoninzuRow.FuyoShogaiTotal = NullReplace.NInt(KyuyoRow(0).SYOGAI)
            '特別障害者人数
            fuyoninzuRow.FuyoShogaiTokuSu = NullReplace.NInt(KyuyoRow(0).TOKUSYO)
            '同居特別障害者人数
            fuyoninzuRow.FuyoShogaiDotokuSu = NullReplace.NInt(KyuyoRow(0).TDOKYO)


            ' The stored NenshosuKbn is always False here, whatever the local flag holds.
            fuyoninzuRow.NenshosuKbn = False


            'HOMとKYUの人数が不一致なら源泉改正
            If NenshosuKbn = True Then
                ' All eight per-field flags take the same value: False when the counts matched and
                ' True when they did not.
                fuyoninzuRow.FuyoTotalKbn = False
                fuyoninzuRow.FuyoTokuteisuKbn = False
                fuyoninzuRow.FuyoRojinsuKbn = False
                fuyoninzuRow.FuyoRoshinsuKbn = False
                fuyoninzuRow.FuyoRoshingaisuKbn = False
                fuyoninzuRow.FuyoShogaiTotalKbn = False
                fuyoninzuRow.FuyoShogaiTokuSuKbn = False
                fuyoninzuRow.FuyoShogaiDotokuSuKbn = False
            Else
                fuyoninzuRow.FuyoTotalKbn = True
                fuyoninzuRow.FuyoTokuteisuKbn = True
                fuyoninzuRow.FuyoRojinsuKbn = True
                fuyoninzuRow.FuyoRoshinsuKbn = True
                fuyoninzuRow.FuyoRoshingaisuKbn = True
                fuyoninzuRow.FuyoShogaiTotalKbn = True
                fuyoninzuRow.FuyoShogaiTokuSuKbn = True
                fuyoninzuRow.FuyoShogaiDotokuSuKbn = True
            End If

            '計算
            '扶養人数
            fuyoninzuRow.Fuyosu = fuyoninzuRow.FuyoTotal + fuyoninzuRow.FuyoShogaiTotal + fuyoninzuRow.FuyoShogaiDotokuSu + GensenFuyosu
            ' Fuyosu above adds the class field GensenFuyosu, not the row column of the same name.
            ' For example, FuyoTotal 1, FuyoShogaiTotal 1, FuyoShogaiDotokuSu 0 and a field value
            ' of 1 give Fuyosu 3.
            fuyoninzuRow.FuyosuKbn = False

            '源泉に相当する数
            fuyoninzuRow.GensenFuyosu = fuyoninzuRow.FuyoTotal + fuyoninzuRow.FuyoShogaiTotal + fuyoninzuRow.FuyoShogaiDotokuSu + GensenFuyosu

            'HOM＜＞KYUの場合それを源泉に相当する数、に入れる
            fuyoninzuRow.GensenFuyosuKbn = False
            ' The legacy OTOFU figure replaces the computed count only for ZeigakuhyoKbn "2" and a
            ' numeric OTOFU. GensenFuyosuKbn then marks that the two disagreed.
            If ShainInfoRow(0).ZeigakuhyoKbn = "2" Then
                ' For example, a computed GensenFuyosu of 3 with ZeigakuhyoKbn "2" and OTOFU "2"
                ' stores 2 and sets the flag, while OTOFU "3" or "x" keeps 3 and leaves the flag
                ' False. Fuyosu keeps its computed value either way.
                If IsNumeric(KyuyoRow(0).OTOFU) Then
                    If fuyoninzuRow.GensenFuyosu <> Integer.Parse(KyuyoRow(0).OTOFU) Then
                        fuyoninzuRow.GensenFuyosu = Integer.Parse(KyuyoRow(0).OTOFU)
                        fuyoninzuRow.GensenFuyosuKbn = True
                    End If
                End If
            End If

            ' As in the other two methods, rows are edited while still in outDs and then copied
            ' into the returned dataset.
            fuyoninzuDs.M_NkyShainFuyoNinzu.ImportRow(fuyoninzuRow)
        Next

        Return fuyoninzuDs
    End Function

#End Region

End Class
