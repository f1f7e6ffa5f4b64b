' Lists every employee from the local employee data in a sheet, marks whether each employee code
' appears in the cloud member list, lets the user toggle a per-employee usage flag, and exports
' the flagged but unregistered employees to a CSV. Load takes an exclusion lock, fetches company
' info, the member list and the employee data, then fills the sheet through SetData; any failure
' on that path sets IsErr. On closing, SaveData copies the sheet flags back into the data set and
' sends it to the gateway unless IsErr is set, and the lock is released in a Finally block. F8
' builds the CSV through CreateDataset, which relies on GetTodofukenCode and CreateSeedValue.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports GrapeCity.Win.ElTabelle
Imports Framework.Library.CSV
Imports System.Text.RegularExpressions

<ClassVersion("11.3.0")> _
Public Class frmNkyShainInputCheck
  Inherits frmNkyBase

  ''' <summary>
  ''' Filled in Load from the business gateway; SetData reads it, SaveData writes CloudKyuyoKbn back
  ''' into its rows, and CreateDataset looks rows up in it by ShainCode.
  ''' </summary>
  Private NkyShainInfoData As NkyShainInfoData                                'データセット
  ''' <summary>
  ''' Member list from the cloud service; SetData matches its employeeCD values against ShainCode to
  ''' decide each row's registration state.
  ''' </summary>
  Private EmployeeList As net.essamcloud.www.employeeList                     '集い会員一覧
  ''' <summary>
  ''' Set when Load aborts or throws; the Closing handler then skips SaveData, so data that was
  ''' never fully loaded is not sent back.
  ''' </summary>
  Private IsErr As Boolean = False

  'シート列定義
  Private Const ColRegistKbn As Integer = 0                                  '状況
  ''' <summary>
  ''' Holds the per-employee Boolean flag that F6/F7 set in bulk and SaveData writes back; column 0
  ''' holds the string "1" (found in the member list) or "0" (not found), set by SetData.
  ''' </summary>
  Private Const ColCloudKyuyoKbn As Integer = 1                              '利用選択
  Private Const ColShainCode As Integer = 2                                  '社員コード
  Private Const ColShainName As Integer = 3                                  '社員名
  Private Const ColRiyoshaID As Integer = 4                                  '利用者ID
  Private Const ColRiyoshaName As Integer = 5                                '利用者名

  '****************************************************************************
  ''' <summary>
  ''' 社員情報登録状況確認
  ''' </summary>
  ''' <remarks></remarks>
  '****************************************************************************

#Region "フォームイベント処理"
  '****************************************************************************
  ''' <summary>
  ''' 初期表示処理
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  '****************************************************************************
  Private Sub frmNkyShainInputCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim biz As New ServiceGateway.NkyShainInputCheckBusinessLogicGW()
    ' The progress dialog is shown before the lock and the service calls, because all of them may
    ' take time.
    Dim prg As JalnorexProgressDialog = New JalnorexProgressDialog
    Try
      prg.UseWaitMessage = True
      prg.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
      prg.Show(Me)

      '排他制御
      ExclusionRegist()
      ' If the lock cannot be taken, the form closes at once; IsErr keeps the Closing handler from
      ' saving.
      If IsExclusionError Then
        IsErr = True
        CloseMe()
        Return
      End If

      'ユーザー情報チェック
      Dim cinfo As net.essamcloud.www.companyInfo = NkyCommon.GetCompanyInfo(UserContext, True)
      If cinfo Is Nothing Then
        IsErr = True
        CloseMe()
        Return
      End If

      '集い所属会員を全件取得
      EmployeeList = NkyCommon.GetEmployeeList(UserContext)
      If EmployeeList Is Nothing Then
        IsErr = True
        CloseMe()
        Return
      End If

      ' The data set must be loaded before SetData, which sizes the sheet from
      ' M_NkyShainInfo.Count.
      NkyShainInfoData = CType(biz.GetData(UserContext), NkyShainInfoData)

      '表示データを設定
      SetData()

      'ファンクションキーの表示制御
      SetFuncEnabled()
      ' On success the dialog is closed here and set to Nothing, so the Finally block does not
      ' close it a second time.
      prg.Close()
      prg.Dispose()
      prg = Nothing
    Catch ex As System.Exception
      ' The form is not closed here, but IsErr still stops SaveData when the user closes it.
      IsErr = True
      NkyCommon.ShowExceptionMessage(ex)
    Finally
      If prg IsNot Nothing Then
        prg.Close()
        prg.Dispose()
        prg = Nothing
      End If
      If biz IsNot Nothing Then
        biz = Nothing
      End If
    End Try

  End Sub

  '****************************************************************************
  ''' <summary>
  ''' フォームクロージング処理
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  '****************************************************************************
  Private Sub frmNkyShainInputCheck_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
    Try
      ' After a failed load, saving is skipped, but the Finally block still releases the exclusion
      ' lock.
      If IsErr Then
        Return
      End If
      '登録処理
      SaveData()
    Catch ex As Exception
      NkyCommon.ShowExceptionMessage(ex)
    Finally
      '排他解除
      ExclusionRelease()
    End Try
  End Sub

  ''' <summary>
  ''' F6押下時処理
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub frmNkyShainInputCheck_F6KeyDown() Handles Me.F6KeyDown

    Try

      ' Bulk action runs only when the user answers Yes; any open range selection is cleared
      ' before the column is overwritten.
      If UIUtil.ShowMessage(UserContext, "Nky_Con_CloudKyuyoAllOn", "", "", "", "", "", "") = DialogResult.Yes Then

        shtShainCheck.Redraw = False
        shtShainCheck.KeyAction(KeyAction.UnselectRange)

        ' Sets the usage flag on every row, whatever its registration state.
        For i As Integer = 0 To shtShainCheck.MaxRows - 1 Step 1
          shtShainCheck(ColCloudKyuyoKbn, i).Value = True
        Next

        lblMainTitle.Focus()
        shtShainCheck.Focus()
        ' Focus goes back to the sheet on the flag column, keeping the current row.
        shtShainCheck.ActivePosition = New Position(ColCloudKyuyoKbn, shtShainCheck.ActivePosition.Row)
        shtShainCheck.Redraw = True

      End If

    Catch ex As Exception
      NkyCommon.ShowExceptionMessage(ex)
    End Try

  End Sub

  ''' <summary>
  ''' F7押下時処理
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub frmNkyShainInputCheck_F7KeyDown() Handles Me.F7KeyDown

    Try

      ' Mirror of F6: after confirmation, clears the usage flag on every row.
      If UIUtil.ShowMessage(UserContext, "Nky_Con_CloudKyuyoAllOff", "", "", "", "", "", "") = DialogResult.Yes Then

        shtShainCheck.Redraw = False
        shtShainCheck.KeyAction(KeyAction.UnselectRange)

        For i As Integer = 0 To shtShainCheck.MaxRows - 1 Step 1
          shtShainCheck(ColCloudKyuyoKbn, i).Value = False
        Next

        lblMainTitle.Focus()
        shtShainCheck.Focus()
        shtShainCheck.ActivePosition = New Position(ColCloudKyuyoKbn, shtShainCheck.ActivePosition.Row)
        shtShainCheck.Redraw = True

      End If

    Catch ex As Exception
      NkyCommon.ShowExceptionMessage(ex)
    End Try

  End Sub

  ''' <summary>
  ''' F8押下時処理
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub frmNkyShainInputCheck_F8KeyDown() Handles Me.F8KeyDown

    Try

      Dim isRegistCnt As Boolean = False
      For j As Integer = 0 To shtShainCheck.MaxRows - 1 Step 1
        ' Export needs at least one row marked "0" (not in the member list); otherwise an error
        ' message is shown and nothing is written.
        If shtShainCheck(ColRegistKbn, j).Value.Equals("0") Then
          isRegistCnt = True
          Exit For
        End If
      Next

      If Not isRegistCnt Then
        UIUtil.ShowMessage(UserContext, "Nky_Err_TsudoiIDNoEntry", "", "", "", "", "", "")
        Exit Sub
      End If

      Dim comp As net.essamcloud.www.companyInfo = NkyCommon.GetCompanyInfo(UserContext, False)
      If Not comp Is Nothing Then

        Dim campanyID As String = comp.company.groupID
        Dim campanyName As String = comp.company.companyName

        Dim iskongo As Boolean = False
        ' companyKbn "1" makes CreateDataset add the prefecture and birthday columns.
        If comp.company.companyKbn = "1" Then
          iskongo = True
        End If

        Dim reportFile As String = Nothing

        ' Users for whom both IsKomonsakiUser and isRemote hold get the framework dialog; everyone
        ' else gets the standard dialog opened on the desktop.
        If UserContext.User.IsKomonsakiUser AndAlso AccessController.Instance.isRemote Then
          Dim sfd As New JalnorexSaveFileDialog

          sfd.Title = "保存先の指定"
          sfd.Filter = "集い利用者ファイル(*.csv)|*.csv"
          ' For groupID "G01" and name "ABC" the suggested name is "G01_ABC_利用者情報登録.csv".
          sfd.FileName = campanyID + "_" + campanyName + "_" + "利用者情報登録.csv"
          If sfd.ShowDialog = DialogResult.OK Then
            reportFile = sfd.FileName
          End If
        Else
          Dim sfd As New SaveFileDialog

          sfd.Title = "保存先の指定"
          sfd.Filter = "集い利用者ファイル(*.csv)|*.csv"
          sfd.FileName = campanyID + "_" + campanyName + "_" + "利用者情報登録.csv"
          sfd.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
          If sfd.ShowDialog = DialogResult.OK Then
            reportFile = sfd.FileName
          End If
        End If


        ' Cancelling either dialog leaves reportFile as Nothing, so no file is written.
        If Not reportFile Is Nothing Then

          shtShainCheck.KeyAction(KeyAction.UnselectRange)

          Dim ds As DataSet = CreateDataset(iskongo, campanyID)

          Dim csvUtil As New CsvUtility

          ' Fields are separated by commas and written without enclosing characters.
          Dim csvfotm As New CsvFormat
          csvfotm.Delimiter = ","
          csvfotm.Enclosing = ""
          csvUtil.SaveCsvEx(reportFile, csvfotm, ds.Tables("CsvOutputData"))

          '処理が終わったことを通知
          UIUtil.ShowMessage(UserContext, "Nky_Inf_ShoriEnd", "", "", "", "", "", "")

        End If

      End If

    Catch ex As Exception
      NkyCommon.ShowExceptionMessage(ex)
    End Try

  End Sub
#End Region

#Region "メソッド"

  ''' <summary>
  ''' 表示データ設定処理
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub SetData()

    ' Redraw stays off while rows are filled and is turned back on at the end.
    shtShainCheck.Redraw = False

    'シートの行数設定
    shtShainCheck.MaxRows = NkyShainInfoData.M_NkyShainInfo.Count

    '行の高さを設定
    shtShainCheck.Rows.SetAllRowsHeight(22)

    Dim groupid As String = NkyCommon.GetGroupID(UserContext)
    Dim idx As Integer = 0

    Dim riyoushaID As String = ""
    Dim riyoushaName As String = ""
    Dim isJusin As Boolean = False

    '社員コード昇順で行表示する
    For Each riyoukanshinfo As NkyShainInfoData.M_NkyShainInfoRow In NkyShainInfoData.M_NkyShainInfo.Select("", "ShainCode ASC")

      '先頭行の書式を各行にコピーする
      shtShainCheck.Copy(New Range(0, 0, shtShainCheck.MaxColumns - 1, 0), _
                  New Position(0, idx), DataTransferMode.All)

      ' Rows are filled in ShainCode-ascending order; SaveData and CreateDataset depend on the
      ' same row order.
      shtShainCheck(ColCloudKyuyoKbn, idx).Value = riyoukanshinfo.CloudKyuyoKbn
      shtShainCheck(ColShainCode, idx).Value = riyoukanshinfo.ShainCode
      shtShainCheck(ColShainName, idx).Value = riyoukanshinfo.ShainName

      '社員コードが集いに登録されているかチェック
      For i As Integer = 0 To EmployeeList.employees.Length - 1
        ' Linear search over the member list; the first employeeCD equal to ShainCode wins.
        If EmployeeList.employees(i).employeeCD.Equals(riyoukanshinfo.ShainCode) Then
          riyoushaID = EmployeeList.employees(i).memberID
          riyoushaName = EmployeeList.employees(i).employeeName
          isJusin = True
          Exit For
        End If
      Next

      ' A match fills the member ID and name and marks the row "1"; no match blanks the ID and
      ' marks it "0".
      If isJusin Then
        shtShainCheck(ColRiyoshaID, idx).Value = riyoushaID
        shtShainCheck(ColRiyoshaName, idx).Value = riyoushaName
        shtShainCheck(ColRegistKbn, idx).Value = "1" '登録済み
      Else
        shtShainCheck(ColRiyoshaID, idx).Value = String.Empty
        shtShainCheck(ColRegistKbn, idx).Value = "0" '未登録
      End If

      ' Reset per row so one employee's match cannot carry over to the next.
      isJusin = False
      riyoushaID = String.Empty
      riyoushaName = String.Empty

      idx += 1

    Next
    ' Enter and Tab move between cells; InitCell then sets up the controller's starting cell.
    shtShainCheck.Controller.IsFocusMoveOnEnter = True
    shtShainCheck.Controller.IsCellMoveOnTab = True
    shtShainCheck.Controller.IsMoveOnTab = True
    shtShainCheck.Controller.InitCell()

    shtShainCheck.Redraw = True

  End Sub

  ''' <summary>
  ''' データ登録処理
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub SaveData()

    ' Sheet row idx is paired with the idx-th row of the same ShainCode-ascending selection that
    ' SetData used, so each flag goes back to the employee it was shown for.
    Dim idx As Integer = 0

    '社員コード昇順で行表示する
    For Each riyoukanshinfo As NkyShainInfoData.M_NkyShainInfoRow In NkyShainInfoData.M_NkyShainInfo.Select("", "ShainCode ASC")

      ' NBool turns the cell value into a Boolean before it is stored.
      riyoukanshinfo.CloudKyuyoKbn = NBool(shtShainCheck(ColCloudKyuyoKbn, idx).Value)
      idx += 1

    Next

    Dim biz As New ServiceGateway.NkyShainInputCheckBusinessLogicGW()
    ' The gateway receives the whole data set, including rows whose flag did not change.
    biz.SetData(UserContext, NkyShainInfoData)

  End Sub

  '******************************************************************
  ''' <summary>
  ''' 出力用データセット作成処理
  ''' </summary>
  ''' <param name="isCampany">企業区分</param>
  ''' <param name="campanyID">グループID</param>
  ''' <remarks></remarks>
  '******************************************************************
  Private Function CreateDataset(ByVal isCampany As Boolean, ByVal campanyID As String) As DataSet

    Dim ds As New DataSet
    Dim dr As DataRow

    Dim row As NkyShainInfoData.M_NkyShainInfoRow

    Dim shainCode As String = ""
    Dim riyoushaName As String = ""

    Dim du As New DateUtil

    Dim passIdList As New List(Of Integer)

    ' F8 reads the table by this name, so both names must match.
    ds.Tables.Add("CsvOutputData")

    ds.Tables("CsvOutputData").Columns.Add("MEMBER_ID", GetType(String))
    ds.Tables("CsvOutputData").Columns.Add("PASSWORD", GetType(String))
    ds.Tables("CsvOutputData").Columns.Add("MEMBER_NAME", GetType(String))
    ds.Tables("CsvOutputData").Columns.Add("MEMBER_NAME_RUBY", GetType(String))
    ds.Tables("CsvOutputData").Columns.Add("SEX", GetType(String))
    ds.Tables("CsvOutputData").Columns.Add("EMPLOYEE_NUMBER", GetType(String))
    ' Prefecture and birthday columns come between EMPLOYEE_NUMBER and +GROUP_ID only when
    ' isCampany is True.
    If isCampany Then
      ds.Tables("CsvOutputData").Columns.Add("PRE_CD", GetType(String))
      ds.Tables("CsvOutputData").Columns.Add("BIRTHDAY_ERA", GetType(String))
      ds.Tables("CsvOutputData").Columns.Add("BIRTHDAY_YEAR", GetType(String))
      ds.Tables("CsvOutputData").Columns.Add("BIRTHDAY_MONTH", GetType(String))
      ds.Tables("CsvOutputData").Columns.Add("BIRTHDAY_DAY", GetType(String))
    End If
    ds.Tables("CsvOutputData").Columns.Add("+GROUP_ID", GetType(String))

    ' The first row holds each column's own name, so the first line of the CSV carries the column
    ' names.
    dr = ds.Tables("CsvOutputData").NewRow

    For Each dc As DataColumn In ds.Tables("CsvOutputData").Columns
      dr(dc.ColumnName) = dc.ColumnName
    Next

    ds.Tables("CsvOutputData").Rows.Add(dr)

    For j As Integer = 0 To shtShainCheck.MaxRows - 1 Step 1

      ' Only rows that are unregistered ("0") and have the usage flag on are exported.
      If shtShainCheck(ColRegistKbn, j).Value.Equals("0") AndAlso NBool(shtShainCheck(ColCloudKyuyoKbn, j).Value) Then

        shainCode = NStr(shtShainCheck(ColShainCode, j).Value)

        ' Single quotes are doubled for the filter expression, e.g. code O'1 becomes 'O''1'; the
        ' code came from this table, so index 0 exists.
        row = CType(NkyShainInfoData.M_NkyShainInfo.Select("ShainCode='" & shainCode.Replace("'", "''") & "'")(0), NkyShainInfoData.M_NkyShainInfoRow)

        dr = ds.Tables("CsvOutputData").NewRow

        dr("MEMBER_ID") = row.TsudoiRiyoshaID
        ' Each row gets a fresh 6-character password; passIdList keeps seeds unique within one
        ' export.
        dr("PASSWORD") = UIUtil.GeneratePassword(6, String.Empty, String.Empty, CreateSeedValue(passIdList))
        dr("MEMBER_NAME") = NStr(shtShainCheck(ColShainName, j).Value)
        riyoushaName = row.ShainNameFurigana
        '全角でかつ平仮名に変換
        riyoushaName = StrConv(riyoushaName, VbStrConv.Wide, 0)
        riyoushaName = StrConv(riyoushaName, VbStrConv.Hiragana, 0)
        dr("MEMBER_NAME_RUBY") = riyoushaName
        ' A blank or whitespace-only Seibetsu is exported as "2".
        If row.Seibetsu.Trim = String.Empty Then
          dr("SEX") = "2"
        Else
          dr("SEX") = row.Seibetsu
        End If
        dr("EMPLOYEE_NUMBER") = NStr(shtShainCheck(ColShainCode, j).Value)
        If isCampany Then
          dr("PRE_CD") = Me.GetTodofukenCode(row.ZipCode)
          ' A missing birthday, or one whose era symbol is "M", leaves all four birthday fields
          ' empty.
          If row.NBirthday Is DBNull.Value OrElse du.ToJapaneseEra(row.Birthday).Symbol = "M" Then
            '生年月日が未入力の場合
            dr("BIRTHDAY_ERA") = String.Empty
            dr("BIRTHDAY_YEAR") = String.Empty
            dr("BIRTHDAY_MONTH") = String.Empty
            dr("BIRTHDAY_DAY") = String.Empty
          Else
            dr("BIRTHDAY_ERA") = du.ToJapaneseEra(row.Birthday).Symbol
            ' Year, month and day are zero-padded to two digits, e.g. 5 becomes "05".
            dr("BIRTHDAY_YEAR") = du.ToJapaneseEra(row.Birthday).Year.ToString("00")
            dr("BIRTHDAY_MONTH") = du.ToJapaneseEra(row.Birthday).Month.ToString("00")
            dr("BIRTHDAY_DAY") = du.ToJapaneseEra(row.Birthday).Day.ToString("00")
          End If

        End If
        ' Every data row carries the same group ID passed in by F8.
        dr("+GROUP_ID") = campanyID

        ds.Tables("CsvOutputData").Rows.Add(dr)

      End If

    Next

    Return ds

  End Function
#End Region

  '******************************************************************
  ''' <summary>
  ''' 個人情報 都道府県コード取得
  ''' </summary>
  ''' <param name="zipcode">個人情報_ZIPコード</param>
  ''' <remarks></remarks>
  '******************************************************************
  Private Function GetTodofukenCode(ByVal zipcode As String) As String

    Dim candidateBiz As New NkyShainBasicInfoBusinessLogicGW
    Dim siyousyaBiz As New NkyShichosonInyoBusinessLogicGW
    ' A code that is empty once hyphens are removed and trimmed, e.g. "---", yields "00" without a
    ' lookup.
    If zipcode.Replace("-", String.Empty).Trim = String.Empty Then
      '個人情報にzipcodeが未登録の場合
      Return "00"
    End If
    Dim _ZipCode As CmmZipCodeData = candidateBiz.GetData(UserContext, zipcode)
    ' "00" is also returned when the postal lookup finds no row.
    If _ZipCode.M_CmmZipCode.Count <= 0 Then
      Return "00"
    End If
    Dim zipCodeRow As CmmZipCodeData.M_CmmZipCodeRow = _ZipCode.M_CmmZipCode.Item(0)
    Dim cmmTodofukencodeData As CmmTodofukenCodeData = siyousyaBiz.GetData(UserContext).CmmTodofukenCode
    ' The prefecture name on the first postal row is matched against the code table's names; the
    ' first equal name gives the code.
    For Each row As CmmTodofukenCodeData.M_CmmTodofukenCodeRow In cmmTodofukencodeData.M_CmmTodofukenCode.Rows
      If row.TodofukenName = zipCodeRow.Todofuken Then
        Return row.TodofukenCode
      End If
    Next

    ' A prefecture name with no match in the code table also yields "00".
    Return "00"

  End Function

  ''' <summary>
  ''' F1~F12キー制御
  ''' </summary>
  Private Sub SetFuncEnabled()

    ' With no rows, F6, F7 and F8 are disabled and their labels blanked; with rows they keep their
    ' existing state.
    If shtShainCheck.MaxRows = 0 Then
      uclBaseFunction.F6Enabled = False
      uclBaseFunction.F7Enabled = False
      uclBaseFunction.F8Enabled = False

      uclBaseFunction.F6KeyText = String.Empty
      uclBaseFunction.F7KeyText = String.Empty
      uclBaseFunction.F8KeyText = String.Empty

    End If

  End Sub

  ''' <summary>
  ''' パスワード生成用シード値作成
  ''' </summary>
  ''' <param name="list"></param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private Function CreateSeedValue(ByVal list As List(Of Integer)) As Integer

    ' Builds a password seed from a new GUID's digits, retrying until the value is not already in
    ' list.
    Dim rtnval As Integer = 0
    '正規表現オブジェクトの生成
    Dim reg As New Regex("[^\d]")
    Dim num As String

    Do
      'GUIDから[^\d]の正規表現分の文字列を消す
      num = reg.Replace(System.Guid.NewGuid().ToString("N"), String.Empty)

      ' At most 9 digits are kept, e.g. 14 digits become the first 9, so the value stays below
      ' 1,000,000,000 and fits an Integer.
      If 10 <= num.Length Then
        num = num.Substring(0, 9)
      End If

      rtnval = Integer.Parse(num)

      ' A new value is added to list before returning, so later calls in the same export skip it.
      If Not list.Contains(rtnval) Then
        list.Add(rtnval)
        Exit Do
      End If

    Loop

    Return rtnval

  End Function

End Class
