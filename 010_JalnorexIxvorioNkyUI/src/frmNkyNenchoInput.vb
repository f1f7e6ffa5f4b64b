' A form for viewing and editing one record's input values. On load it picks the rows whose
' KanriID matches from the caller-supplied ResultData, shows an era-year label and fills the
' controls through SetData. Changing either combo box, or leaving the edited amount box, runs
' CallCalc. CallCalc writes the screen values into the row, sends a DataSet to the gateway's Calc,
' copies the returned rows back and redisplays them. On closing, GetData writes the controls into
' the shared row, so the caller sees the edits through ResultData.
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

Public Class frmNkyNenchoInput
    Inherits FormBase

#Region " プロパティ定義 "

    ''' <summary>
    ''' Calculation DataSet, built on the first CallCalc and reused after that; see
    ''' SetToDataSetForCalc.
    ''' </summary>
    Private m_CalcDs As DataSet

    ''' <summary>
    ''' Must be set before the form loads. MyLoad, SetToDataSetForCalc and GetData all read from or
    ''' write to rows owned by these tables.
    ''' </summary>
    Private _ResultData As NkyGensenInputResultData
    Public Property ResultData() As NkyGensenInputResultData
        Get
            Return Me._ResultData
        End Get
        Set(ByVal Value As NkyGensenInputResultData)
            Me._ResultData = Value
        End Set
    End Property

    ''' <summary>
    ''' Key used to pick the single matching row from each table in ResultData.
    ''' </summary>
    Private _KanriID As Integer
    Public Property KanriID() As Integer
        Get
            Return Me._KanriID
        End Get
        Set(ByVal Value As Integer)
            Me._KanriID = Value
        End Set
    End Property

    Private ReadOnly Property UserContext() As NkyUserContextData
        Get
            ' The form must be shown with an owner of type frmNkyBase. A different owner type
            ' makes the cast throw, and no owner at all gives a null reference.
            Return CType(Me.Owner, frmNkyBase).UserContext
        End Get
    End Property

    Private _CurrentShainInfo As NkyShainInfoData.M_NkyShainInfoRow
    Private Property CurrentShainInfo() As NkyShainInfoData.M_NkyShainInfoRow
        Get
            Return Me._CurrentShainInfo
        End Get
        Set(ByVal Value As NkyShainInfoData.M_NkyShainInfoRow)
            Me._CurrentShainInfo = Value
        End Set
    End Property

    Private _CurrentGensen As NkyGensenData.M_NkyGensenRow
    Private Property CurrentGensen() As NkyGensenData.M_NkyGensenRow
        Get
            Return Me._CurrentGensen
        End Get
        Set(ByVal Value As NkyGensenData.M_NkyGensenRow)
            Me._CurrentGensen = Value
        End Set
    End Property

    Private _CurrentShainHaigusha As NkyShainHaigushaData.M_NkyShainHaigushaRow
    Private Property CurrentShainHaigusha() As NkyShainHaigushaData.M_NkyShainHaigushaRow
        Get
            Return Me._CurrentShainHaigusha
        End Get
        Set(ByVal Value As NkyShainHaigushaData.M_NkyShainHaigushaRow)
            Me._CurrentShainHaigusha = Value
        End Set
    End Property

    Private _IsSettingData As Boolean
    Private Property IsSettingData() As Boolean
        Get
            Return Me._IsSettingData
        End Get
        Set(ByVal Value As Boolean)
            Me._IsSettingData = Value
        End Set
    End Property

#End Region

#Region " 初期処理 "

    Private Sub MyLoad(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' First throws when no row matches KanriID. The Catch then shows the error, and the
            ' label and SetData steps that follow are skipped.
            Me.CurrentShainInfo = ResultData.NkyShainInfo.M_NkyShainInfo.Where(Function(r) r.KanriID = Me.KanriID).First
            Me.CurrentGensen = ResultData.NkyGensen.M_NkyGensen.Where(Function(r) r.KanriID = Me.KanriID).First
            Me.CurrentShainHaigusha = ResultData.NkyShainHaigusha.M_NkyShainHaigusha.Where(Function(r) r.KanriID = Me.KanriID).First

            '前職退職年
            Dim du As New DateUtil
            Dim wen As JapaneseEra = du.ToJapaneseEra(Me.UserContext.Komonsaki.FromJigyoNendo)
            Dim wGengou As String = wen.Era
            ' Year 1 is shown as the era name plus 元. Any other year is formatted with "##" and
            ' right-aligned to two characters, so year 5 gives " 5" and year 12 gives "12".
            If wen.Year = 1 Then
                wGengou += "元"
            Else
                wGengou += Microsoft.VisualBasic.RSet(wen.Year.ToString("##"), 2)
            End If
            Me.lblZenshokuTaishokuY.Text = wGengou & "年"

            ' The date box starts from the same fiscal-year date used to build the label above.
            Me.txtZenshokuTaishokuYmd.DefaultValue = Me.UserContext.Komonsaki.FromJigyoNendo

            '元泉情報読込
            SetData()

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
        End Try
    End Sub

    Private Sub MyFormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            'データ格納
            GetData()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
        End Try
    End Sub

#End Region

#Region " イベント "

    Private Sub ComboEditor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboNenchoCalcKbn.SelectedIndexChanged, cboNenchoHaiKojoKbn.SelectedIndexChanged
        Try
            ' SetData changes SelectedIndex itself. Without this guard, each refresh would start
            ' another calculation and loop back into SetData.
            If Me.IsSettingData Then Exit Sub
            Me.CallCalc()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
        End Try
    End Sub

    Private Sub NumEditor_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZenshokuSoshikyugaku.Validated
        Try
            Dim ed As GrapeCity.Win.Input.EditBase = CType(sender, GrapeCity.Win.Input.EditBase)

            'フォーカスを移動した時にコントロール値が変ったことを表すためのフラグ
            If ed.Modified Then
                Me.CallCalc()
                ed.Modified = False
            End If
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
        End Try
    End Sub

#End Region

    Private Sub SetData()
        ' The flag is reset in Finally, so an exception while filling the controls cannot leave
        ' the combo events muted.
        Me.IsSettingData = True
        Try

        With CurrentShainInfo
            '年調計算区分
            Me.cboNenchoCalcKbn.SelectedIndex = Me.cboNenchoCalcKbn.FindStringExact(.NenchoCalcKbn, -1, GrapeCity.Win.Input.TargetMember.Value)

            '年調計算区分(結果)
            Me.txtNenchoCalcResultKbn.Text = If(.NenchoCalcResultKbn = False, "年調不要", "年調必要")

            '配偶者控除
            Me.cboNenchoHaiKojoKbn.SelectedIndex = Me.cboNenchoHaiKojoKbn.FindStringExact(.NenchoHaiKojoKbn, -1, GrapeCity.Win.Input.TargetMember.Value)

            '配偶者控除(結果)
            Select Case .NenchoHaiKojoKbnResult
                Case "0" : Me.txtNenchoHaiKojoKbnResult.Text = "控除対象"
                Case "1" : Me.txtNenchoHaiKojoKbnResult.Text = "特別控除対象"
                Case "2" : Me.txtNenchoHaiKojoKbnResult.Text = "控除対象外"
            End Select

            '非表示(背)
            If Me.CurrentShainHaigusha.HaiKbn = False Then
                UIUtil.SetEnable(Me.lblNenchoHaiKojoKbn, False, UIUtil.TextState.Normal)
                UIUtil.SetEnable(Me.lblColon10, False, UIUtil.TextState.Normal)
                UIUtil.SetEnable(Me.cboNenchoHaiKojoKbn, False, UIUtil.TextState.Normal)
                UIUtil.SetEnable(Me.txtNenchoHaiKojoKbnResult, False, UIUtil.TextState.Normal)
            Else
                UIUtil.SetEnable(Me.lblNenchoHaiKojoKbn, True, UIUtil.TextState.Normal)
                UIUtil.SetEnable(Me.lblColon10, True, UIUtil.TextState.Normal)
                UIUtil.SetEnable(Me.cboNenchoHaiKojoKbn, True, UIUtil.TextState.Normal)
                UIUtil.SetEnable(Me.txtNenchoHaiKojoKbnResult, True, UIUtil.TextState.BGColorGray)
            End If

            '前職情報
            Me.txtZenshokuKaishaName.DBValue = .NZenshokuKaishaName
            Me.txtZenshokuTaishokuYmd.DBValue = .NZenshokuTaishokuYmd
            Me.txtZenshokuSoshikyugaku.DBValue = .NZenshokuSoshikyugaku
            Me.txtZenshokuShakaiHokenryo.DBValue = .NZenshokuShakaiHokenryo
            Me.txtZenshokuSanshutsuZeigaku.DBValue = .NZenshokuSanshutsuZeigaku

            '社会保険
            Me.txtShahoShinkokuKojo.DBValue = .NShahoShinkokuKojo
            Me.txtShahoShokiboShinkokuKojo.DBValue = .NShahoShokiboShinkokuKojo
            Me.txtShahoShokiboKyuyoKojo.DBValue = .NShahoShokiboKyuyoKojo
        End With

        Finally
            Me.IsSettingData = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes straight into CurrentShainInfo, which is a row of ResultData's table, not a copy.
    ''' Both closing the form and every calculation therefore change the caller's data.
    ''' </summary>
    Private Sub GetData()

        With CurrentShainInfo
            .NNenchoCalcKbn = CType(Me.cboNenchoCalcKbn.SelectedItem, GrapeCity.Win.Input.ComboItem).Value
            .NNenchoHaiKojoKbn = CType(Me.cboNenchoHaiKojoKbn.SelectedItem, GrapeCity.Win.Input.ComboItem).Value

            .NZenshokuKaishaName = Me.txtZenshokuKaishaName.DBValue
            .NZenshokuTaishokuYmd = Me.txtZenshokuTaishokuYmd.DBValue
            .NZenshokuSoshikyugaku = Me.txtZenshokuSoshikyugaku.DBValue
            .NZenshokuShakaiHokenryo = Me.txtZenshokuShakaiHokenryo.DBValue
            .NZenshokuSanshutsuZeigaku = Me.txtZenshokuSanshutsuZeigaku.DBValue

            .NShahoShinkokuKojo = Me.txtShahoShinkokuKojo.DBValue
            .NShahoShokiboShinkokuKojo = Me.txtShahoShokiboShinkokuKojo.DBValue
            .NShahoShokiboKyuyoKojo = Me.txtShahoShokiboKyuyoKojo.DBValue
        End With
    End Sub

    Private Sub CallCalc()
        '画面の現在入力値を取得
        GetData()

        Dim logic As NkyGensenInputBusinessLogicGW = New NkyGensenInputBusinessLogicGW
        Dim rDs As DataSet = logic.Calc(Me.UserContext, Me.SetToDataSetForCalc)

        Dim rDr As DataRow
        rDr = rDs.Tables("M_NkyShainInfo").Rows(0)
        ' Assigning ItemArray overwrites every column of the existing row in place, so the row
        ' stays attached to ResultData. Only row 0 of each returned table is used, and its column
        ' order must match the local table.
        Me.CurrentShainInfo.ItemArray = rDr.ItemArray

        rDr = rDs.Tables("M_NkyGensen").Rows(0)
        Me.CurrentGensen.ItemArray = rDr.ItemArray

        ' Refreshes the controls from the updated row. SetData's IsSettingData flag stops the
        ' combo changes from calling CallCalc again.
        SetData()
    End Sub

    Private Function SetToDataSetForCalc() As DataSet
        ' Copy brings schema and rows; Clone brings schema only. The seven copied tables are
        ' snapshots taken on the first call, so later changes to those tables in ResultData are
        ' not sent to Calc.
        If m_CalcDs Is Nothing Then
            m_CalcDs = New DataSet
            m_CalcDs.Merge(ResultData.NkyShainHaigusha.M_NkyShainHaigusha.Copy)
            m_CalcDs.Merge(ResultData.NkyShainFuyosha.M_NkyShainFuyosha.Copy)
            m_CalcDs.Merge(ResultData.NkyShainFuyoNinzu.M_NkyShainFuyoNinzu.Copy)
            m_CalcDs.Merge(ResultData.NkyKyuyoMeisai.T_NkyKyuyoMeisai.Copy)
            m_CalcDs.Merge(ResultData.NkyKyuyoMeisaiKojo.T_NkyKyuyoMeisaiKojo.Copy)
            m_CalcDs.Merge(ResultData.NkyShoyoMeisai.T_NkyShoyoMeisai.Copy)
            m_CalcDs.Merge(ResultData.NkyShoyoMeisaiKojo.T_NkyShoyoMeisaiKojo.Copy)
            m_CalcDs.Merge(ResultData.NkyShainInfo.M_NkyShainInfo.Clone)
            m_CalcDs.Merge(ResultData.NkyGensen.M_NkyGensen.Clone)
        End If

        With m_CalcDs
            ' The two cloned tables are emptied on each call and refilled with the current rows.
            ' ImportRow adds a copy, so the gateway never holds the form's own rows.
            .Tables("M_NkyShainInfo").Clear()
            .Tables("M_NkyShainInfo").ImportRow(Me.CurrentShainInfo)
            .Tables("M_NkyGensen").Clear()
            .Tables("M_NkyGensen").ImportRow(Me.CurrentGensen)
        End With

        Return m_CalcDs
    End Function

End Class
