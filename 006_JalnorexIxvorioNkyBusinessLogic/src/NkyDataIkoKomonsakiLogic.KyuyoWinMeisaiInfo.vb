Option Strict On
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data.DataAccess
Imports Jalnorex.Ixvorio.Framework.Data.SqlClient
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Validation
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyDataIkoESKYMAST2Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyDataIkoESKYUYO2Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyDataIkoESSYOYO2Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyDataIkoESSYMAST2Data

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region "経理Mainデータ作成(2011年版)"

#Region "社員給与データ取得(合併プログラムより)"
    ''' <summary>
    ''' 社員給与データの取得
    ''' </summary>
    ''' <param name="usercontext"></param>
    ''' <param name="ds"></param>
    ''' <remarks></remarks>
    Private Sub GetKyuyoWinMeisaiInfo(ByVal usercontext As UserContextData, ByVal ds As NkyDataIkoSelectData, ByVal ShainCode As String)

        ' Runs the twelve monthly records first and then the five bonus rounds for one employee.
        ' Every lookup filters DataTables already loaded in ds with DataTable.Select, so no
        ' database call happens here. The DirectCast to typed row arrays depends on a typed
        ' table's Select returning an array of its own row type. Results go into class-level
        ' arrays indexed by month or round and by 1-based slot.
        Dim Wheres As String = _
            String.Format("JimushoID = '{0}' AND NaibuID = {1} AND SNO = '{2}'" _
                          , usercontext.JimushoID _
                          , usercontext.Komonsaki.NaibuID _
                          , ShainCode _
                          )

        ' kekkin is declared once for the whole method and reused in two places. It holds the
        ' non-taxable cap for allowances with KazeiKbn "2" and the cap for commuting pay. A
        ' TUKINKU value outside "1" to "8" sets the commuting cap to 0.
        Dim kekkin As Decimal


        '社員マスターのデータテーブル
        Dim DT2_tMastRows() As ESSYMAST2Row = _
            DirectCast(ds.NkyDataIkoESSYMAST2Data.ESSYMAST2.Select(Wheres), ESSYMAST2Row())

        '月間履歴マスターのデータテーブル
        Dim DT_tMastRows() As ESKYMAST2Row = _
            DirectCast(ds.NkyDataIkoESKYMAST2Data.ESKYMAST2.Select(Wheres), ESKYMAST2Row())

        '-------------------
        '１．月間毎ループ
        '-------------------
        For TsukiIdx As Integer = 1 To 12

            'データ存在フラグ初期化
            KyuyoMeisaiExistFlg(TsukiIdx) = False

            'セレクト文条件
            Dim Wheres1 As String = _
                String.Format("JimushoID = '{0}' AND NaibuID = {1} AND SNO = '{2}' AND Tsuki = {3}" _
                              , usercontext.JimushoID _
                              , usercontext.Komonsaki.NaibuID _
                              , ShainCode _
                              , TsukiIdx _
                              )

            'DBアクセス
            '給与毎月データテーブル用
            Dim DT_kyuyoRows() As ESKYUYO2Row = _
                DirectCast(ds.NkyDataIkoESKYUYO2Data.ESKYUYO2.Select(Wheres1), ESKYUYO2Row())

            '２．該当データがある場合
            If DT2_tMastRows.Length > 0 AndAlso DT_kyuyoRows.Length > 0 Then

                'データ取得後の処理
                KyuyoMeisaiExistFlg(TsukiIdx) = True

                '手当1～17、控除1～20
                Dim TeateKojo As String() = New String() {DT_kyuyoRows(0).TEATEKIN1, _
                                                          DT_kyuyoRows(0).TEATEKIN2, _
                                                          DT_kyuyoRows(0).TEATEKIN3, _
                                                          DT_kyuyoRows(0).TEATEKIN4, _
                                                          DT_kyuyoRows(0).TEATEKIN5, _
                                                          DT_kyuyoRows(0).TEATEKIN6, _
                                                          DT_kyuyoRows(0).TEATEKIN7, _
                                                          DT_kyuyoRows(0).TEATEKIN8, _
                                                          DT_kyuyoRows(0).TEATEKIN9, _
                                                          DT_kyuyoRows(0).TEATEKIN10, _
                                                          DT_kyuyoRows(0).TEATEKIN11, _
                                                          DT_kyuyoRows(0).TEATEKIN12, _
                                                          DT_kyuyoRows(0).TEATEKIN13, _
                                                          DT_kyuyoRows(0).TEATEKIN14, _
                                                          DT_kyuyoRows(0).TEATEKIN15, _
                                                          DT_kyuyoRows(0).TEATEKIN16, _
                                                          DT_kyuyoRows(0).TEATEKIN17, _
                                                          DT_kyuyoRows(0).KOJOKIN1, _
                                                          DT_kyuyoRows(0).KOJOKIN2, _
                                                          DT_kyuyoRows(0).KOJOKIN3, _
                                                          DT_kyuyoRows(0).KOJOKIN4, _
                                                          DT_kyuyoRows(0).KOJOKIN5, _
                                                          DT_kyuyoRows(0).KOJOKIN6, _
                                                          DT_kyuyoRows(0).KOJOKIN7, _
                                                          DT_kyuyoRows(0).KOJOKIN8, _
                                                          DT_kyuyoRows(0).KOJOKIN9, _
                                                          DT_kyuyoRows(0).KOJOKIN10, _
                                                          DT_kyuyoRows(0).KOJOKIN11, _
                                                          DT_kyuyoRows(0).KOJOKIN12, _
                                                          DT_kyuyoRows(0).KOJOKIN13, _
                                                          DT_kyuyoRows(0).KOJOKIN14, _
                                                          DT_kyuyoRows(0).KOJOKIN15, _
                                                          DT_kyuyoRows(0).KOJOKIN16, _
                                                          DT_kyuyoRows(0).KOJOKIN17, _
                                                          DT_kyuyoRows(0).KOJOKIN18, _
                                                          DT_kyuyoRows(0).KOJOKIN19, _
                                                          DT_kyuyoRows(0).KOJOKIN20 _
                                                          }
                '手当1～17、控除1～20（数量）
                Dim TeateKojoSuryo As String() = New String() {DT_kyuyoRows(0).TEATESURYO1, _
                                                               DT_kyuyoRows(0).TEATESURYO2, _
                                                               DT_kyuyoRows(0).TEATESURYO3, _
                                                               DT_kyuyoRows(0).TEATESURYO4, _
                                                               DT_kyuyoRows(0).TEATESURYO5, _
                                                               DT_kyuyoRows(0).TEATESURYO6, _
                                                               DT_kyuyoRows(0).TEATESURYO7, _
                                                               DT_kyuyoRows(0).TEATESURYO8, _
                                                               DT_kyuyoRows(0).TEATESURYO9, _
                                                               DT_kyuyoRows(0).TEATESURYO10, _
                                                               DT_kyuyoRows(0).TEATESURYO11, _
                                                               DT_kyuyoRows(0).TEATESURYO12, _
                                                               DT_kyuyoRows(0).TEATESURYO13, _
                                                               DT_kyuyoRows(0).TEATESURYO14, _
                                                               DT_kyuyoRows(0).TEATESURYO15, _
                                                               DT_kyuyoRows(0).TEATESURYO16, _
                                                               DT_kyuyoRows(0).TEATESURYO17, _
                                                               DT_kyuyoRows(0).KOJOSURYO1, _
                                                               DT_kyuyoRows(0).KOJOSURYO2, _
                                                               DT_kyuyoRows(0).KOJOSURYO3, _
                                                               DT_kyuyoRows(0).KOJOSURYO4, _
                                                               DT_kyuyoRows(0).KOJOSURYO5, _
                                                               DT_kyuyoRows(0).KOJOSURYO6, _
                                                               DT_kyuyoRows(0).KOJOSURYO7, _
                                                               DT_kyuyoRows(0).KOJOSURYO8, _
                                                               DT_kyuyoRows(0).KOJOSURYO9, _
                                                               DT_kyuyoRows(0).KOJOSURYO10, _
                                                               DT_kyuyoRows(0).KOJOSURYO11, _
                                                               DT_kyuyoRows(0).KOJOSURYO12, _
                                                               DT_kyuyoRows(0).KOJOSURYO13, _
                                                               DT_kyuyoRows(0).KOJOSURYO14, _
                                                               DT_kyuyoRows(0).KOJOSURYO15, _
                                                               DT_kyuyoRows(0).KOJOSURYO16, _
                                                               DT_kyuyoRows(0).KOJOSURYO17, _
                                                               DT_kyuyoRows(0).KOJOSURYO18, _
                                                               DT_kyuyoRows(0).KOJOSURYO19, _
                                                               DT_kyuyoRows(0).KOJOSURYO20 _
                                                               }

                '枠クリア
                For intIdx As Integer = 1 To 36
                    ' Only the layout ID and the two flags are reset. Names, set values, taxable
                    ' parts and KoteiHendouKbn keep what earlier writes left there. Slot layout
                    ' IDs are 101 to 136 for attendance and rates, 201 to 224 for payments, 301 to
                    ' 336 for deductions, and 401 to 402 for the others. This reset runs only for
                    ' months that have data; a month without data leaves its slots untouched.
                    KyuyoMeisaiKintai(TsukiIdx, intIdx).KoumokuLayoutID = intIdx + 100
                    ' Both flags are cleared to False so that a slot counts as used only if a
                    ' later step of this same month sets it again. The arrays are indexed by month
                    ' and slot but not by employee, so without this reset a flag left by an
                    ' earlier run for the same month would still mark the slot as used.
                    KyuyoMeisaiKintai(TsukiIdx, intIdx).KeisanShikiUseFlg = False
                    ' Attendance slots 8 and 13 to 24 are not touched by any later step of the
                    ' month. They end a data month with KoumokuUseFlg False but keep their old
                    ' names and values, so only the flag tells whether a slot holds this month's
                    ' data.
                    KyuyoMeisaiKintai(TsukiIdx, intIdx).KoumokuUseFlg = False
                Next
                ' The rate slots reuse layout IDs 101 to 136, the same numbers as the attendance
                ' slots. The two sets stay apart because they live in different arrays. Of these
                ' 36 slots, only 21 to 24 are filled later in the month.
                For intIdx As Integer = 1 To 36
                    KyuyoMeisaiTanka(TsukiIdx, intIdx).KoumokuLayoutID = intIdx + 100
                    KyuyoMeisaiTanka(TsukiIdx, intIdx).KeisanShikiUseFlg = False
                    KyuyoMeisaiTanka(TsukiIdx, intIdx).KoumokuUseFlg = False
                Next
                ' Payment slots run to 24, with layout IDs 201 to 224. Later steps fill slot 1,
                ' slots 2 to 17 from the allowance settings, and slots 18 to 23 as fixed items.
                ' Slot 24 is never filled, so it always ends a data month with both flags False.
                For intIdx As Integer = 1 To 24
                    KyuyoMeisaiShikyu(TsukiIdx, intIdx).KoumokuLayoutID = intIdx + 200
                    KyuyoMeisaiShikyu(TsukiIdx, intIdx).KeisanShikiUseFlg = False
                    KyuyoMeisaiShikyu(TsukiIdx, intIdx).KoumokuUseFlg = False
                Next
                ' Deduction slots get layout IDs 301 to 336. Later steps fill slots 1 to 6, 8 and
                ' 9 as fixed items and slots 10 to 29 from the deduction settings. Slot 7 and
                ' slots 30 to 36 stay cleared.
                For intIdx As Integer = 1 To 36
                    KyuyoMeisaiKojo(TsukiIdx, intIdx).KoumokuLayoutID = intIdx + 300
                    KyuyoMeisaiKojo(TsukiIdx, intIdx).KeisanShikiUseFlg = False
                    KyuyoMeisaiKojo(TsukiIdx, intIdx).KoumokuUseFlg = False
                Next
                ' Both other slots, layout IDs 401 and 402, are filled again unconditionally at
                ' the end of the month. After a data month, both therefore always have
                ' KoumokuUseFlg True.
                For intIdx As Integer = 1 To 2
                    KyuyoMeisaiSonota(TsukiIdx, intIdx).KoumokuLayoutID = intIdx + 400
                    KyuyoMeisaiSonota(TsukiIdx, intIdx).KeisanShikiUseFlg = False
                    KyuyoMeisaiSonota(TsukiIdx, intIdx).KoumokuUseFlg = False
                Next

                '残業名称
                Dim ZanName() As String = New String(4) {}
                ' In Visual Basic a Nothing string compares equal to "", so a missing company name
                ' also falls back to the default label. Only KaishaRow(0) is read. The four names
                ' are reused for the overtime hours, rates and pay slots.
                If KaishaRow(0).ZANNAME1 <> "" Then
                    ' ZanName(0) becomes the name of attendance slot 9, rate slot 21 and payment
                    ' slot 18, so one company setting names all three.
                    ZanName(0) = KaishaRow(0).ZANNAME1
                Else
                    ' No step in this method changes KaishaRow, so the names are rebuilt the same
                    ' way for every data month. A fallback label therefore applies to all twelve
                    ' months alike.
                    ZanName(0) = "平日普通"
                End If
                ' ZanName(1) names attendance slot 10, rate slot 22 and payment slot 19.
                If KaishaRow(0).ZANNAME2 <> "" Then
                    ZanName(1) = KaishaRow(0).ZANNAME2
                Else
                    ZanName(1) = "平日深夜"
                End If
                ' ZanName(2) names attendance slot 11, rate slot 23 and payment slot 20.
                If KaishaRow(0).ZANNAME3 <> "" Then
                    ZanName(2) = KaishaRow(0).ZANNAME3
                Else
                    ZanName(2) = "休日普通"
                End If
                ' ZanName(3) names attendance slot 12, rate slot 24 and payment slot 21. In each
                ' group, the slot is the group's first overtime slot plus the ZanName index.
                ' Reordering these labels therefore moves names in all three groups at once.
                If KaishaRow(0).ZANNAME4 <> "" Then
                    ZanName(3) = KaishaRow(0).ZANNAME4
                Else
                    ZanName(3) = "休日深夜"
                End If

                '残業割増は基本給より取得
                For index As Integer = 1 To 36

                    ' Slots 25 to 36 map to KyuyoBuai(0) through KyuyoBuai(11), so slot =
                    ' KyuyoBuai index + 25. These slots are disjoint from the fixed cases 1 to 7
                    ' and 9 to 12 below. Slots 8 and 13 to 24 are never filled here and keep the
                    ' cleared flags.
                    If index >= 24 + 1 AndAlso index <= 24 + 12 Then

                        ' Slot 25 consults KyuyoBuai(0), and slot 36 consults KyuyoBuai(11). When
                        ' the setting is not in use, the slot keeps the False flags from the
                        ' clearing step. Its kind, ID, name and value are left as they were.
                        If KyuyoBuai(index - 25).KoumokuUseFlg = True Then
                            ' Kind and ID are taken from KintaiKoumokuKbn and KintaiKoumokuID. The
                            ' value is found through the separate KyuyoWinKoumokuKbn and
                            ' KyuyoWinKoumokuID pair. Nothing here checks that the two pairs
                            ' agree.
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = KyuyoBuai(index - 25).KintaiKoumokuKbn
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = KyuyoBuai(index - 25).KintaiKoumokuID
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = KyuyoBuai(index - 25).KoumokuName

                            ' For Kbn "3", ID 5 reads TeateKojoSuryo(4), which is TEATESURYO5, and
                            ' ID 17 reads index 16, TEATESURYO17. TeateKojoSuryo holds 37 entries,
                            ' 0 to 36. An ID that points outside them, such as 0 giving index -1,
                            ' throws IndexOutOfRangeException.
                            If KyuyoBuai(index - 25).KyuyoWinKoumokuKbn = "3" Then
                                ' Kbn "3" reads an allowance quantity at column ID - 1, and Kbn
                                ' "4" reads a deduction quantity at column ID + 16. The value is
                                ' divided by 100, so "750" becomes 7.5. Any other Kbn leaves the
                                ' set value as it was, but both flags are still set to True. A
                                ' non-numeric quantity makes Decimal.Parse throw.
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = CStr(Decimal.Parse(TeateKojoSuryo(KyuyoBuai(index - 25).KyuyoWinKoumokuID - 1)) / 100)
                            ElseIf KyuyoBuai(index - 25).KyuyoWinKoumokuKbn = "4" Then
                                ' For Kbn "4", ID 1 reads index 17, which is KOJOSURYO1, and ID 20
                                ' reads index 36, KOJOSURYO20. An ID of 21 or more would reach
                                ' index 37 and throw.
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = CStr(Decimal.Parse(TeateKojoSuryo(KyuyoBuai(index - 25).KyuyoWinKoumokuID + 16)) / 100)
                            End If

                            KyuyoMeisaiKintai(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        End If
                    End If


                    ' Adding 100 makes each case match the slot's layout ID; this is the same as
                    ' matching the index itself. Cases 8 and 13 upward are not handled here.
                    Select Case index + 100
                        ' Every fixed attendance case reads only DT_kyuyoRows(0). If the filter
                        ' matches more than one row for the month, the others are ignored. None of
                        ' the fixed cases 1 to 12 sets KeisanShikiUseFlg, so these slots keep the
                        ' False value from the clearing step.
                        Case 1 + 100
                            '１．「労働日数」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "1"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 1
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = "労働日数"
                            ' The working-day field is copied as text without parsing, so its
                            ' content is not checked here. The same holds for the attendance-day
                            ' field in the next case.
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).RODODAY
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 2 + 100
                            '２．「出勤日数」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "1"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 2
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = "出勤日数"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).SYUKKIN
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 3 + 100
                            '３．「出勤時間」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "1"
                            ' KYUYOKU "1" or "2" turns slot 3 into an absence item with ID 9 and
                            ' the KEKKINHI value. KYUYOKU "3" makes it attendance hours with ID 3.
                            ' Any other value sets only the category and the use flag.
                            If DT_tMastRows.Length > 0 AndAlso (DT_tMastRows(0).KYUYOKU = "1" OrElse DT_tMastRows(0).KYUYOKU = "2") Then
                                ' In this branch KEKKINHI is copied raw, even when the company's
                                ' ZAN is "1". Only the attendance-hours branch below goes through
                                ' the minute conversion.
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 9
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = "欠勤"
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KEKKINHI
                            ElseIf DT_tMastRows.Length > 0 AndAlso DT_tMastRows(0).KYUYOKU = "3" Then
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 3
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = "出勤時間"
                                ' When the company's ZAN is "1", the hours go through
                                ' ConvertTimeToMinute before being stored. Otherwise the raw text
                                ' is copied. The same rule applies to every time value in this
                                ' loop.
                                If KaishaRow(0).ZAN = "1" Then
                                    ' NDec turns the text into a Decimal, ConvertTimeToMinute
                                    ' converts it, and NStr turns the result back into text. The
                                    ' slot therefore holds text in both branches.
                                    KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = _
                                        NStr(ConvertTimeToMinute(NDec(DT_kyuyoRows(0).SYUKKINTOKI)))
                                Else
                                    KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).SYUKKINTOKI
                                End If
                            End If
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 4 + 100
                            '４．「不就労」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "1"
                            ' Slot 4 carries item ID 10 under kind "1". Slot number and item ID
                            ' are not the same thing, even among the fixed slots.
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 10
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = "不就労"
                            ' The ZAN test reads the same company row in every month, so one
                            ' setting decides the time format for all twelve months.
                            If KaishaRow(0).ZAN = "1" Then
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = _
                                    NStr(ConvertTimeToMinute(NDec(DT_kyuyoRows(0).FUSYUROTIME)))
                            Else
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).FUSYUROTIME
                            End If
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 5 + 100
                            '５．「前月有休残」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "6"
                            ' Slots 5 to 7 form kind "6", with IDs 1, 3 and 5, leaving gaps
                            ' between the IDs. Their values are copied raw and never go through
                            ' the minute conversion, even when ZAN is "1".
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 1
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = "前月有休残"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).YUKYU
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 6 + 100
                            '６．「当月消化」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "6"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 3
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = "当月消化"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).YUKYUSYOU
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 7 + 100
                            '７．「当月有休残」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "6"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 5
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = "当月有休残"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).YUKYUZAN
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        ' Slot 8 has no case, so after clearing it stays unused. Slots 9 to 12
                        ' take IDs 4 to 7, ZanName(0) to ZanName(3), and the HFZANGYO, HSZANGYO,
                        ' KFZANGYO and KSZANGYO fields, in that order.
                        Case 9 + 100
                            '９．～１２．「残業時間」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "1"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 4
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = ZanName(0)
                            ' With ZAN "1", the text in HFZANGYO goes through NDec,
                            ' ConvertTimeToMinute and NStr. With any other ZAN, including an empty
                            ' one, the text is stored as it is.
                            If KaishaRow(0).ZAN = "1" Then
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = _
                                    NStr(ConvertTimeToMinute(NDec(DT_kyuyoRows(0).HFZANGYO)))
                            Else
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).HFZANGYO
                            End If
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 10 + 100
                            '９．～１２．「残業時間」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "1"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 5
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = ZanName(1)
                            If KaishaRow(0).ZAN = "1" Then
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = _
                                    NStr(ConvertTimeToMinute(NDec(DT_kyuyoRows(0).HSZANGYO)))
                            Else
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).HSZANGYO
                            End If
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 11 + 100
                            '９．～１２．「残業時間」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "1"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 6
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = ZanName(2)
                            If KaishaRow(0).ZAN = "1" Then
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = _
                                    NStr(ConvertTimeToMinute(NDec(DT_kyuyoRows(0).KFZANGYO)))
                            Else
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KFZANGYO
                            End If
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                        Case 12 + 100
                            '９．～１２．「残業時間」
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuKbn = "1"
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuID = 7
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuName = ZanName(3)
                            If KaishaRow(0).ZAN = "1" Then
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = _
                                    NStr(ConvertTimeToMinute(NDec(DT_kyuyoRows(0).KSZANGYO)))
                            Else
                                KyuyoMeisaiKintai(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KSZANGYO
                            End If
                            KyuyoMeisaiKintai(TsukiIdx, index).KoumokuUseFlg = True
                    End Select

                Next

                '基本給マスターより取得
                For index As Integer = 1 To 36
                    ' The four overtime rates come from the month row's TIMEOUT2 fields and use
                    ' the same labels as the overtime hours.
                    Select Case index + 100
                        ' Rate IDs 3 to 6 under kind "2" differ from the hour IDs 4 to 7 used for
                        ' the same four overtime groups. The slot or the name links the two
                        ' groups, not the ID. Unlike the fixed attendance slots, these slots set
                        ' KeisanShikiUseFlg to True.
                        Case 21 + 100
                            '２１～２４．「残業単価」
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuKbn = "2"
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuID = 3
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuName = ZanName(0)
                            ' HFTIMEOUT2 is stored as text without parsing. The time-format switch
                            ' on ZAN is not applied to any of the four rates.
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).HFTIMEOUT2
                            KyuyoMeisaiTanka(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuUseFlg = True
                        Case 22 + 100
                            '２１～２４．「残業単価」
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuKbn = "2"
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuID = 4
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuName = ZanName(1)
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).HSTIMEOUT2
                            KyuyoMeisaiTanka(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuUseFlg = True
                        Case 23 + 100
                            '２１～２４．「残業単価」
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuKbn = "2"
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuID = 5
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuName = ZanName(2)
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KFTIMEOUT2
                            KyuyoMeisaiTanka(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuUseFlg = True
                        Case 24 + 100
                            '２１～２４．「残業単価」
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuKbn = "2"
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuID = 6
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuName = ZanName(3)
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KSTIMEOUT2
                            KyuyoMeisaiTanka(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiTanka(TsukiIdx, index).KoumokuUseFlg = True
                    End Select
                Next

                '項目３３．「固定給」項目値初期化
                KyuyoMeisaiKoteikyu(TsukiIdx) = 0

                ' The fixed-pay total was reset to 0 just before this loop. Each iteration ends by
                ' adding the slot it has just written, so the month's total is built from this
                ' month's writes. Within one iteration, the allowance block runs before the fixed
                ' Select Case, and the two never write the same index.
                For index As Integer = 1 To 24
                    ' Slots 2 to 17 map to KyuyoTeate(0) through KyuyoTeate(15), so slot =
                    ' KyuyoTeate index + 2. They never overlap the fixed slots 1 and 18 to 23
                    ' handled below.
                    If index >= 1 + 1 AndAlso index <= 16 + 1 Then
                        '１～１７．各手当(１．基本給  １７．未使用）
                        If KyuyoTeate(index - 2).KoumokuUseFlg = True Then
                            ' Kind and ID come from the setting's ShikyuKoumokuKbn and
                            ' ShikyuKoumokuID. The amount comes from the column chosen by
                            ' KyuyoWinKoumokuID.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuKbn = KyuyoTeate(index - 2).ShikyuKoumokuKbn
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuID = KyuyoTeate(index - 2).ShikyuKoumokuID
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuName = KyuyoTeate(index - 2).KoumokuName

                            Dim Shikyu As Decimal
                            ' Both branches take the same amount from allowance column ID - 1.
                            ' BuaiKbn only decides KeisanShikiUseFlg. A non-numeric amount makes
                            ' Decimal.Parse throw.
                            If KyuyoTeate(index - 2).BuaiKbn = "1" Then
                                '数量×単価（手当）
                                Shikyu = Decimal.Parse(TeateKojo(KyuyoTeate(index - 2).KyuyoWinKoumokuID - 1))
                                KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = True
                            Else
                                '単価（手当）
                                Shikyu = Decimal.Parse(TeateKojo(KyuyoTeate(index - 2).KyuyoWinKoumokuID - 1))
                                KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = False
                            End If

                            '半月手当
                            If KyuyoTeateFrom(0).KoumokuUseFlg = True Then
                                ' This applies when KyuyoTeateFrom(0) is in use and
                                ' KyuyoTeateTo(0) names this allowance. In that case the amount of
                                ' the From column is added to this one. For example, 10000 plus
                                ' 5000 stores 15000, and the sum also drives the taxable split
                                ' below.
                                If KyuyoTeateTo(0).KyuyoWinKoumokuID = KyuyoTeate(index - 2).KyuyoWinKoumokuID Then
                                    ' The From column is parsed only when the match holds, and it
                                    ' must then be numeric or Decimal.Parse throws. The match
                                    ' compares KyuyoWinKoumokuID values, so every setting that
                                    ' points at the To column receives the addition.
                                    Shikyu = Shikyu + Decimal.Parse(TeateKojo(KyuyoTeateFrom(0).KyuyoWinKoumokuID - 1))
                                End If
                            End If

                            ' The stored amount is CStr of a Decimal, so it is written in the
                            ' current culture's number format.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi = CStr(Shikyu)

                            '変動区分
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = KyuyoTeate(index - 2).KoteiHendouKbn

                            '賃金集計区分
                            KyuyoMeisaiShikyu(TsukiIdx, index).ChinginShukeiKbn = KyuyoTeate(index - 2).KoyouKbn
                            '報酬集計区分
                            KyuyoMeisaiShikyu(TsukiIdx, index).HoushuShukeiKbn = KyuyoTeate(index - 2).HoushuShukeiKbn

                            ' The taxable and non-taxable parts always add up to the amount. A
                            ' KazeiKbn other than "0", "1" or "2" writes neither part, so both
                            ' keep their earlier values.
                            If KyuyoTeate(index - 2).KazeiKbn = "0" Then
                                ' With KazeiKbn "0", an amount of 10000 gives a taxable part of
                                ' "10000" and a non-taxable part of "0".
                                KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = CStr(Shikyu)
                                KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = "0"

                            ElseIf KyuyoTeate(index - 2).KazeiKbn = "1" Then
                                ' With KazeiKbn "1", the same 10000 is wholly non-taxable: "0"
                                ' taxable and "10000" non-taxable.
                                KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = "0"
                                KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = CStr(Shikyu)

                            ElseIf KyuyoTeate(index - 2).KazeiKbn = "2" Then
                                ' For KazeiKbn "2", the non-taxable cap is the item's quantity
                                ' times 4000, divided by 100. For example, quantity "150" gives a
                                ' cap of 6000. An amount of 10000 then splits into 4000 taxable
                                ' and 6000 non-taxable. An amount of 5000 falls below the cap and
                                ' is wholly non-taxable.
                                kekkin = (Decimal.Parse(TeateKojoSuryo(KyuyoTeate(index - 2).KyuyoWinKoumokuID - 1)) * 4000) / 100

                                ' The comparison uses >=, so an amount equal to the cap, say 6000
                                ' against 6000, takes this branch. It stores 0 taxable and 6000
                                ' non-taxable, the same split the other branch would give. A
                                ' quantity of 0 gives a cap of 0, which makes the whole amount
                                ' taxable.
                                If Shikyu >= kekkin Then
                                    KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = CStr(Shikyu - kekkin)
                                    KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = CStr(kekkin)
                                Else
                                    KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = "0"
                                    KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = CStr(Shikyu)
                                End If
                            End If

                            ' The flag copied here is always True, since this branch runs only
                            ' when it is.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuUseFlg = KyuyoTeate(index - 2).KoumokuUseFlg
                        End If

                    End If

                    ' The fixed payment cases cover slot 1 and slots 18 to 23. They run in the
                    ' same iteration as the allowance block but never share an index with it, so
                    ' neither overwrites the other. Slot 24 matches no case.
                    Select Case index + 200
                        ' Base salary is fixed pay (KoteiHendouKbn "0") and is fully taxable. It
                        ' therefore counts toward the fixed-pay total below.
                        Case 1 + 200
                            '１．基本給 
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuKbn = "3"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuID = 1
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuName = "基本給"
                            ' KIHONKYU is copied as text into both the value and the taxable part.
                            ' It is parsed only by the fixed-pay step at the end of the iteration,
                            ' and only if it is numeric.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KIHONKYU
                            KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = False
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = "0"
                            ' Both aggregation categories are fixed at "1" for base salary,
                            ' overtime pay, the absence item in slot 22 and commuting pay.
                            KyuyoMeisaiShikyu(TsukiIdx, index).ChinginShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).HoushuShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = DT_kyuyoRows(0).KIHONKYU
                            KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = "0"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuUseFlg = True
                        ' Overtime pay is variable (KoteiHendouKbn "1"), fully taxable, and left
                        ' out of the fixed-pay total.
                        Case 18 + 200
                            '１８～２１．残業代
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuKbn = "3"
                            ' Overtime pay takes IDs 4 to 7, the same numbers the overtime hours
                            ' use. Slots 18 to 21 read the HFZANMONEY, HSZANMONEY, KFZANMONEY and
                            ' KSZANMONEY fields, in that order.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuID = 4
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuName = ZanName(0)
                            ' The money text is copied as is and reused for the taxable part, so
                            ' in these slots the value and the taxable part always match.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).HFZANMONEY
                            KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).ChinginShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).HoushuShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = DT_kyuyoRows(0).HFZANMONEY
                            KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = "0"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuUseFlg = True
                        Case 19 + 200
                            '１８～２１．残業代
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuKbn = "3"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuID = 5
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuName = ZanName(1)
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).HSZANMONEY
                            KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).ChinginShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).HoushuShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = DT_kyuyoRows(0).HSZANMONEY
                            KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = "0"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuUseFlg = True
                        Case 20 + 200
                            '１８～２１．残業代
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuKbn = "3"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuID = 6
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuName = ZanName(2)
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KFZANMONEY
                            KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).ChinginShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).HoushuShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = DT_kyuyoRows(0).KFZANMONEY
                            KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = "0"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuUseFlg = True
                        Case 21 + 200
                            '１８～２１．残業代
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuKbn = "3"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuID = 7
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuName = ZanName(3)
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KSZANMONEY
                            KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).ChinginShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).HoushuShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = DT_kyuyoRows(0).KSZANMONEY
                            KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = "0"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuUseFlg = True
                        Case 22 + 200
                            '２２．欠勤不就労
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuKbn = "3"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuID = 9
                            ' Slot 22 carries ID 9 under kind "3". This is the same ID number
                            ' attendance slot 3 uses under kind "1" when KYUYOKU is "1" or "2".
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuName = "欠勤不就労"
                            ' The FUSYURO amount is stored negated, so "3000" becomes "-3000". A
                            ' non-numeric value gives "0". The taxable part gets the same negative
                            ' value.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi = _
                                CStr(If(IsNumeric(DT_kyuyoRows(0).FUSYURO), -Decimal.Parse(DT_kyuyoRows(0).FUSYURO), 0D))
                            ' Because its KoteiHendouKbn is "1", the negative amount stays out of
                            ' the fixed-pay total. For example, "-3000" is numeric but is skipped
                            ' by that step.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).ChinginShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).HoushuShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = _
                                CStr(If(IsNumeric(DT_kyuyoRows(0).FUSYURO), -Decimal.Parse(DT_kyuyoRows(0).FUSYURO), 0D))
                            KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = "0"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuUseFlg = True

                        Case 23 + 200
                            '２３．通勤費
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuKbn = "3"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuID = 2
                            ' Commuting pay sits in slot 23 but carries ID 2.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuName = "通勤費"

                            ' Commuting pay is the sum of the numeric TUKINHI1 to TUKINHI3 fields
                            ' plus every allowance flagged in KyuyoTeateTsukin (17 entries).
                            ' Non-numeric fields are skipped, but a flagged allowance column that
                            ' is not numeric makes Decimal.Parse throw.
                            Dim tukin As Decimal = 0
                            ' IsNumeric guards each TUKINHI field, so an empty field adds nothing.
                            ' For example, TUKINHI1 "10000", TUKINHI2 "" and TUKINHI3 "5000" give
                            ' 15000 before the flagged allowances are added.
                            If IsNumeric(DT_kyuyoRows(0).TUKINKU4_TUKINHI1) = True Then
                                tukin = tukin + Decimal.Parse(DT_kyuyoRows(0).TUKINKU4_TUKINHI1)
                            End If
                            If IsNumeric(DT_kyuyoRows(0).TUKINKU4_TUKINHI2) = True Then
                                tukin = tukin + Decimal.Parse(DT_kyuyoRows(0).TUKINKU4_TUKINHI2)
                            End If
                            If IsNumeric(DT_kyuyoRows(0).TUKINKU4_TUKINHI3) = True Then
                                tukin = tukin + Decimal.Parse(DT_kyuyoRows(0).TUKINKU4_TUKINHI3)
                            End If

                            ' The loop covers the 17 entries KyuyoTeateTsukin(0) to
                            ' KyuyoTeateTsukin(16). Each flagged entry adds allowance column
                            ' KyuyoWinKoumokuID - 1, the same column mapping the allowance slots
                            ' use.
                            For index2 As Integer = 0 To 16

                                If KyuyoTeateTsukin(index2).KoumokuUseFlg = True Then
                                    tukin = tukin + Decimal.Parse(TeateKojo(KyuyoTeateTsukin(index2).KyuyoWinKoumokuID - 1))
                                End If

                            Next

                            ' The total is stored through CStr, so slot 23 always holds a number
                            ' as text. When every source is empty and nothing is flagged, that
                            ' text is "0".
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi = CStr(tukin)
                            KyuyoMeisaiShikyu(TsukiIdx, index).KeisanShikiUseFlg = True
                            ' Commuting pay is marked fixed with code "0", so its total also feeds
                            ' the month's fixed-pay total at the end of this iteration.
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = "0"
                            KyuyoMeisaiShikyu(TsukiIdx, index).ChinginShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).HoushuShukeiKbn = "1"
                            KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuUseFlg = True

                            '課税/非課税の区分
                            Select Case DT_kyuyoRows(0).TUKINKU
                                ' The cap is chosen by the month row's TUKINKU. The distance
                                ' labels come from the original comments.
                                Case "1"  '甲、乙の場合
                                    ' Every branch of this Select Case assigns kekkin, including
                                    ' Case Else. A cap left over from an allowance with KazeiKbn
                                    ' "2" earlier in the loop therefore never reaches the
                                    ' commuting split.
                                    kekkin = 100000
                                Case "2"  '1km
                                    kekkin = 20900
                                Case "3"  '2km
                                    kekkin = 16100
                                Case "4"  '3km
                                    kekkin = 11300
                                Case "5"  '4km
                                    kekkin = 6500
                                Case "6"  '5km
                                    kekkin = 4100
                                Case "7"  '6km
                                    kekkin = 0
                                Case "8"  '6km以上
                                    kekkin = 24500
                                Case Else
                                    kekkin = 0
                            End Select

                            ' The commuting cap is split the same way as for allowances. For
                            ' example, TUKINKU "2" has a cap of 20900: a total of 25000 gives 4100
                            ' taxable and 20900 non-taxable, while 15000 is wholly non-taxable.
                            ' With TUKINKU "7" the cap is 0, so the whole amount is taxable.
                            If tukin >= kekkin Then
                                ' With TUKINKU "1", a cap of 100000 and a total of 120000 give
                                ' 20000 taxable and 100000 non-taxable. A total of 0 with a
                                ' positive cap takes the other branch and stores "0" in both
                                ' parts.
                                KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = CStr(tukin - kekkin)
                                KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = CStr(kekkin)
                            Else
                                KyuyoMeisaiShikyu(TsukiIdx, index).KazeiTaisho = "0"
                                KyuyoMeisaiShikyu(TsukiIdx, index).HikazeiTaisho = CStr(tukin)
                            End If

                    End Select

                    '固定給
                    If KyuyoMeisaiShikyu(TsukiIdx, index).KoteiHendouKbn = "0" AndAlso _
                        IsNumeric(KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi) = True Then
                        ' The sum reads each of slots 1 to 24 whether or not its KoumokuUseFlg is
                        ' set, and skips text that is not numeric. For example, base salary
                        ' "200000" and commuting "15000", both code "0", plus overtime "30000"
                        ' with code "1", give a fixed pay of 215000.
                        KyuyoMeisaiKoteikyu(TsukiIdx) = _
                            KyuyoMeisaiKoteikyu(TsukiIdx) + Decimal.Parse(KyuyoMeisaiShikyu(TsukiIdx, index).KoumokuSetteichi)
                    End If


                Next

                '通勤費額(一括支給)
                TsukinIkkatsuShikyu(TsukiIdx) = 0
                ' This lump-sum commuting total is kept apart from payment slot 23. It uses the
                ' TEIKIGAKU fields instead of TUKINHI, but adds the same flagged allowances. It is
                ' reset to 0 every month that has data.
                If IsNumeric(DT_kyuyoRows(0).TUKINKU4_TEIKIGAKU1) = True Then
                    ' TEIKIGAKU1 "30000", TEIKIGAKU2 "" and TEIKIGAKU3 "12000" give 42000 before
                    ' the flagged allowances are added. An empty or non-numeric field adds
                    ' nothing.
                    TsukinIkkatsuShikyu(TsukiIdx) = _
                        TsukinIkkatsuShikyu(TsukiIdx) + Decimal.Parse(DT_kyuyoRows(0).TUKINKU4_TEIKIGAKU1)
                End If
                If IsNumeric(DT_kyuyoRows(0).TUKINKU4_TEIKIGAKU2) = True Then
                    TsukinIkkatsuShikyu(TsukiIdx) = _
                        TsukinIkkatsuShikyu(TsukiIdx) + Decimal.Parse(DT_kyuyoRows(0).TUKINKU4_TEIKIGAKU2)
                End If
                If IsNumeric(DT_kyuyoRows(0).TUKINKU4_TEIKIGAKU3) = True Then
                    TsukinIkkatsuShikyu(TsukiIdx) = _
                        TsukinIkkatsuShikyu(TsukiIdx) + Decimal.Parse(DT_kyuyoRows(0).TUKINKU4_TEIKIGAKU3)
                End If
                ' The same KyuyoTeateTsukin entries used for payment slot 23 are added again here.
                ' A flagged allowance of 3000 therefore raises both slot 23 and this lump-sum
                ' total by 3000. An unflagged entry is skipped without its column being parsed.
                For idx As Integer = 0 To 16
                    If KyuyoTeateTsukin(idx).KoumokuUseFlg = True Then
                        TsukinIkkatsuShikyu(TsukiIdx) = _
                            TsukinIkkatsuShikyu(TsukiIdx) + Decimal.Parse(TeateKojo(KyuyoTeateTsukin(idx).KyuyoWinKoumokuID - 1))
                    End If
                Next

                ' Deductions get no fixed or variable code and no taxable split. Only kind, ID,
                ' name, value and the two flags are written. The settings block and the fixed
                ' Select Case both run in each iteration, and their indexes never overlap.
                For index As Integer = 1 To 36
                    ' Slots 10 to 29 map to KyuyoKojo(0) through KyuyoKojo(19), so slot =
                    ' KyuyoKojo index + 10. They sit after the fixed deduction cases, which stop
                    ' at slot 9.
                    If index >= 9 + 1 AndAlso index <= 28 + 1 Then
                        '１０．～２９．「各控除」
                        If KyuyoKojo(index - 10).KoumokuUseFlg = True Then
                            ' Slot 10 consults KyuyoKojo(0), and slot 29 consults KyuyoKojo(19). A
                            ' setting that is not in use leaves its slot with the False flags from
                            ' the clearing step.
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = KyuyoKojo(index - 10).KojoKoumokuKbn
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = KyuyoKojo(index - 10).KojoKoumokuID
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = KyuyoKojo(index - 10).KoumokuName

                            Dim Kojo As Decimal
                            ' Both branches read deduction column ID + 16; for example, ID 1 reads
                            ' index 17, which is KOJOKIN1. BuaiKbn only decides KeisanShikiUseFlg.
                            If KyuyoKojo(index - 10).BuaiKbn = "1" Then
                                '数量×単価（手当）
                                Kojo = Decimal.Parse(TeateKojo(KyuyoKojo(index - 10).KyuyoWinKoumokuID + 16))
                                KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = True
                            Else
                                '単価（手当）
                                Kojo = Decimal.Parse(TeateKojo(KyuyoKojo(index - 10).KyuyoWinKoumokuID + 16))
                                KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = False
                            End If
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = CStr(Kojo)
                            ' The copied flag is always True here, since this block runs only when
                            ' the setting's flag is True.
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = KyuyoKojo(index - 10).KoumokuUseFlg
                        End If
                    End If
                    '（控除額）
                    Select Case index + 300
                        Case 1 + 300
                            '１．「健康保険」
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = "4"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = 1
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = "健康保険"
                            ' KENHO minus KAIGO goes into slot 1, and KAIGO alone goes into slot
                            ' 2, so the two slots add back up to KENHO. For example, KENHO 12000
                            ' and KAIGO 2000 give 10000 and 2000. A non-numeric field counts as 0
                            ' here.
                            Dim kenhokaigo As Decimal = 0
                            ' KENHO is parsed only when numeric. An empty KENHO with KAIGO 2000
                            ' therefore stores -2000 in this slot.
                            If IsNumeric(DT_kyuyoRows(0).KENHO) = True Then
                                kenhokaigo = kenhokaigo + Decimal.Parse(DT_kyuyoRows(0).KENHO)
                            End If
                            If IsNumeric(DT_kyuyoRows(0).KAIGO) = True Then
                                kenhokaigo = kenhokaigo - Decimal.Parse(DT_kyuyoRows(0).KAIGO)
                            End If
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = CStr(kenhokaigo)
                            KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = True
                        Case 2 + 300
                            '２．「介護保険」
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = "4"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = 2
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = "介護保険"
                            ' KAIGO is copied here as raw text, while the slot above subtracted it
                            ' only when numeric. A non-numeric KAIGO therefore leaves the whole
                            ' KENHO amount in slot 1 and passes its raw text into slot 2.
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KAIGO
                            KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = True
                        ' KOUSEI, KOUNEN, KOYOH, SYOTOKUZEI and ZYUMINZEI are each copied as text
                        ' without parsing, each with KeisanShikiUseFlg True.
                        Case 3 + 300
                            '３．「厚生年金」
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = "4"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = 3
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = "厚生年金"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KOUSEI
                            KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = True
                        Case 4 + 300
                            '４．「年金基金」
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = "4"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = 4
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = "年金基金"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KOUNEN
                            KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = True
                        Case 5 + 300
                            '５．「社保調整」
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = "4"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = 5
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = "社保調整"
                            ' The social insurance adjustment is always 0 and marked as not
                            ' calculated.
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = "0"
                            KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = False
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = True
                        Case 6 + 300
                            '６．「雇用保険」
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = "4"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = 6
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = "雇用保険"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).KOYOH
                            KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = True
                        ' Slot 8 carries item ID 7 and slot 9 carries ID 8, so slot number and
                        ' item ID differ from here on. Slot 7 is never filled and stays cleared.
                        Case 8 + 300
                            '８．「所得税」
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = "4"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = 7
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = "所得税"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).SYOTOKUZEI
                            KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = True
                        Case 9 + 300
                            '９．「住民税」
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuKbn = "4"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuID = 8
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuName = "住民税"
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).ZYUMINZEI
                            KyuyoMeisaiKojo(TsukiIdx, index).KeisanShikiUseFlg = True
                            KyuyoMeisaiKojo(TsukiIdx, index).KoumokuUseFlg = True
                    End Select


                Next

                ' Year-end adjustment is copied as text from TYOSEIGAKU and marked as not
                ' calculated.
                For index As Integer = 1 To 2
                    Select Case index + 400
                        Case 1 + 400
                            '１．年末調整額
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuKbn = "5"
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuID = 1
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuName = "年末調整"
                            ' TYOSEIGAKU is copied as text without parsing, so an empty or
                            ' negative value passes through as written.
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuSetteichi = DT_kyuyoRows(0).TYOSEIGAKU
                            KyuyoMeisaiSonota(TsukiIdx, index).KeisanShikiUseFlg = False
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuUseFlg = True
                        Case 2 + 400
                            '２．端数預金
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuKbn = "5"
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuID = 2
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuName = "端数預金"
                            ' Only when KyuyoHasuUseFlg is on, HASUKIN is stored negated, so "350"
                            ' becomes "-350"; otherwise "0" is stored. With the flag on, HASUKIN
                            ' must be numeric or Decimal.Parse throws.
                            If KyuyoHasuUseFlg = True Then
                                '支給 - 控除 + 端数
                                KyuyoMeisaiSonota(TsukiIdx, index).KoumokuSetteichi = CStr(Decimal.Parse(DT_kyuyoRows(0).HASUKIN) * -1)
                            Else
                                KyuyoMeisaiSonota(TsukiIdx, index).KoumokuSetteichi = "0"
                            End If
                            KyuyoMeisaiSonota(TsukiIdx, index).KeisanShikiUseFlg = False
                            KyuyoMeisaiSonota(TsukiIdx, index).KoumokuUseFlg = True

                    End Select

                Next

            End If

        Next

        '-------------------
        '１．月間毎ループ
        '-------------------

        '-------------------
        '３．賞与毎ループ
        '-------------------
        For ShoyoIdx As Integer = 1 To 5

            'セレクト文条件
            Dim Wheres4 As String = _
                String.Format("JimushoID = '{0}' AND NaibuID = {1} AND SNO = '{2}' AND Kai = {3}" _
                              , usercontext.JimushoID _
                              , usercontext.Komonsaki.NaibuID _
                              , ShainCode _
                              , ShoyoIdx _
                              )

            'DBアクセス
            '賞与データテーブル用
            Dim DT_shoyoRows() As ESSYOYO2Row = _
                DirectCast(ds.NkyDataIkoESSYOYO2Data.ESSYOYO2.Select(Wheres4), ESSYOYO2Row())

            '４．該当データがある場合
            If DT2_tMastRows.Length > 0 AndAlso DT_shoyoRows.Length > 0 Then

                '手当1～4、控除1～4
                Dim TeateKojo As String() = New String() {DT_shoyoRows(0).TEATE1, _
                                                          DT_shoyoRows(0).TEATE2, _
                                                          DT_shoyoRows(0).TEATE3, _
                                                          DT_shoyoRows(0).TEATE4, _
                                                          DT_shoyoRows(0).KOZYO1, _
                                                          DT_shoyoRows(0).KOZYO2, _
                                                          DT_shoyoRows(0).KOZYO3, _
                                                          DT_shoyoRows(0).KOZYO4 _
                                                          }

                ' Only slots 1 to 5 are written. Slot 1 is the bonus amount, and slots 2 to 5 map
                ' to ShoyoTeate(0) through ShoyoTeate(3). Bonus columns are 0-based: allowance n
                ' is at n - 1 and deduction n at n + 3.
                For index As Integer = 1 To 24
                    '(1)　支給名称を設定
                    '(2)　支給額を設定
                    '(3)　表示を設定
                    '(4)　数量を設定
                    If index >= 2 AndAlso index <= 5 Then
                        '２．～５．各手当
                        If ShoyoTeate(index - 2).KoumokuUseFlg = True Then
                            ' Unlike the monthly slots, bonus slots are never cleared before this
                            ' loop, and no exist flag is kept for a round. A ShoyoTeate entry that
                            ' is not in use leaves its slot, flags included, as an earlier write
                            ' left it. Slot 2 consults ShoyoTeate(0), and slot 5 consults
                            ' ShoyoTeate(3).
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuKbn = ShoyoTeate(index - 2).ShikyuKoumokuKbn
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuID = ShoyoTeate(index - 2).ShikyuKoumokuID
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuName = ShoyoTeate(index - 2).KoumokuName
                            ' The bonus allowance text is copied without parsing, and all of it is
                            ' taxable. KeisanShikiUseFlg is not set for these slots.
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuSetteichi = TeateKojo(ShoyoTeate(index - 2).KyuyoWinKoumokuID - 1)

                            ' KeisanShikiUseFlg and KoteiHendouKbn are not written for these
                            ' slots. The value is not parsed, so an empty bonus allowance stays
                            ' empty.
                            ShoyoMeisaiShikyu(ShoyoIdx, index).ChinginShukeiKbn = ShoyoTeate(index - 2).KoyouKbn
                            ShoyoMeisaiShikyu(ShoyoIdx, index).HoushuShukeiKbn = ShoyoTeate(index - 2).HoushuShukeiKbn
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuUseFlg = ShoyoTeate(index - 2).KoumokuUseFlg

                            ' The taxable part is the same raw text as the value, and the
                            ' non-taxable part is always "0". No KazeiKbn is consulted for
                            ' bonuses.
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KazeiTaisho = TeateKojo(ShoyoTeate(index - 2).KyuyoWinKoumokuID - 1)
                            ShoyoMeisaiShikyu(ShoyoIdx, index).HikazeiTaisho = "0"
                        End If
                    End If

                    Select Case index + 200
                        ' Slot 1 takes SYOYO as raw text for both the value and the taxable part.
                        ' Slots 6 to 24 match no case and are not touched, so they keep their
                        ' earlier contents.
                        Case 1 + 200
                            '１．賞与額
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuKbn = "3"
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuID = 1
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuName = "賞与額"
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuSetteichi = DT_shoyoRows(0).SYOYO
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KeisanShikiUseFlg = False
                            ShoyoMeisaiShikyu(ShoyoIdx, index).ChinginShukeiKbn = "1"
                            ShoyoMeisaiShikyu(ShoyoIdx, index).HoushuShukeiKbn = "1"
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KoumokuUseFlg = True
                            ShoyoMeisaiShikyu(ShoyoIdx, index).KazeiTaisho = DT_shoyoRows(0).SYOYO
                            ShoyoMeisaiShikyu(ShoyoIdx, index).HikazeiTaisho = "0"
                    End Select
                Next
                '賞与控除データ
                For index As Integer = 1 To 36
                    ' Bonus custom deductions start at slot 9, not 10 as in the monthly loop; the
                    ' fixed cases below stop at slot 8, so slot 9 is free. Slots 9 to 12 map to
                    ' ShoyoKojo(0) through ShoyoKojo(3).
                    If index >= 9 AndAlso index <= 12 Then
                        '９．～１２．「各控除」
                        If ShoyoKojo(index - 9).KoumokuUseFlg = True Then
                            ' Slot 9 consults ShoyoKojo(0), and slot 12 consults ShoyoKojo(3). ID
                            ' 4 reads index 7, KOZYO4. An ID of 5 or more points past the eight
                            ' entries and throws.
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuKbn = ShoyoKojo(index - 9).KojoKoumokuKbn
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuID = ShoyoKojo(index - 9).KojoKoumokuID
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuName = ShoyoKojo(index - 9).KoumokuName
                            ' Deduction column ID + 3 is read, so ID 1 reads index 4, which is
                            ' KOZYO1.
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuSetteichi = TeateKojo(ShoyoKojo(index - 9).KyuyoWinKoumokuID + 3)

                            ' The copied flag is always True, since this runs only when the
                            ' setting's flag is True. The bonus loop never touches slot 7 or slots
                            ' 13 to 36.
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuUseFlg = ShoyoKojo(index - 9).KoumokuUseFlg
                        End If


                    End If
                    '（控除額）
                    Select Case index + 300
                        ' Bonus deductions have no resident tax slot. Income tax stays in slot 8
                        ' with ID 7, as in the monthly data.
                        Case 1 + 300
                            '１．「健康保険」
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuKbn = "4"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuID = 1
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuName = "健康保険"
                            ' The same KENHO minus KAIGO split as the monthly data: the two slots
                            ' add back up to KENHO.
                            Dim kenhokaigo1 As Decimal = 0
                            ' KENHO and KAIGO are each parsed only when numeric, so KENHO 8000
                            ' with an empty KAIGO stores 8000.
                            If IsNumeric(DT_shoyoRows(0).KENHO) = True Then
                                kenhokaigo1 = kenhokaigo1 + Decimal.Parse(DT_shoyoRows(0).KENHO)
                            End If
                            If IsNumeric(DT_shoyoRows(0).KAIGO) = True Then
                                kenhokaigo1 = kenhokaigo1 - Decimal.Parse(DT_shoyoRows(0).KAIGO)
                            End If
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuSetteichi = CStr(kenhokaigo1)
                            ShoyoMeisaiKojo(ShoyoIdx, index).KeisanShikiUseFlg = True
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuUseFlg = True
                        Case 2 + 300
                            '２．「介護保険」
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuKbn = "4"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuID = 2
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuName = "介護保険"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuSetteichi = DT_shoyoRows(0).KAIGO
                            ShoyoMeisaiKojo(ShoyoIdx, index).KeisanShikiUseFlg = True
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuUseFlg = True
                        Case 3 + 300
                            '３．「厚生年金」
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuKbn = "4"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuID = 3
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuName = "厚生年金"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuSetteichi = DT_shoyoRows(0).KOUSEI
                            ShoyoMeisaiKojo(ShoyoIdx, index).KeisanShikiUseFlg = True
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuUseFlg = True
                        Case 4 + 300
                            '４．「年金基金」
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuKbn = "4"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuID = 4
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuName = "年金基金"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuSetteichi = DT_shoyoRows(0).KOUNEN
                            ShoyoMeisaiKojo(ShoyoIdx, index).KeisanShikiUseFlg = True
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuUseFlg = True
                        Case 5 + 300
                            '５．「社保調整」
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuKbn = "4"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuID = 5
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuName = "社保調整"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuSetteichi = "0"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KeisanShikiUseFlg = False
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuUseFlg = True
                        Case 6 + 300
                            '６．「雇用保険」
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuKbn = "4"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuID = 6
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuName = "雇用保険"
                            ' The bonus row supplies this value from KOYO, while the monthly row
                            ' uses KOYOH. Both are copied as text.
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuSetteichi = DT_shoyoRows(0).KOYO
                            ShoyoMeisaiKojo(ShoyoIdx, index).KeisanShikiUseFlg = True
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuUseFlg = True
                        Case 8 + 300
                            '８．「所得税」
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuKbn = "4"
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuID = 7
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuName = "所得税"
                            ' Only the source field differs from the monthly case: SYOTOKU here,
                            ' SYOTOKUZEI there.
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuSetteichi = DT_shoyoRows(0).SYOTOKU
                            ShoyoMeisaiKojo(ShoyoIdx, index).KeisanShikiUseFlg = True
                            ShoyoMeisaiKojo(ShoyoIdx, index).KoumokuUseFlg = True
                    End Select
                Next

                '賞与データからの取得
                For index As Integer = 1 To 2
                    Select Case index + 400
                        ' The bonus year-end adjustment is copied from TYOSEI and marked as not
                        ' calculated.
                        Case 1 + 400
                            '１．年末調整額
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuKbn = "5"
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuID = 1
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuName = "年末調整"
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuSetteichi = DT_shoyoRows(0).TYOSEI
                            ShoyoMeisaiSonota(ShoyoIdx, index).KeisanShikiUseFlg = False
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuUseFlg = True
                        Case 2 + 400
                            '２．端数預金
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuKbn = "5"
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuID = 2
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuName = "端数預金"
                            ' With ShoyoHasuUseFlg on, HASUKIN is stored negated and must be
                            ' numeric; otherwise "0" is stored.
                            If ShoyoHasuUseFlg = True Then
                                ' HASUKIN "120" is stored as "-120". ShoyoHasuUseFlg is separate
                                ' from KyuyoHasuUseFlg, so the bonus and monthly rounding items
                                ' are switched independently.
                                ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuSetteichi = CStr(Decimal.Parse(DT_shoyoRows(0).HASUKIN) * -1)
                            Else
                                ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuSetteichi = "0"
                            End If
                            ShoyoMeisaiSonota(ShoyoIdx, index).KeisanShikiUseFlg = False
                            ShoyoMeisaiSonota(ShoyoIdx, index).KoumokuUseFlg = True
                    End Select

                Next

            End If

        Next
        '-------------------
        '３．賞与毎ループ
        '-------------------

    End Sub
#End Region
#End Region

End Class
