' Fills a caller-supplied typed dataset with default item rows for the M_NkyKyuyoKojo,
' M_NkyKyuyoSonota, M_NkyKyuyoYuukyu and M_NkyKyuyoKoumokuZokusei tables. Each Friend function
' keeps its defaults in a two-dimensional string array with one record per array row. It turns
' each array row into a new typed row, stamps it with the context's JimushoID, the Komonsaki
' NaibuID, a 00000000–99999999 validity span and the current user and time, adds it to the table
' and returns the same dataset it was given. Nothing is saved to a database here, and the
' functions share no state, so they can be called in any order. The ZokuseiCode values on the item
' rows match the attribute codes that CreateKyuyoKoumokuZokusei seeds under the same KoumokuKbn.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports System.Transactions
Imports System.DateTime
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.BusinessLogic.NkyCommonLogic
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Nky.Data.NkyKomonsakiSetsuzokuData

Partial Public Class NkyCreateKomonsakiLogic
    Inherits BusinessLogicBase

#Region "給与"

    ''' <summary>
    ''' Adds 30 rows to ds.M_NkyKyuyoKojo and returns ds itself, not a copy. usercontext must carry
    ''' a Komonsaki and a User, or the first row throws a NullReferenceException.
    ''' </summary>
    Friend Function CreateKyuyoKojo(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoKojoData) _
                    As NkyKyuyoKojoData
        ' 控除項目のデフォルト
        ' KoumokuKbn, KoumokuID, Name, UseFlg, ZokuseiCode, KoteiHendouKbn,　KoteigakuHendouKbn
        ' TitlePrintKbn,Keisan, level, 四捨五入, 表示順
        Dim table(,) As String
        ' Column order, following the comment above: 0 KoumokuKbn, 1 KoumokuID, 2 name, 3 use
        ' flag, 4 ZokuseiCode, 5 KoteiHendouKbn, 6 KoteigakuHendouKbn, 7 TitlePrintKbn, 8
        ' KeisanShikiUseFlg, 9 KeisanLevel, 10 KojoHasuShori, 11 HyojiJunjo. The eight named rows
        ' have KeisanLevel 9 and a null HyojiJunjo. Rows 9–30 have no name, are unused and have
        ' KeisanLevel 0. Their HyojiJunjo equals KoumokuID minus 8, so ID 9 gets 1 and ID 30 gets
        ' 22.
        table = New String(,) {{"4", "1", "健康保険", "True", "001", "0", "0", "1", "False", "9", "3", Nothing},
                                {"4", "2", "介護保険", "True", "002", "0", "0", "1", "False", "9", "3", Nothing},
                                {"4", "3", "厚生年金", "True", "003", "0", "0", "1", "False", "9", "3", Nothing},
                                {"4", "4", "年金基金", "True", "004", "0", "0", "1", "False", "9", "3", Nothing},
                                {"4", "5", "社保調整", "True", "005", "0", "0", "2", "False", "9", "3", Nothing},
                                {"4", "6", "雇用保険", "True", "006", "0", "0", "1", "False", "9", "3", Nothing},
                                {"4", "7", "所得税", "True", "007", "0", "0", "1", "False", "9", "1", Nothing},
                                {"4", "8", "住民税", "True", "008", "0", "0", "1", "False", "9", "3", Nothing},
                                {"4", "9", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "1"},
                                {"4", "10", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "2"},
                                {"4", "11", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "3"},
                                {"4", "12", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "4"},
                                {"4", "13", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "5"},
                                {"4", "14", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "6"},
                                {"4", "15", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "7"},
                                {"4", "16", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "8"},
                                {"4", "17", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "9"},
                                {"4", "18", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "10"},
                                {"4", "19", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "11"},
                                {"4", "20", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "12"},
                                {"4", "21", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "13"},
                                {"4", "22", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "14"},
                                {"4", "23", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "15"},
                                {"4", "24", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "16"},
                                {"4", "25", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "17"},
                                {"4", "26", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "18"},
                                {"4", "27", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "19"},
                                {"4", "28", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "20"},
                                {"4", "29", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "21"},
                                {"4", "30", Nothing, "False", Nothing, "0", "0", "2", "False", "0", "3", "22"}
                               }

        '初期データを作成
        For rowNumber As Integer = 0 To table.GetLength(0) - 1
            Dim r As NkyKyuyoKojoData.M_NkyKyuyoKojoRow
            ' NewM_NkyKyuyoKojoRow only creates a detached row with the table's schema; the row
            ' joins the table only when AddM_NkyKyuyoKojoRow is called at the end of the loop.
            r = ds.M_NkyKyuyoKojo.NewM_NkyKyuyoKojoRow
            ' Every seeded row belongs to the office and Komonsaki of the caller's context, so two
            ' contexts with different IDs produce different key sets.
            r.JimushoID = usercontext.JimushoID
            r.NaibuID = usercontext.Komonsaki.NaibuID
            r.KoumokuKbn = table(rowNumber, 0)
            r.KoumokuID = Integer.Parse(table(rowNumber, 1))
            ' These are the lowest and highest eight-digit strings, so under ordinal string
            ' comparison any eight-digit date string falls inside the span.
            r.StartYmd = "00000000"
            r.EndYmd = "99999999"
            ' In the array, Nothing means the column should be DBNull. The typed Set…Null method
            ' is used because assigning Nothing to a typed string property would not store DBNull.
            If table(rowNumber, 2) Is Nothing Then
                r.SetKoumokuNameNull()
            Else
                r.KoumokuName = table(rowNumber, 2)
            End If
            If table(rowNumber, 3) Is Nothing Then
                r.SetKoumokuUseFlgNull()
            Else
                ' Boolean.Parse accepts "True"/"False" in any letter case and throws
                ' FormatException on any other text. The same applies to Integer.Parse with
                ' non-numeric text, so a typo in the array fails at run time.
                r.KoumokuUseFlg = Boolean.Parse(table(rowNumber, 3))
            End If
            If table(rowNumber, 4) Is Nothing Then
                r.SetKoumokuZokuseiCodeNull()
            Else
                r.KoumokuZokuseiCode = table(rowNumber, 4)
            End If
            If table(rowNumber, 5) Is Nothing Then
                r.SetKoteiHendouKbnNull()
            Else
                r.KoteiHendouKbn = table(rowNumber, 5)
            End If
            If table(rowNumber, 6) Is Nothing Then
                r.SetKoteigakuHendouKbnNull()
            Else
                r.KoteigakuHendouKbn = table(rowNumber, 6)
            End If
            If table(rowNumber, 7) Is Nothing Then
                r.SetTitlePrintKbnNull()
            Else
                ' Only 社保調整 and the unnamed rows get TitlePrintKbn "2"; every other named row gets
                ' "1".
                r.TitlePrintKbn = table(rowNumber, 7)
            End If
            If table(rowNumber, 8) Is Nothing Then
                r.SetKeisanShikiUseFlgNull()
            Else
                r.KeisanShikiUseFlg = Boolean.Parse(table(rowNumber, 8))
            End If
            If table(rowNumber, 9) Is Nothing Then
                r.SetKeisanLevelNull()
            Else
                ' Column 9 ("9" or "0") is parsed to an Integer, while the neighbouring Kbn
                ' columns are stored as strings without conversion.
                r.KeisanLevel = Integer.Parse(table(rowNumber, 9))
            End If
            If table(rowNumber, 10) Is Nothing Then
                r.SetKojoHasuShoriNull()
            Else
                ' Column 10 is "1" only for KoumokuID 7 (所得税); every other row gets "3".
                r.KojoHasuShori = table(rowNumber, 10)
            End If
            If table(rowNumber, 11) Is Nothing Then
                r.SetHyojiJunjoNull()
            Else
                ' Because the named rows leave HyojiJunjo null, only the unnamed rows carry an
                ' explicit order here.
                r.HyojiJunjo = Integer.Parse(table(rowNumber, 11))
            End If
            r.LastUpdateUserID = usercontext.User.UserID
            ' Now resolves to DateTime.Now through the System.DateTime import. It is read once per
            ' row, so rows in one call can carry slightly different times.
            r.LastUpdateTime = Now
            ' After the add, the row is part of the table in the Added state, ready for whatever
            ' later saves ds.
            ds.M_NkyKyuyoKojo.AddM_NkyKyuyoKojoRow(r)
        Next

        Return ds

    End Function

    ''' <summary>
    ''' Same pattern as CreateKyuyoKojo, but with a seven-column layout and two rows added to
    ''' ds.M_NkyKyuyoSonota.
    ''' </summary>
    Friend Function CreateKyuyoSonota(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoSonotaData) _
                 As NkyKyuyoSonotaData
        ' 給与その他項目のデフォルト
        ' KoumokuKbn, KoumokuID, Name, UseFlg, ZokuseiCode,
        ' TitlePrintKbn, HyojiJunjo
        Dim table(,) As String
        ' Columns: 0 KoumokuKbn, 1 KoumokuID, 2 name, 3 use flag, 4 ZokuseiCode, 5 TitlePrintKbn,
        ' 6 HyojiJunjo. Row 1 is named and has a null order. Row 2 is unnamed and unused and gets
        ' HyojiJunjo 1. Both rows get TitlePrintKbn "2".
        table = New String(,) {{"5", "1", "年末調整", "True", "001", "2", Nothing},
                                {"5", "2", Nothing, "False", Nothing, "2", "1"}
                               }

        '初期データを作成
        For rowNumber As Integer = 0 To table.GetLength(0) - 1
            Dim r As NkyKyuyoSonotaData.M_NkyKyuyoSonotaRow
            r = ds.M_NkyKyuyoSonota.NewM_NkyKyuyoSonotaRow
            r.JimushoID = usercontext.JimushoID
            r.NaibuID = usercontext.Komonsaki.NaibuID
            r.KoumokuKbn = table(rowNumber, 0)
            ' KoumokuID is stored as an Integer while KoumokuKbn stays a string, so "5" and "1"
            ' become "5" and 1.
            r.KoumokuID = Integer.Parse(table(rowNumber, 1))
            r.StartYmd = "00000000"
            r.EndYmd = "99999999"
            If table(rowNumber, 2) Is Nothing Then
                r.SetKoumokuNameNull()
            Else
                r.KoumokuName = table(rowNumber, 2)
            End If
            If table(rowNumber, 3) Is Nothing Then
                r.SetKoumokuUseFlgNull()
            Else
                r.KoumokuUseFlg = Boolean.Parse(table(rowNumber, 3))
            End If
            If table(rowNumber, 4) Is Nothing Then
                r.SetKoumokuZokuseiCodeNull()
            Else
                r.KoumokuZokuseiCode = table(rowNumber, 4)
            End If
            If table(rowNumber, 5) Is Nothing Then
                r.SetTitlePrintKbnNull()
            Else
                r.TitlePrintKbn = table(rowNumber, 5)
            End If
            ' For row 1, column 6 is Nothing, so HyojiJunjo is nulled. For row 2, "1" parses to 1.
            If table(rowNumber, 6) Is Nothing Then
                r.SetHyojiJunjoNull()
            Else
                r.HyojiJunjo = Integer.Parse(table(rowNumber, 6))
            End If
            r.LastUpdateUserID = usercontext.User.UserID
            r.LastUpdateTime = Now
            ' As in CreateKyuyoKojo, the rows only go into the in-memory table; ds is returned
            ' with two more Added rows.
            ds.M_NkyKyuyoSonota.AddM_NkyKyuyoSonotaRow(r)
        Next


        Return ds

    End Function

    ''' <summary>
    ''' Adds twelve named, in-use rows to ds.M_NkyKyuyoYuukyu. These rows have no HyojiJunjo,
    ''' KeisanLevel or rounding columns.
    ''' </summary>
    Friend Function CreateKyuyoYuukyu(ByVal usercontext As UserContextData, ByVal ds As NkyKyuyoYuukyuData) _
                  As NkyKyuyoYuukyuData
        ' 給与有休項目のデフォルト
        ' KoumokuKbn, KoumokuID, Name, UseFlg, ZokuseiCode,
        ' YuukyuInputKbn, KagenKbn, TitlePrintKbn
        Dim table(,) As String
        ' Columns: 0 KoumokuKbn, 1 KoumokuID, 2 name, 3 use flag, 4 ZokuseiCode, 5 YuukyuInputKbn,
        ' 6 KagenKbn, 7 TitlePrintKbn. Each ZokuseiCode is the KoumokuID zero-padded to three
        ' digits; for example, ID 10 has "010".
        table = New String(,) {{"6", "1", "前月有休残", "True", "001", "1", "1", "1"},
                                {"6", "2", "前有休残時", "True", "002", "2", "1", "1"},
                                {"6", "3", "当月消化", "True", "003", "1", "1", "1"},
                                {"6", "4", "時間消化", "True", "004", "2", "1", "1"},
                                {"6", "5", "当月有休残", "True", "005", "1", "1", "1"},
                                {"6", "6", "当月時間残", "True", "006", "2", "1", "1"},
                                {"6", "7", "前々月60超", "True", "007", "2", "1", "1"},
                                {"6", "8", "前月60超", "True", "008", "2", "1", "1"},
                                {"6", "9", "振替消化", "True", "009", "2", "1", "1"},
                                {"6", "10", "振替可能残", "True", "010", "2", "1", "1"},
                                {"6", "11", "手当時間", "True", "011", "2", "1", "1"},
                                {"6", "12", "翌月振替残", "True", "012", "2", "1", "1"}
                               }

        '初期データを作成
        For rowNumber As Integer = 0 To table.GetLength(0) - 1
            Dim r As NkyKyuyoYuukyuData.M_NkyKyuyoYuukyuRow
            r = ds.M_NkyKyuyoYuukyu.NewM_NkyKyuyoYuukyuRow
            r.JimushoID = usercontext.JimushoID
            r.NaibuID = usercontext.Komonsaki.NaibuID
            r.KoumokuKbn = table(rowNumber, 0)
            ' The parse turns "10" into 10, while column 4 keeps the padded text "010", so the two
            ' representations of the same number differ in type.
            r.KoumokuID = Integer.Parse(table(rowNumber, 1))
            r.StartYmd = "00000000"
            r.EndYmd = "99999999"
            If table(rowNumber, 2) Is Nothing Then
                r.SetKoumokuNameNull()
            Else
                r.KoumokuName = table(rowNumber, 2)
            End If
            If table(rowNumber, 3) Is Nothing Then
                r.SetKoumokuUseFlgNull()
            Else
                r.KoumokuUseFlg = Boolean.Parse(table(rowNumber, 3))
            End If
            If table(rowNumber, 4) Is Nothing Then
                r.SetKoumokuZokuseiCodeNull()
            Else
                r.KoumokuZokuseiCode = table(rowNumber, 4)
            End If
            ' YuukyuInputKbn is "1" for KoumokuID 1, 3 and 5 and "2" for the other nine rows.
            If table(rowNumber, 5) Is Nothing Then
                r.SetYuukyuInputKbnNull()
            Else
                r.YuukyuInputKbn = table(rowNumber, 5)
            End If
            If table(rowNumber, 6) Is Nothing Then
                r.SetKagenKbnNull()
            Else
                r.KagenKbn = table(rowNumber, 6)
            End If
            ' KagenKbn and TitlePrintKbn are "1" on every row. The null branches here are never
            ' taken with the current array but keep the loop shape of the other functions.
            If table(rowNumber, 7) Is Nothing Then
                r.SetTitlePrintKbnNull()
            Else
                r.TitlePrintKbn = table(rowNumber, 7)
            End If

            r.LastUpdateUserID = usercontext.User.UserID
            r.LastUpdateTime = Now
            ' ds comes back holding the twelve new rows plus whatever it already contained.
            ds.M_NkyKyuyoYuukyu.AddM_NkyKyuyoYuukyuRow(r)
        Next

        Return ds

    End Function

    ''' <summary>
    ''' Adds 45 rows to ds.M_NkyKyuyoKoumokuZokusei, one per KoumokuKbn and ZokuseiCode pair. These
    ''' are the attribute codes that the item rows above point to through KoumokuZokuseiCode.
    ''' </summary>
    Friend Function CreateKyuyoKoumokuZokusei(ByVal usercontext As UserContextData, _
                                              ByVal ds As NkyKyuyoKoumokuZokuseiData) _
                    As NkyKyuyoKoumokuZokuseiData
        ' 給与項目属性のデフォルト
        ' KoumokuKbn, ZokuseiCode, Name, Comment
        Dim table(,) As String
        ' Columns: 0 KoumokuKbn, 1 ZokuseiCode (kept as a three-digit string), 2 name, 3 comment.
        ' Kbn "4" rows 001–008, the kbn "5" row 001 and kbn "6" rows 001–012 carry the same names
        ' as the matching item rows created above, so a change to one array needs the same change
        ' in the other.
        table = New String(,) {{"1", "001", "労働日数", Nothing},
                               {"1", "002", "平日普通", Nothing},
                               {"1", "003", "平日深夜", Nothing},
                               {"1", "004", "休日普通", Nothing},
                               {"1", "005", "休日深夜", Nothing},
                               {"1", "006", "45超残業", Nothing},
                               {"1", "007", "60超残業", Nothing},
                               {"1", "008", "欠勤", Nothing},
                               {"1", "009", "不就労", Nothing},
                               {"1", "010", "出勤日数", Nothing},
                               {"1", "011", "出勤時間", Nothing},
                               {"2", "002", "平日普通", Nothing},
                               {"2", "003", "平日深夜", Nothing},
                               {"2", "004", "休日普通", Nothing},
                               {"2", "005", "休日深夜", Nothing},
                               {"2", "006", "45超残業", Nothing},
                               {"2", "007", "60超残業", Nothing},
                               {"2", "008", "欠勤", Nothing},
                               {"2", "009", "不就労", Nothing},
                               {"2", "010", "日給単価", Nothing},
                               {"2", "011", "時給単価", Nothing},
                               {"3", "001", "基本給", Nothing},
                               {"3", "002", "通勤費", Nothing},
                               {"3", "003", "振替手当", Nothing},
                               {"4", "001", "健康保険", Nothing},
                               {"4", "002", "介護保険", Nothing},
                               {"4", "003", "厚生年金", Nothing},
                               {"4", "004", "年金基金", Nothing},
                               {"4", "005", "社保調整", Nothing},
                               {"4", "006", "雇用保険", Nothing},
                               {"4", "007", "所得税", Nothing},
                               {"4", "008", "住民税", Nothing},
                               {"5", "001", "年末調整", Nothing},
                               {"6", "001", "前月有休残", Nothing},
                               {"6", "002", "前有休残時", Nothing},
                               {"6", "003", "当月消化", Nothing},
                               {"6", "004", "時間消化", Nothing},
                               {"6", "005", "当月有休残", Nothing},
                               {"6", "006", "当月時間残", Nothing},
                               {"6", "007", "前々月60超", Nothing},
                               {"6", "008", "前月60超", Nothing},
                               {"6", "009", "振替消化", Nothing},
                               {"6", "010", "振替可能残", Nothing},
                               {"6", "011", "手当時間", Nothing},
                               {"6", "012", "翌月振替残", Nothing}
                               }

        '初期データを設定する
        For rowNumber As Integer = 0 To table.GetLength(0) - 1
            Dim r As NkyKyuyoKoumokuZokuseiData.M_NkyKyuyoKoumokuZokuseiRow
            ' The parentheses make no difference here; VB calls the parameterless method either
            ' way.
            r = ds.M_NkyKyuyoKoumokuZokusei.NewM_NkyKyuyoKoumokuZokuseiRow()
            r.JimushoID = usercontext.JimushoID
            r.NaibuID = usercontext.Komonsaki.NaibuID
            r.KoumokuKbn = table(rowNumber, 0)
            ' The code is copied as text with its leading zeros kept, unlike KoumokuID in the
            ' other functions, which is parsed to an Integer.
            r.KoumokuZokuseiCode = table(rowNumber, 1)
            r.StartYmd = "00000000"
            r.EndYmd = "99999999"
            If table(rowNumber, 2) Is Nothing Then
                r.SetKoumokuZokuseiNameNull()
            Else
                r.KoumokuZokuseiName = table(rowNumber, 2)
            End If
            ' Column 3 is Nothing on every row, so every attribute row is added with a DBNull
            ' Comment.
            If table(rowNumber, 3) Is Nothing Then
                r.SetCommentNull()
            Else
                r.Comment = table(rowNumber, 3)
            End If
            r.LastUpdateUserID = usercontext.User.UserID
            r.LastUpdateTime = Now
            ' A row's key includes both KoumokuKbn and ZokuseiCode, so the same code, such as
            ' "002", can appear under kbn 1, 2, 4 and 6 as separate rows.
            ds.M_NkyKyuyoKoumokuZokusei.AddM_NkyKyuyoKoumokuZokuseiRow(r)
        Next

        ' The returned object is the same ds that was passed in, now holding the 45 new attribute
        ' rows.
        Return ds

    End Function
#End Region
End Class
