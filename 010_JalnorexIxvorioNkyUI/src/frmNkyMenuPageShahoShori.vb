' Menu page for social and labour insurance processing. On load it reads the hosting menu form's
' client context, enables the output button by fiscal year and client kind, and retitles the
' wage-increase output for fiscal years from April 2022. The labour insurance button warns when
' the client has no calculation rows, then opens the form named in the button's Tag.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.UI

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Partial Public Class frmNkyMenuPageShahoShori

#Region "フォームメンバーの宣言"

    ''' <summary>メニューフォーム</summary>
    ''' <remarks></remarks>
    Private WithEvents myParent As FormBase

#End Region

#Region "コンストラクタ"

    Public Sub New()
        InitializeComponent()
    End Sub

#End Region

#Region "メインフォームロード処理"

    ''' <summary>メニューフォーム</summary>
    ''' <remarks></remarks>
    Private Sub frmNkyMenuPageShahoShori_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Me.DesignMode Then Return
        myParent = Me.ParentForm
        ' Without a parent form, the button state and label texts stay as designed.
        If myParent Is Nothing Then Return

        '2021年年度以降はオフィスメーション機能追加　基本情報事業年度を判定する
        If 2021 <= myParent.UserContext.Komonsaki.ToJigyoNendo.Year And myParent.UserContext.Komonsaki.Kubun = Framework.Data.Kubun.SAKI Then
            ' Enabled only when the fiscal year ends in 2021 or later and the client kind is SAKI;
            ' `And` evaluates both conditions.
            btnOfficeStationOutput.Enabled = True
        Else
            btnOfficeStationOutput.Enabled = False
        End If

        '2022年度分から形式変更
        If #4/1/2022# <= myParent.UserContext.Komonsaki.FromBasicJigyoNendo Then
            lblTitle.Text = "社会保険・労働保険・賃上げ促進税制"
            lblShotokuKakudaiOutput.Text = "　　　賃上げ促進税制資料出力"
            btnShotokuKakudaiOutput.Text = "41 賃上げ促進税制資料出力"
        End If
    End Sub

#End Region

#Region "イベント"

#Region "労働保険関連ボタン"
    ''' <summary>労働保険算定表入力ボタンクリック</summary>
    ''' <param name="sender">sender</param>
    ''' <param name="e">e</param>
    ''' <remarks></remarks>
    Private Sub btnFrmNkyRodoHokenOutput_Click(sender As Object, e As EventArgs) Handles btnFrmNkyRodoHokenOutput.Click
        Dim dateUtil As New DateUtil
        Dim serviceGw As New NkyRodoHokenInputBusinessLogicGW
        Dim uc As New NkyUserContextData()
        uc.SetUserContext(CType(ParentForm, frmNkyMenu).UserContext)
        ' No calculation rows means a confirmation is required before opening.
        If serviceGw.GetData(uc, 1).NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Count = 0 Then
            '古いバージョンからのsq-data利用の人が取り込み処理を行わずに操作した場合の警告メッセージ
            Dim st As String = EditCalcMeisaiMessage(CDate($"{uc.Komonsaki.FromJigyoNendo.AddYears(-1).Year}/04/01"))
            ' With FromJigyoNendo in 2023, the message range runs from the era year of 2022/04/01
            ' to that of 2023/03/31.
            Dim ed As String = EditCalcMeisaiMessage(CDate($"{uc.Komonsaki.FromJigyoNendo.Year}/03/31"))
            ' Any answer other than Yes cancels opening the form.
            If UIUtil.ShowMessage(uc, "Nky_Con_RodoHokenCalcMeisai", "FromYear", st, "ToYear", ed, "", "") <> System.Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If
        ' The target form comes from the button's Tag, hosted by the menu two parents up.
        FormController.Instance.Open(NStr(CType(sender, NKyMenuButton).Tag), CType(Me.Parent.Parent, frmNkyMenu), Nothing)
    End Sub
    Public Function EditCalcMeisaiMessage(ymd As Date) As String
        Dim du As New DateUtil
        Dim je As JapaneseEra = du.ToJapaneseEra(ymd)
        Dim ret As String = String.Empty
        ' The first era year shows as 元; other years are right-aligned to width 2, so year 5
        ' becomes " 5".
        If je.Year = 1 Then
            ret = $"{je.Era}元"
        Else
            ret = $"{je.Era}{je.Year,2}"
        End If
        Return ret
    End Function
#End Region

#End Region

End Class
