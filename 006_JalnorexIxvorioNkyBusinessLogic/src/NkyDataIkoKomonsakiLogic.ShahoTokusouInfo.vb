' Derives social-insurance qualification acquisition and loss dates for one employee from a
' birthday, hire date and retirement date, and resets the working state this partial class keeps
' per client and per employee. GetShahoTokusouInfo builds one Hashtable in three passes: age-based
' dates from the birthday via GetAgeDate, then hire-date acquisition values, then retirement-date
' loss values that may replace the age-based ones. ClearKomonsakiData resets every cached row,
' code and item array, while ClearShainData resets only the employee-level subset, so both must
' allocate the shared arrays with the same sizes. ConvertTimeToMinute and ConvertSpaceToNull are
' small value converters.
Imports Jalnorex.Ixvorio.Framework.BusinessLogic
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Data.Utility
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Audit
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

Partial Public Class NkyDataIkoKomonsakiLogic
    Inherits BusinessLogicBase

#Region "Member Variables"

#End Region

    ''' <summary>
    ''' One payroll item definition; arrays of it are allocated per item group in
    ''' ClearKomonsakiData, so a new array holds default values (Nothing strings, zero IDs and
    ''' counters, False flag) until filled.
    ''' </summary>
    Private Structure KyuyoKoumoku
        Public KoumokuName As String

        Public KoteiHendouKbn As String

        Public BuaiKbn As String

        Public KazeiKbn As String

        Public ZangyouKbn As String

        Public KoyouKbn As String

        Public HoushuShukeiKbn As String

        Public KyuyoWinKoumokuKbn As String

        Public KyuyoWinKoumokuID As Integer

        Public KintaiKoumokuKbn As String

        Public KintaiKoumokuID As Integer

        Public TankaKoumokuKbn As String

        Public TankaKoumokuID As Integer

        Public ShikyuKoumokuKbn As String

        Public ShikyuKoumokuID As Integer

        Public KojoKoumokuKbn As String

        Public KojoKoumokuID As Integer

        Public SonotaKoumokuKbn As String

        Public SonotaKoumokuID As Integer

        Public BuaiCounter As Integer

        Public KoumokuUseFlg As Boolean

    End Structure

    ''' <summary>
    ''' One payroll detail item cell; it is held in two-dimensional arrays whose first index is a
    ''' period slot (0 to 12 for salary, 0 to 5 for bonus) and whose second index is the item
    ''' position.
    ''' </summary>
    Private Structure KyuyoMeisaiKoumoku
        Public KoumokuLayoutID As Integer

        Public KoumokuKbn As String

        Public KoumokuID As Integer

        Public KoumokuName As String

        Public KoumokuSetteichi As String

        Public KeisanKoumokuKbn As String

        Public KeisanShikiUseFlg As Boolean

        Public KoteiHendouKbn As String

        Public ChinginShukeiKbn As String

        Public HoushuShukeiKbn As String

        Public KazeiTaisho As String
        Public HikazeiTaisho As String

        Public KoumokuUseFlg As Boolean

    End Structure

    ''' <summary>
    ''' One employee-specific item with its setting value; arrays of it are reallocated for every
    ''' employee by both clear routines.
    ''' </summary>
    Private Structure KyuyoShainKoumoku
        Public KoumokuKbn As String
        Public KoumokuID As Integer
        Public KoumokuName As String
        Public KoumokuSetteichi As String

        Public KoteiHendouKbn As String
        Public KyuyoWinKoumokuKbn As String
        Public KyuyoWinKoumokuID As Integer

        Public KeisanShikiUseFlg As Boolean
        Public KoumokuUseFlg As Boolean
    End Structure

    Private Structure FuyoNinzu
        Public FuyoTotal As Integer
        Public TokuFuyo As Integer
        Public RojinFuyo As Integer
        Public RosinFuyo As Integer
        Public RogaiFuyo As Integer
        Public ShogaiTotal As Integer
        Public TokuShogai As Integer
        Public DokyoShogai As Integer
    End Structure

#Region "取引先情報取得"
    ''' <summary>
    ''' 社員情報の生年月日・入社年月日・退職年月日から各保険の資格取得年月日・資格喪失年月日を取得します。
    ''' </summary>
    ''' <param name="usercontext">ユーザーコンテキスト</param>
    ''' <param name="paramDate">パラメータ</param>
    ''' <returns>資格取得年月日・資格喪失年月日</returns>
    ''' <remarks> 
    ''' </remarks>
    Friend Function GetShahoTokusouInfo(ByVal usercontext As UserContextData, ByVal paramDate As Hashtable) As Hashtable

        ' Keys are added only when their inputs allow, so a caller must treat a missing key as "no
        ' date"; with DBNull for every input the table comes back empty.
        Dim _result As New Hashtable

        Dim _birthday As Date
        ' Stays at the default Date when the birthday is DBNull; it is read only inside
        ' birthday-guarded branches, so the default never reaches AgeCalc.
        Dim _birthYmd As New Date

        Dim yyyy As Int32
        Dim du As DateUtil
        '複数年度の場合のエラー対応 
        Dim JigyoNendo As Date

        JigyoNendo = usercontext.Komonsaki.FromJigyoNendo
        yyyy = JigyoNendo.Year

        du = New DateUtil

        Try
            ' Only DBNull.Value counts as "not set", so callers must put all three keys in
            ' paramDate and use DBNull for absent dates rather than leaving a key out.
            If paramDate("Birthday") IsNot DBNull.Value Then        '社員情報 生年月日
                _birthday = CDate(paramDate("Birthday"))
                '時間を切り捨てた日付
                _birthYmd = New Date(_birthday.Year, _birthday.Month, _birthday.Day)
            End If

            '資格喪失年月日【健康保険料】(75歳到達日)
            If paramDate("Birthday") IsNot DBNull.Value Then
                ' Hashtable.Add throws on a duplicate key while Remove of an absent key does
                ' nothing, so every assignment here removes before adding to behave as an
                ' overwrite.
                _result.Remove("KenpoSoshitsuYmd")
                ' The health insurance loss date is the day the employee turns 75 itself, with no
                ' day subtracted, unlike the other age-based dates below.
                _result.Add("KenpoSoshitsuYmd", GetAgeDate(paramDate("Birthday"), 75))
            End If

            '資格取得年月日【介護保険料】(40歳到達日の前日)
            If paramDate("Birthday") IsNot DBNull.Value Then
                _result.Remove("KaigoShutokuYmd")
                ' The day before the 40th birthday: for someone born on 1 April of year Y,
                ' GetAgeDate gives 1 April of Y+40, so the value is 31 March of Y+40.
                _result.Add("KaigoShutokuYmd", GetAgeDate(paramDate("Birthday"), 40).AddDays(-1))
            End If

            '資格喪失年月日【介護保険料】(65歳到達日の前日)
            If paramDate("Birthday") IsNot DBNull.Value Then
                _result.Remove("KaigoSoshitsuYmd")
                ' This age-based value is the default that the retirement pass may replace with an
                ' earlier date.
                _result.Add("KaigoSoshitsuYmd", GetAgeDate(paramDate("Birthday"), 65).AddDays(-1))
            End If

            '資格喪失年月日【厚生年金保険料】(70歳到達日の前日)
            If paramDate("Birthday") IsNot DBNull.Value Then
                _result.Remove("KounenSoshitsuYmd")
                _result.Add("KounenSoshitsuYmd", GetAgeDate(paramDate("Birthday"), 70).AddDays(-1))
            End If


            If paramDate("Birthday") IsNot DBNull.Value Then
                '資格喪失年月日【雇用保険料】
                '生年月日の月日（MMDD）が4/1以前の場合、生年月日に64年を加算した年の3月31日、
                '以降の場合、生年月日に65年を加算した年の3月31日
                If CDate(paramDate("Birthday")).ToString("MMdd").CompareTo("0401") <= 0 Then
                    _result.Remove("KoyouSoshitsuYmd")
                    Dim koyouAgeDate As Date = CDate(paramDate("Birthday")).AddYears(64)
                    ' Only the year of the shifted date is used, so the leap-day clamping of
                    ' AddYears cannot change the result.
                    Dim koyouSoshitsuYmd As Date = New DateTime(koyouAgeDate.Year, 3, 31)
                    _result.Add("KoyouSoshitsuYmd", koyouSoshitsuYmd)
                Else
                    _result.Remove("KoyouSoshitsuYmd")
                    Dim koyouAgeDate As Date = CDate(paramDate("Birthday")).AddYears(65)
                    Dim koyouSoshitsuYmd As Date = New DateTime(koyouAgeDate.Year, 3, 31)
                    _result.Add("KoyouSoshitsuYmd", koyouSoshitsuYmd)
                End If

            End If

            '資格喪失年月日【厚生年金基金】(70歳到達日の前日)
            If paramDate("Birthday") IsNot DBNull.Value Then
                _result.Remove("KikinSoshitsuYmd")
                _result.Add("KikinSoshitsuYmd", GetAgeDate(paramDate("Birthday"), 70).AddDays(-1))
            End If


            If paramDate("NyushaYmd") IsNot DBNull.Value Then           '社員情報  入社年月日


                '時間を切り捨てた日付
                Dim nyushaYmd_1 As Date = CDate(paramDate("NyushaYmd"))
                ' The time of day is dropped so that AgeCalc sees two plain dates.
                Dim nyushaYmd As New DateTime(nyushaYmd_1.Year, nyushaYmd_1.Month, nyushaYmd_1.Day)

                ' Unlike nyushaYmd, this keeps any time of day and is compared against dates
                ' derived from the raw birthday, which keep the birthday's time of day.
                Dim nyushaYmd_2 As Date = CDate(paramDate("NyushaYmd"))
                '資格取得年月日【健康保険料】  
                '生年月日が設定されていて、入社年月日が健康保険資格喪失年月日以前である場合、入社年月日を資格取得年月日【健康保険料】に設定
                If paramDate("Birthday") IsNot DBNull.Value Then
                    ' A hire later than the 75th birthday leaves KenpoShutokuYmd absent rather
                    ' than setting another date.
                    If nyushaYmd_2.CompareTo(CDate(_result.Item("KenpoSoshitsuYmd"))) <= 0 Then
                        _result.Remove("KenpoShutokuYmd")
                        _result.Add("KenpoShutokuYmd", CDate(paramDate("NyushaYmd")))
                    End If
                Else
                    ' 生年月日が設定されていない場合、入社年月日を資格取得年月日【健康保険料】に設定
                    _result.Remove("KenpoShutokuYmd")
                    _result.Add("KenpoShutokuYmd", CDate(paramDate("NyushaYmd")))

                End If

                '資格取得年月日【介護保険料】 
                '生年月日が設定されていて、入社年月日時点の年齢が40歳以上65歳未満であれば入社年月日を資格取得年月日【介護保険料】に設定						
                If paramDate("Birthday") IsNot DBNull.Value Then
                    '入社年月日時点での年齢を計算
                    If DateUtil.AgeCalc(_birthYmd, nyushaYmd) >= 40 AndAlso DateUtil.AgeCalc(_birthYmd, nyushaYmd) < 65 Then
                        _result.Remove("KaigoShutokuYmd")
                        _result.Add("KaigoShutokuYmd", CDate(paramDate("NyushaYmd")))
                    End If
                End If

                '資格取得年月日【厚生年金保険料】
                '入社年月日を資格取得年月日【厚生年金保険料】に設定						
                _result.Remove("KounenShutokuYmd")
                ' Set from the hire date whatever the age, with no check against the pension loss
                ' date.
                _result.Add("KounenShutokuYmd", CDate(paramDate("NyushaYmd")))

                '資格取得年月日【雇用保険料】
                '生年月日が設定されていて、入社年月日が雇用保険資格喪失年月日以前である場合
                '入社年月日を資格取得年月日【雇用保険料】に設定。										
                If paramDate("Birthday") IsNot DBNull.Value Then
                    ' Relies on KoyouSoshitsuYmd having been added in the birthday pass above;
                    ' that pass must run first or CDate of the missing entry would not give a real
                    ' loss date.
                    If nyushaYmd_2.CompareTo(CDate(_result.Item("KoyouSoshitsuYmd"))) <= 0 Then
                        _result.Remove("KoyouShutokuYmd")
                        _result.Add("KoyouShutokuYmd", CDate(paramDate("NyushaYmd")))
                    End If
                Else
                    '生年月日が設定されていない場合、入社年月日を資格取得年月日【雇用保険料】に設定						
                    _result.Remove("KoyouShutokuYmd")
                    _result.Add("KoyouShutokuYmd", CDate(paramDate("NyushaYmd")))
                End If


                '資格取得年月日【厚生年金基金】
                '入社年月日時点の年齢が70歳未満であれば入社年月日を資格取得年月日【厚生年金基金】に設定
                If paramDate("Birthday") IsNot DBNull.Value Then
                    '入社年月日時点での年齢を計算
                    If DateUtil.AgeCalc(_birthYmd, nyushaYmd) < 70 Then
                        _result.Remove("KikinShutokuYmd")
                        _result.Add("KikinShutokuYmd", CDate(paramDate("NyushaYmd")))
                    End If
                Else
                    _result.Remove("KikinShutokuYmd")
                    _result.Add("KikinShutokuYmd", CDate(paramDate("NyushaYmd")))
                End If
            End If

            ' Retirement can only move a loss date earlier: each check uses a strict comparison
            ' against the age-based value and stores the day after retirement, e.g. retiring on
            ' day R before the 75th birthday gives R+1.
            If paramDate("TaishokuYmd") IsNot DBNull.Value Then         '社員情報  退職年月日
                Dim taishokuYmd As Date = CDate(paramDate("TaishokuYmd"))

                '資格喪失年月日【健康保険料】
                '生年月日が設定されていて、退職年月日が資格喪失年月日【健康保険料】よりも前である場合、
                '退職年月日の翌日を資格喪失年月日【健康保険料】に設定
                If paramDate("Birthday") IsNot DBNull.Value Then
                    ' Retiring exactly on the age-based loss date keeps that date, because the
                    ' comparison is strictly less than.
                    If taishokuYmd.CompareTo(CDate(_result.Item("KenpoSoshitsuYmd"))) < 0 Then
                        _result.Remove("KenpoSoshitsuYmd")
                        _result.Add("KenpoSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                    End If
                Else
                    '生年月日が設定されていない場合、退職年月日の翌日を資格喪失年月日【健康保険料】に設定
                    _result.Remove("KenpoSoshitsuYmd")
                    ' Without a birthday there is no age limit to compare against, so the day
                    ' after retirement is always used.
                    _result.Add("KenpoSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                End If


                '資格喪失年月日【介護保険料】
                '退職年月日が40歳到達日の前日以降で、且つ資格喪失年月日【介護保険料】よりも前である場合、
                '退職年月日の翌日を資格喪失年月日【介護保険料】に設定
                If paramDate("Birthday") IsNot DBNull.Value Then
                    Dim _Age40BeforeDate As Date
                    _Age40BeforeDate = GetAgeDate(paramDate("Birthday"), 40).AddDays(-1)
                    ' A retirement before the day preceding the 40th birthday leaves the
                    ' age-65-based loss date in place, since no long-term care coverage had
                    ' started to end.
                    If taishokuYmd.CompareTo(_Age40BeforeDate) >= 0 AndAlso taishokuYmd.CompareTo(CDate(_result.Item("KaigoSoshitsuYmd"))) < 0 Then
                        _result.Remove("KaigoSoshitsuYmd")
                        _result.Add("KaigoSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                    End If
                Else
                    ' 生年月日が設定されていない場合、退職年月日の翌日を資格喪失年月日【介護保険料】に設定
                    _result.Remove("KaigoSoshitsuYmd")
                    _result.Add("KaigoSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))

                End If

                '資格喪失年月日【厚生年金保険料】
                '退職年月日が資格喪失年月日【厚生年金保険料】よりも前である場合、退職年月日の翌日を資格喪失年月日【厚生年金保険料】に設定
                If paramDate("Birthday") IsNot DBNull.Value Then
                    ' Same rule as health insurance, against the day before the 70th birthday
                    ' computed in the first pass.
                    If taishokuYmd.CompareTo(CDate(_result.Item("KounenSoshitsuYmd"))) < 0 Then
                        _result.Remove("KounenSoshitsuYmd")
                        _result.Add("KounenSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                    End If
                Else
                    _result.Remove("KounenSoshitsuYmd")
                    _result.Add("KounenSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                End If


                '資格喪失年月日【雇用保険料】
                '生年月日が設定されていて、退職年月日が資格喪失年月日【雇用保険料】よりも前である場合、退職年月日の翌日を資格喪失年月日【雇用保険料】に設定。						
                If paramDate("Birthday") IsNot DBNull.Value Then
                    ' Compares against the 31 March date from the birthday pass, so a retirement
                    ' after that date keeps the 31 March value.
                    If taishokuYmd.CompareTo(CDate(_result.Item("KoyouSoshitsuYmd"))) < 0 Then
                        _result.Remove("KoyouSoshitsuYmd")
                        _result.Add("KoyouSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                    End If
                Else
                    '生年月日が設定されていない場合、退職年月日の翌日を資格喪失年月日【雇用保険料】に設定
                    _result.Remove("KoyouSoshitsuYmd")
                    _result.Add("KoyouSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                End If

                '資格喪失年月日【厚生年金基金】
                '生年月日が設定されていて、退職年月日が資格喪失年月日【厚生年金基金】よりも前である場合、退職年月日の翌日を資格喪失年月日【厚生年金基金】に設定
                If paramDate("Birthday") IsNot DBNull.Value Then
                    If taishokuYmd.CompareTo(CDate(_result.Item("KikinSoshitsuYmd"))) < 0 Then
                        _result.Remove("KikinSoshitsuYmd")
                        _result.Add("KikinSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                    End If
                Else
                    '生年月日が設定されていない場合、退職年月日の翌日を資格喪失年月日【厚生年金基金】に設定
                    _result.Remove("KikinSoshitsuYmd")
                    _result.Add("KikinSoshitsuYmd", CDate(paramDate("TaishokuYmd")).AddDays(1))
                End If
            End If

        Catch
            ' Rethrows the original exception with its stack unchanged; nothing is cleaned up here
            ' and no partial result is returned.
            Throw
        End Try
        Return _result
    End Function

    ''' <summary>
    ''' 指定した年齢に達する日付を返します。
    ''' </summary>
    ''' <param name="birthDate">誕生日</param>
    ''' <param name="age">年齢</param>
    ''' <returns>指定した年齢に達する日付</returns>
    ''' <remarks></remarks>
    Private Function GetAgeDate(ByVal birthDate As Date, ByVal age As Integer) As Date
        ' AddYears clamps 29 February to 28 February in a non-leap target year, so the day numbers
        ' differ only in that case.
        Dim ageDate As Date = birthDate.AddYears(age)
        If birthDate.Day <> ageDate.Day Then
            ' Turns a clamped 28 February into 1 March, so someone born on 29 February reaches a
            ' given age on 1 March in a non-leap year.
            ageDate = birthDate.AddYears(age).AddDays(1)
        End If
        Return ageDate
    End Function
#End Region

#Region "Clear"

    '*************************************************************************************
    '機能：ClearKomonsakiData()
    '説明：顧問先配下データを初期化します。
    '引数：    
    '戻値：   なし
    '*************************************************************************************
    Private Sub ClearKomonsakiData()

        ' Resets every client-level cache, including company, rate and payment-day rows that
        ' ClearShainData leaves alone, before work on a new client starts.
        KaishaRow = Nothing                         '前使用した会社ROW確保を初期化
        ZeiritsuRow = Nothing
        ShainRow = Nothing                          '前使用した社員ROW確保を初期化
        KyuyoRow = Nothing                          '前使用した給与ROW確保を初期化
        KyuyoMeisaiRow = Nothing                    '前使用した給与明細ROW確保を初期化
        ShoyoMeisaiRow = Nothing                    '前使用した賞与明細ROW確保を初期化
        SanteiRow = Nothing
        ShainInfoRow = Nothing
        KyuyoShikyubiRow = Nothing
        ShoyoShikyubiRow = Nothing

        KoyouKbnName = Nothing                      '雇用区分名称
        BukaName = Nothing                          '部課名称
        YakushokuCode = Nothing                     '役職コード
        YakushokuName = Nothing                     '役職名称

        FreeKoumokuCode1 = Nothing                  '自由項目コード1
        FreeKoumokuCode2 = Nothing                  '自由項目コード2
        FreeKoumokuCode3 = Nothing                  '自由項目コード3
        FreeKoumokuCode4 = Nothing                  '自由項目コード4
        FreeKoumokuCode5 = Nothing                  '自由項目コード5

        KyuyoKintaiZokuseiCode = Nothing            '給与・勤怠属性コード
        KyuyoTankaZokuseiCode = Nothing             '給与・単価属性コード
        KyuyoShikyuZokuseiCode = Nothing            '給与・支給属性コード
        KyuyoKojoZokuseiCode = Nothing              '給与・控除属性コード
        KyuyoSonotaZokuseiCode = Nothing            '給与・その他属性コード
        KyuyoYuukyuZokuseiCode = Nothing            '給与・有給休暇属性コード

        ShoyoShikyuZokuseiCode = Nothing            '賞与・支給属性コード
        ShoyoKojoZokuseiCode = Nothing              '賞与・控除属性コード
        ShoyoSonotaZokuseiCode = Nothing            '賞与・その他属性コード

        ' Every code and name above goes back to Nothing, so later reads must handle Nothing until
        ' each value is loaded again for the new client.
        KenpoCode = Nothing                         '健康保険

        '給与基本給支給項目情報を取得
        KyuyoBuai = New KyuyoKoumoku(38 - 1) {}

        '給与手当支給項目情報を取得
        KyuyoTeate = New KyuyoKoumoku(18 - 1) {}

        '給与控除支給項目情報を取得
        KyuyoKojo = New KyuyoKoumoku(21 - 1) {}

        '給与手当（通勤手当）支給項目情報を取得
        KyuyoTeateTsukin = New KyuyoKoumoku(18 - 1) {}

        '給与手当（通勤手当/FROM TO）支給項目情報を取得
        KyuyoTeateFrom = New KyuyoKoumoku(2 - 1) {}
        ' These item arrays use the "count - 1" upper bound, so KyuyoTeateTo holds exactly 2
        ' elements and KyuyoBuai 38 (indexes 0 to 37).
        KyuyoTeateTo = New KyuyoKoumoku(2 - 1) {}

        '賞与手当支給項目情報を取得
        ShoyoTeate = New KyuyoKoumoku(18 - 1) {}

        '賞与控除支給項目情報を取得
        ShoyoKojo = New KyuyoKoumoku(21 - 1) {}

        ''******************************************************************************
        '関数特有部分 Start
        SystemNendo = Nothing
        ' Zero means "not yet determined" for these two counters until they are filled in for the
        ' new client.
        SystemTsuki = 0
        SystemKai = 0

        ' Both flags start False for every client and must be set again if that client needs them.
        KyuyoHasuUseFlg = False
        ShoyoHasuUseFlg = False

        '社員単価項目を格納するための構造体配列
        ShainTanka = New KyuyoShainKoumoku(20) {}

        '社員手当項目を格納するための構造体配列
        ShainTeate = New KyuyoShainKoumoku(30) {}

        '社員控除項目を格納するための構造体配列
        ShainKojo = New KyuyoShainKoumoku(30) {}

        ' Counters that belong to one employee; both clear routines zero them.
        GensenFuyosu = 0
        Tsukinhi = 0

        '月日データ構造体の確保
        KyuyoMeisaiKintai = New KyuyoMeisaiKoumoku(12, 36) {} '給与データパートの勤怠項目
        ' Dimensions are upper bounds, so (12, 36) allocates 13 by 37 elements and index 12 is
        ' valid in the first dimension.
        KyuyoMeisaiTanka = New KyuyoMeisaiKoumoku(12, 36) {}  '給与データパートの単価項目
        KyuyoMeisaiShikyu = New KyuyoMeisaiKoumoku(12, 24) {} '給与データパートの支給項目
        KyuyoMeisaiKojo = New KyuyoMeisaiKoumoku(12, 36) {}   '給与データパートの控除項目
        KyuyoMeisaiSonota = New KyuyoMeisaiKoumoku(12, 2) {}  '給与データパートのその他項目

        ' Bonus detail arrays have 6 period slots (indexes 0 to 5) in the first dimension.
        ShoyoMeisaiShikyu = New KyuyoMeisaiKoumoku(5, 24) {}  '賞与データパートの支給項目
        ShoyoMeisaiKojo = New KyuyoMeisaiKoumoku(5, 36) {}    '賞与データパートの控除項目
        ShoyoMeisaiSonota = New KyuyoMeisaiKoumoku(5, 2) {}   '賞与データパートのその他項目

        ' Thirteen elements each (indexes 0 to 12), matching the first dimension of the salary
        ' detail arrays.
        TsukinIkkatsuShikyu = New Decimal(12) {}    '月別の一括支給を格納するための配列
        KyuyoMeisaiKoteikyu = New Decimal(12) {}    '給与明細の固定給合計額を格納するための配列

        ' New Boolean arrays start all False, so every slot reads as "no detail row" until it is
        ' set.
        KyuyoMeisaiExistFlg = New Boolean(12) {}    '給与明細テーブルにデータがあるかを示す配列

        ''******************************************************************************
        '関数特有部分 End
    End Sub

#End Region

#Region "ClearShainData()"

    ''' <summary>
    ''' Resets only the employee-level state; company rows, item definition arrays, attribute codes
    ''' and the client-wide counters and flags keep their values across employees.
    ''' </summary>
    Private Sub ClearShainData()

        ShainRow = Nothing                             '前使用した社員ROW確保を初期化
        KyuyoRow = Nothing                             '前使用した給与ROW確保を初期化
        KyuyoMeisaiRow = Nothing                       '前使用した給与明細ROW確保を初期化
        ShoyoMeisaiRow = Nothing                       '前使用した賞与明細ROW確保を初期化
        SanteiRow = Nothing
        ShainInfoRow = Nothing

        '社員単価項目を格納するための構造体配列
        ShainTanka = New KyuyoShainKoumoku(20) {}

        '社員手当項目を格納するための構造体配列
        ShainTeate = New KyuyoShainKoumoku(30) {}

        '社員控除項目を格納するための構造体配列
        ShainKojo = New KyuyoShainKoumoku(30) {}

        GensenFuyosu = 0
        Tsukinhi = 0

        '月日データ構造体の確保
        KyuyoMeisaiKintai = New KyuyoMeisaiKoumoku(12, 36) {} '給与データパートの勤怠項目
        KyuyoMeisaiTanka = New KyuyoMeisaiKoumoku(12, 36) {}  '給与データパートの単価項目
        KyuyoMeisaiShikyu = New KyuyoMeisaiKoumoku(12, 24) {} '給与データパートの支給項目
        KyuyoMeisaiKojo = New KyuyoMeisaiKoumoku(12, 36) {}   '給与データパートの控除項目
        KyuyoMeisaiSonota = New KyuyoMeisaiKoumoku(12, 2) {}  '給与データパートのその他項目

        ShoyoMeisaiShikyu = New KyuyoMeisaiKoumoku(5, 24) {}  '賞与データパートの支給項目
        ShoyoMeisaiKojo = New KyuyoMeisaiKoumoku(5, 36) {}    '賞与データパートの控除項目
        ShoyoMeisaiSonota = New KyuyoMeisaiKoumoku(5, 2) {}   '賞与データパートのその他項目

        TsukinIkkatsuShikyu = New Decimal(12) {}    '月別の一括支給を格納するための配列
        KyuyoMeisaiKoteikyu = New Decimal(12) {}    '給与明細の固定給合計額を格納するための配列

        ' Reallocating rather than clearing the existing array also drops any reference another
        ' caller may still hold to the old array.
        KyuyoMeisaiExistFlg = New Boolean(12) {}    '給与明細テーブルにデータがあるかを示す配列

    End Sub

#End Region

#Region "変換処理"

    '----------------------------------------------------------------------*
    '+ ConvertTimeToMinute()
    '+--------------
    '+ 引数 - 時間（10進数）
    '+ 戻値 - 時.分形式の値
    '+ 機能 -
    '| 時間の小数部を分に換算し、時.分形式（分を小数第2位まで）に変換する
    '|
    '----------------------------------------------------------------------*
    Private Function ConvertTimeToMinute(ByVal timeValue As Decimal) As Decimal
        Dim _isMinus As Boolean = False
        Dim _minute As Decimal = NullReplace.NDec("0.000")
        ' Strips the sign first so RoundDown works on a positive value and the sign is put back at
        ' the end; -1.25 becomes 1.25, converts to 1.15, and returns -1.15.
        If timeValue < 0 Then
            _isMinus = True
            timeValue = -timeValue
        End If

        ' The whole hours stay as the integer part, and the fractional hours times 60 are rounded
        ' to whole minutes by Math.ToHalfAjust and divided by 100 into two decimal places: 1.25
        ' gives 1 + 15 / 100 = 1.15, and 1.5 gives 1.30.
        _minute = NullReplace.NDec(Math.RoundDown(timeValue, 0)) + Math.ToHalfAjust(((timeValue - Math.RoundDown(timeValue, 0)) * 60), 0) / 100

        If _isMinus Then
            _minute = -_minute
        End If

        Return _minute
    End Function

    '----------------------------------------------------------------------*
    '+ ConvertSpaceToNull ()
    '+--------------
    '+ 引数 - 入力値
    '+ 戻値 - 変換後の値
    '+ 機能 -
    '| 空文字または空白のみの場合は、Nothingに変換する
    '|
    '----------------------------------------------------------------------*
    Private Function ConvertSpaceToNull(ByVal value As String) As String
        ' NullReplace.NStr is applied before Trim so a Nothing input is checked the same way as an
        ' empty one; "   " returns Nothing.
        If String.Empty.Equals(NullReplace.NStr(value).Trim) Then
            Return Nothing
        End If

        ' A non-blank value is returned untrimmed, so " A " comes back with its spaces.
        Return value
    End Function

#End Region

End Class
