' Lets the user choose where payroll data for migration comes from (one of two detected installed
' products, or any folder named DATA) and a year, then passes that choice to the next screen. Load
' takes an exclusion lock and calls GetEnvironment, which reads the registry and ini files to set
' the two product paths and install flags. Load then selects a radio button, and that button's
' CheckedChanged handler fills the folder box and the year list through setComboItem. OK writes a
' selection CSV through the service gateway and opens the next form with a holder carrying the
' system code, path, year and lock parameters. The Closing handler releases the lock unless
' transitionFlg shows the form is being replaced.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Microsoft.Win32
Imports Jalnorex.Ixvorio.Common.Iko.Data

<ClassVersion("1.0.47")> _
Partial Public Class frmNkyDataIkoSelect
    Inherits FormBase

    ''' <summary>
    ''' Set only in GetEnvironment from the ESMDIR ini entry, with a trailing backslash added when
    ''' it is non-empty. KYUPATH is built on top of it.
    ''' </summary>
    Private JalnorexPath As String = ""       'Essam更新ｼｽﾃﾑのパス
    ''' <summary>
    ''' Both product paths stay empty unless GetEnvironment finds the product. The matching radio
    ''' handler copies them into txtDataFolder.
    ''' </summary>
    Private KYUPATH As String = ""         '給与Winのパス
    Private KYAPATH As String = ""         '給与案内人のパス
    ''' <summary>
    ''' Gates the second HKCU license lookup in GetEnvironment and is not read anywhere else in the
    ''' form.
    ''' </summary>
    Private PapWinInst As Boolean          'Essam更新インストールチェック用
    ''' <summary>
    ''' Read by Load to enable optKYU and optKYA and to choose the default radio button.
    ''' </summary>
    Private KyuWinInst As Boolean          '給与Winインストールチェック用
    Private KyuGuideInst As Boolean        '給与案内人インストールチェック用
    ''' <summary>
    ''' The export directory from the ini data plus a trailing backslash. It is handed to
    ''' CreateKomonsakiSelectCSV as the output location.
    ''' </summary>
    Private CSVFolderPath As String
    Private transitionFlg As Boolean   '移動するときTrue

    Protected IsExclusionError As Boolean = False
    ''' <summary>
    ''' Filled by ExclusionRegist with a fresh GUID and IDs from the user context. The same value is
    ''' used for the later check and release, and it is passed to the next form on OK.
    ''' </summary>
    Protected ExParam As ExclusionResultData.ExclusionParameters

#Region "        初期化処理"
    ''' <summary>
    '''   標準のコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#End Region

    Private Sub frmNkyDataIkoSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '排他制御登録
        ExclusionRegist()

        '日付形式の変更のため
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("ja-JP", False)

        ' Both paths and all install flags must be set before the radio buttons below are enabled
        ' or checked.
        Call GetEnvironment()     '環境の確認

        If Not KyuWinInst Then        '給与Winのインストールチェック
            optKYU.Enabled = False
        End If

        If Not KyuGuideInst Then      '給与案内人のインストールチェック
            optKYA.Enabled = False
        End If

        'チェックの有無
        If KyuWinInst = True Then
            ' Setting Checked raises CheckedChanged when the value changes, so the chosen button's
            ' handler fills txtDataFolder and the year list. The preference order is the KYU
            ' option, then KYA, then the free folder option.
            optKYU.Checked = True
        ElseIf KyuGuideInst = True Then
            optKYA.Checked = True
        Else
            optOther.Checked = True
        End If
        transitionFlg = False   '移動するときTrue

    End Sub

    ''' <summary>
    ''' OKボタンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' A blank year stops here with a message; nothing is written and the lock stays held.
        If cboNendo.Value = "" OrElse IsDBNull(cboNendo.Value) Then
            UIUtil.ShowMessage(Me.UserContext, "Nky_Err_IkoNendoCheck", "", "", "", "", "", "")
            Return
        End If

        ' The system code sent to the CSV builder and to the next form is 1 for optKYU, 2 for
        ' optKYA and 3 for optOther.
        Dim sinstem As String
        If optKYU.Checked = True Then
            sinstem = "1"                       'KYU
        ElseIf optKYA.Checked = True Then
            sinstem = "2"                       'KYA
        Else
            sinstem = "3"                       'OTHER
        End If

        '顧問先選択テーブル作成
        Dim bl As New ServiceGateway.NkyDataIkoSelectBusinessLogicGW
        Dim ret As Boolean
        ' The year combo holds strings such as "5", which become 5 here; the holder below keeps
        ' the original combo value.
        ret = bl.CreateKomonsakiSelectCSV(Me.UserContext, Me.CSVFolderPath, txtDataFolder.Text, CInt(cboNendo.Value), sinstem)
        ' On failure only an info log line is written. The form stays open and keeps its lock, so
        ' the user can retry.
        If Not ret Then
            Logger.Instance.WriteLine(LogLevel.Info, "顧問先リストの作成に失敗しました。")
            Return
        End If

        '遷移データホルダーに格納
        Dim ikoDataHolder As New Jalnorex.Ixvorio.Nky.UI.NkyDataIkoDataHolder
        ikoDataHolder.System = sinstem
        ikoDataHolder.Path = txtDataFolder.Text
        ikoDataHolder.Year = cboNendo.Value
        ikoDataHolder.ExParam = ExParam
        '画面遷移
        'フォームの移動
        transitionFlg = True   '移動するときTrue
        ' transitionFlg is set before OpenReplace closes this form, so the Closing handler keeps the
        ' lock. The next form receives it through ExParam in the holder.
        Jalnorex.Ixvorio.Framework.UI.FormController.Instance.OpenReplace("frmNkyDataIkoKomonsakiSelect", Me, ikoDataHolder)
        IsSilentClose = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' キャンセルボタンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' Closes without setting transitionFlg, so the Closing handler releases the lock.
        CloseMe()
    End Sub

    ''' <summary>
    ''' 参照ボタンイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSansho_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSansho.Click

        ' Only a folder whose last path segment is DATA, compared case-insensitively, is accepted.
        ' For example, C:\Pay\data passes and C:\Pay\DATA2 fails.
        Const DirNotBlank As String = "DATA"

        Dim dlg As New System.Windows.Forms.FolderBrowserDialog
        Dim ip As String = txtDataFolder.Text
        Dim dataPath As String = String.Empty

        dlg.ShowNewFolderButton = False
        ' The dialog starts at the typed folder only when that folder exists; otherwise it uses
        ' its default start.
        If Not (ip.Equals(String.Empty)) AndAlso System.IO.Directory.Exists(ip) Then
            dlg.SelectedPath = ip
        End If

        ' Cancel leaves the text box and the year list untouched.
        If dlg.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        dataPath = dlg.SelectedPath

        ' A rejected folder returns before the text box changes, so the earlier path and years
        ' remain.
        If String.Compare(IO.Path.GetFileName(dataPath), DirNotBlank, True) <> 0 Then
            UIUtil.ShowErrorMessage("参照先がDATAフォルダではありません。DATAフォルダを指定してください。", MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
            Exit Sub
        End If

        txtDataFolder.Text = dataPath

        'データの年度設定
        Call setComboItem(dataPath)

    End Sub

    ''' <summary>
    ''' 給与Win引用ラジオクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optKYU_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optKYU.CheckedChanged

        ' Only the newly checked button acts; the event raised when this button is unchecked does
        ' nothing here.
        If optKYU.Checked = True Then

            If txtDataFolder.Enabled = False Then
                txtDataFolder.Enabled = True
            End If
            ' The detected path is shown read-only. The box and the browse button stay disabled
            ' until optOther is checked.
            txtDataFolder.Text = KYUPATH           '給与Win取込元フォルダ

            txtDataFolder.Enabled = False             '取込元フォルダテキストボックスを使用不可
            btnSansho.Enabled = False                 '参照ボタンを使用不可
            ' A missing folder, including an empty KYUPATH, clears the year list without any
            ' message. An existing folder is scanned by setComboItem, which shows its own message
            ' if it finds no year.
            If System.IO.Directory.Exists(txtDataFolder.Text) = False Then
                cboNendo.Value = ""
                cboNendo.Items.Clear()
            Else
                'データの年度設定
                Call setComboItem(txtDataFolder.Text)

            End If
        End If
    End Sub

    ''' <summary>
    ''' 給与案内人引用ラジオクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optKYA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optKYA.CheckedChanged

        ' Same steps as optKYU_CheckedChanged, using KYAPATH.
        If optKYA.Checked = True Then

            If txtDataFolder.Enabled = False Then
                txtDataFolder.Enabled = True
            End If
            txtDataFolder.Text = KYAPATH           '給与案内人取込元フォルダ
            txtDataFolder.Enabled = False             '取込元フォルダテキストボックスを使用不可
            btnSansho.Enabled = False                 '参照ボタンを使用不可
            If System.IO.Directory.Exists(txtDataFolder.Text) = False Then
                cboNendo.Value = ""
                cboNendo.Items.Clear()
            Else
                'データの年度設定
                Call setComboItem(txtDataFolder.Text)
            End If

        End If
    End Sub

    ''' <summary>
    ''' その他引用ラジオクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub optOther_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optOther.CheckedChanged

        ' Runs whenever Checked changes in either direction, because it has no Checked test. It
        ' only enables input and leaves the current path and year list as they are.
        txtDataFolder.Enabled = True
        btnSansho.Enabled = True

    End Sub

    ''' <summary>
    ''' テキストボックスフォーカス外れたイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txtDataFolder_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDataFolder.Leave

        ' Every time focus leaves the box, the year list is cleared even if the text is unchanged.
        ' It is rebuilt only for a non-empty path ending in DATA.
        cboNendo.Value = ""
        cboNendo.Items.Clear()
        'テキスト空白？
        If txtDataFolder.Text <> "" Then
            ' Typing a path switches to the free folder option; if that option was not already
            ' checked, its handler re-enables input.
            optOther.Checked = True
            If String.Compare(IO.Path.GetFileName(txtDataFolder.Text), "DATA", True) <> 0 Then
                UIUtil.ShowErrorMessage("参照先がDATAフォルダではありません。DATAフォルダを指定してください。", MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
                Exit Sub
            End If

            'データの年度設定
            Call setComboItem(txtDataFolder.Text)
        End If
    End Sub

    ''' <summary>
    ''' The lock is released on every close that is not a hand-off to the next form, such as Cancel.
    ''' </summary>
    Private Sub frmNkyDataIkoSelect_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        '移動するときはリリースしない
        If transitionFlg = False Then
            '排他制御解除
            ExclusionRelease()
        End If
    End Sub

    ''' <summary>
    '''   データの年度設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setComboItem(ByVal folderPath As String)

        '給与データの年度をコードボックスへ設定（以下）
        '同一年度が複数存在する場合の考慮
        '年度の昇順でコードボックスへ設定

        Dim isKyuDir As Boolean
        Dim nendo As Integer
        Dim nendoSub As Integer

        '年度絞込用配列list
        Dim nendoList As New ArrayList

        'コンボクリア
        cboNendo.Items.Clear()

        '指定フォルダのサブフォルダを検索（給与データのｻﾌﾞﾌｫﾙﾀﾞ）
        If Not System.IO.Directory.Exists(folderPath) Then
            Exit Sub
        End If

        ' Only subfolders matching the pattern D* are scanned.
        For Each subFolder As String In System.IO.Directory.GetDirectories(folderPath, "D*")

            subFolder = System.IO.Path.GetFileName(subFolder)

            ' A usable name is exactly seven characters, and its last six characters must parse as
            ' an integer; the year is that number Mod 100. For example, D123405 gives 123405 Mod
            ' 100 = 5, while D1234AB fails to parse and is skipped.
            If subFolder.Length = 7 Then
                '下位6桁の数値化可能性を確認している。
                Try
                    nendoSub = Integer.Parse(Strings.Right(subFolder, 6))
                    nendo = nendoSub Mod 100
                    isKyuDir = True
                Catch ex As Exception
                    isKyuDir = False
                End Try

                If isKyuDir Then
                    ' Several folders can share the same two-digit year. The list keeps each year
                    ' once, as a number.
                    If Not nendoList.Contains(nendo) Then
                        '絞込用に一時追加
                        nendoList.Add(nendo)
                    End If
                    isKyuDir = False
                End If
            End If
        Next

        ' With no matching folder, an error message is shown and the year stays blank, which makes
        ' OK stop at its year check.
        If nendoList.Count > 0 Then

            '昇順へ
            nendoList.Sort()

            '年度絞込用ListからcbNendoへコピー設定
            For Each nendoIndex As Integer In nendoList
                ' Years are shown without zero padding, so 5 appears as "5".
                cboNendo.Items.Add(nendoIndex.ToString)
            Next

            ' The largest year comes last after the numeric ascending sort and is preselected. For
            ' years 12, 3 and 5, the list shows 3, 5, 12 and selects 12.
            cboNendo.SelectedIndex = cboNendo.Items.Count - 1

        Else
            'フォルダ内にデータ無し
            UIUtil.ShowErrorMessage("DATAフォルダに給与データが存在しません。", MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
            cboNendo.Value = ""
        End If
    End Sub

    ''' <summary>
    '''   環境の確認（Jalnorex.iniを参照し、既存インストール先を取得する）
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub GetEnvironment()

        Dim rKey As RegistryKey             'ﾚｼﾞｽﾄﾘｷｰ
        Dim regPath As String               'ﾚｼﾞｽﾄﾘﾊﾟｽ
        Dim inst As String                  'ﾚｼﾞｽﾄﾘｷｰ値(ｲﾝｽﾄｰﾙ種類)
        Dim iniKyu As String                '給与Winパス

        Dim data As New IkoIniFileData
        ' Computed on every call, regardless of the registry results below.
        CSVFolderPath = data.DataIkoIni.GetJalnorexOutDirectoryPath + "\"

        '給与案内人のチェック（以下）

        'レジストリキーをオープン（HKLM\SOFTWARE\JalnorexSoft\License）
        regPath = "SOFTWARE\JalnorexSoft\License"
        ' The HKLM license string must have "1" as its second character; only then is the HKLM
        ' Startup Path read to build KYAPATH.
        rKey = Registry.LocalMachine.OpenSubKey(regPath)

        'レジストリキーの値（インストールのタイプ）を読み込む
        If rKey Is Nothing Then
            'レジストリなし
            KyuGuideInst = False

        Else
            ' A missing value counts as empty for Len, so the length test below rejects it without
            ' indexing.
            inst = CStr(rKey.GetValue("Install"))
            rKey.Close()
            'インストールタイプ2バイト目、値は1か？
            If Len(inst) > 1 AndAlso inst.ToCharArray()(1) = "1" Then

                'インストール先のパス取得
                regPath = "SOFTWARE\JalnorexSoft\Startup"
                rKey = Registry.LocalMachine.OpenSubKey(regPath)
                If rKey Is Nothing Then
                    KYAPATH = ""
                    KyuGuideInst = False
                Else
                    KYAPATH = CStr(rKey.GetValue("Path"))
                    rKey.Close()

                    If Strings.Right(KYAPATH, 1) <> "\" Then
                        KYAPATH += "\"
                    End If

                    ' Example: a Startup Path of "C:\App" gives "C:\App\Jalnorex\KYUYO2\DATA". The
                    ' missing backslash is added first.
                    KYAPATH += "Jalnorex\KYUYO2\DATA"

                    KyuGuideInst = True
                End If

            Else
                KYAPATH = ""
                KyuGuideInst = False
            End If

        End If


        '給与Winのチェック（以下）

        'レジストリキーをオープン（HKEY_CURRENT_USER\"Software\VB and VBA Program Settings\JalnorexSoft\StartUp"）
        regPath = "Software\VB and VBA Program Settings\JalnorexSoft\StartUp"
        ' The user's StartUp Path names the folder holding Jalnorex.ini. The ESMDIR entry in that
        ' ini sets PapWinInst when the directory exists, and PapWinInst gates the license check
        ' further down.
        rKey = Registry.CurrentUser.OpenSubKey(regPath)

        '同レジストリ値（iniファイルのフォルダ）を読み込む
        If rKey Is Nothing Then

            'ｲﾝｽﾄｰﾙ先なし。給与案内人のみ有効
            KYUPATH = ""
            KyuWinInst = False
            PapWinInst = False

        Else

            'iniファイルのパス
            iniKyu = CStr(rKey.GetValue("Path")) + "\" + "Jalnorex.ini"
            rKey.Close()

            'iniファイルは存在する？
            If System.IO.File.Exists(iniKyu) = False Then
                ' iniファイルが存在しないため、給与案内人のみ有効
                PapWinInst = False

            Else
                JalnorexPath = IniFileUtil.GetIni("ｼｽﾃﾑ情報", "ESMDIR", "", iniKyu)

                If JalnorexPath = "" Then
                    'ｲﾝｽﾄｰﾙ先なし。給与案内人のみ有効
                    KYUPATH = ""
                    KyuWinInst = False
                    PapWinInst = False
                Else

                    'パスの最後に\がついているかチェック
                    If JalnorexPath.Chars(JalnorexPath.Length - 1) <> "\" Then
                        JalnorexPath = JalnorexPath + "\"
                    End If

                    'Essam更新ｼｽﾃﾑのフォルダは存在するか
                    If System.IO.Directory.Exists(JalnorexPath) = True Then
                        PapWinInst = True        'ｲﾝｽﾄｰﾙ先は存在する
                    Else

                        ' Essamフォルダ参照不能のため、給与案内人のみ有効
                        KYUPATH = ""
                        KyuWinInst = False
                        PapWinInst = False

                    End If
                End If
            End If
        End If

        'ここはPapWinInstがTrueの時のみ有効
        If PapWinInst = True Then

            'レジストリキーをオープン（HKEY_CURRENT_USER\"Software\VB and VBA Program Settings\JalnorexSoft\License"）
            regPath = "Software\VB and VBA Program Settings\JalnorexSoft\License"
            ' The HKCU license string decides KYU. A non-empty value keeps PapWinInst True, and a
            ' "1" as the tenth character sets KyuWinInst.
            rKey = Registry.CurrentUser.OpenSubKey(regPath)
            If rKey Is Nothing Then
                KYUPATH = ""
                KyuWinInst = False
                PapWinInst = False
            Else

                'インストールタイプ情報を読み込む
                inst = CStr(rKey.GetValue("Install"))
                rKey.Close()
                If inst = "" Then
                    KYUPATH = ""
                    KyuWinInst = False
                    PapWinInst = False
                Else
                    PapWinInst = True
                End If

                'KYU01（10バイト目）がインストールされているかチェック
                If Len(inst) > 9 AndAlso inst.ToCharArray()(9) = "1" Then
                    'KYU01がインストールされている
                    KyuWinInst = True
                    KYUPATH = JalnorexPath + "KYUYO\DATA"
                Else
                    '給与win未インストール
                    KyuWinInst = False
                    KYUPATH = ""
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills ExParam with a new GUID, the JimushoID, UserID and SubSystemID of the user context and
    ''' the function ID IkoF, then registers the lock. A registration exception is rethrown as
    ''' Pap05Exception with the original as its inner exception. A refused lock shows a message,
    ''' sets IsExclusionError and closes the form; because transitionFlg is False, the Closing
    ''' handler then calls ExclusionRelease.
    ''' </summary>
    Private Sub ExclusionRegist()

        'インスタンスの生成
        Dim exclusionController As New Framework.UI.ExclusionController
        Dim sysMessageUtil As New MessageInfoData
        Dim messageLogicGw As New Framework.UI.ServiceGateway.FwkMessageInfoLogicGW
        Dim exRes As ExclusionResultData

        ExParam.ExclusionGuid = System.Guid.NewGuid().ToString()
        ExParam.JimushoID = Me.UserContext.JimushoID
        ExParam.UserID = Me.UserContext.User.UserID
        ExParam.SubSystemID = Me.UserContext.SubSystemID
        ExParam.DetailesFuncID = "IkoF"

        Try
            '排他制御
            exRes = exclusionController.ExclusionRegister(Me.UserContext, ExParam, 0, False)
        Catch ex As Exception
            Throw New Pap05Exception("排他制御でエラーが発生しました。", ex)
        End Try

        If exRes.CheckResult = False Then
            UIUtil.ShowMessage(Me.UserContext, "Exclusion_Err_Jimusho", "", "", "", "", "", "")
            IsExclusionError = True
            CloseMe()
        End If

    End Sub

    ''' <summary>
    ''' Checks the lock with the same ExParam and calls the controller's ExclusionRelease only when
    ''' that check reports CheckResult False. When the check reports True, nothing is released.
    ''' </summary>
    Private Sub ExclusionRelease()

        'インスタンスの生成
        Dim exclusionController As New Framework.UI.ExclusionController
        Dim exRes As ExclusionResultData
        Dim ret As Boolean = False

        '排他確認
        exRes = exclusionController.ExclusionCheck(Me.UserContext, ExParam, 0, False)

        If exRes.CheckResult = False Then
            '排他解除
            ret = exclusionController.ExclusionRelease(Me.UserContext, ExParam, True)
        End If

    End Sub

End Class
