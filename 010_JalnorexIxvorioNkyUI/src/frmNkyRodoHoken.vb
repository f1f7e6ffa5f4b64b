' Shows and edits a company's labour insurance premium figures, then hands off to an input or
' output form. On load it takes an exclusion lock, fetches the data through the gateway into
' m_NkyRodohokenData and copies it into the controls. F2 or F9 only set a flag and close the form
' silently. The Closing handler copies the controls back into the same data, saves it through the
' gateway, releases the lock and opens the form the flag selects. The Finally block releases the
' lock when no form was opened.
Option Explicit On

Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data

<Framework.Library.Attribute.ClassVersionAttribute("10.2.0")> _
Public Class frmNkyRodoHoken : Inherits frmNkyBase

#Region " プライベート変数"

    ''' <summary> 労働保険算定表データ </summary>
    Private m_NkyRodohokenData As NkyRodoHokenResultData
    ''' <summary> 出力指示画面へ遷移する場合にTrue </summary>
    Private m_NextFormOpen As Boolean = False
    ''' <summary> 入力画面へ遷移する場合にTrue </summary>
    Private m_BeforeFormOpen As Boolean = False

#End Region

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " フォームロード、クロース時の処理"

    ''' <summary>
    ''' フォームロード時に発生
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHoken_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            ' 排他制御開始
            ExclusionRegist()

            'データ取得
            Dim NkyRodoHokenBusinessLogicGW As New NkyRodoHokenBusinessLogicGW()
            ' The result is kept in a field because the Closing handler writes the edited controls
            ' back into this same object and saves it.
            m_NkyRodohokenData = NkyRodoHokenBusinessLogicGW.GetData(UserContext)
            NkyRodoHokenBusinessLogicGW = Nothing

            ' 画面項目に設定する。
            SetData()

        Catch ex As Exception
            ' 例外が発生した際のエラー処理
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' フォームクロース時に発生
    ''' </summary>
    ''' <param name="sender">イベント発生元</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHoken_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Set to True once the lock has been released in a transition branch, so the Finally block
        ' does not release it a second time.
        Dim Closed As Boolean = False
        Try
            'データを取得
            Dim NkyRodoHokenBusinessLogicGW As New NkyRodoHokenBusinessLogicGW()

            ' 画面の値を保持
            GetData()

            ' データを設定
            NkyRodoHokenBusinessLogicGW.SetData(UserContext, m_NkyRodohokenData)
            NkyRodoHokenBusinessLogicGW = Nothing

            ' 遷移先フォームのオープン
            If m_NextFormOpen Then
                ' 排他制御解除
                ExclusionRelease()
                Closed = True

                Dim DataHolder As New NkyRodoHokenDataHolder()
                ' Only the general contribution rate travels to the output form, read from the
                ' control and converted with NullReplace.NDec; GetData does not store it back into
                ' the data.
                DataHolder.IppanRitsu = NullReplace.NDec(txtIppanRitsu.DBValue)

                ' The parent menu form is found and cast to frmNkyMenu so the output form opens
                ' under the same menu.
                FormController.Instance.Open( _
                    "frmNkyRodoHokenOutput", _
                    CType(FormController.Instance.FindParentForm(Me), frmNkyMenu), _
                    DataHolder _
                    )
            Else
                ' m_NextFormOpen is checked first, so if both flags were set the output form wins.
                ' On an ordinary close neither flag is set, no form opens, and the lock is
                ' released in Finally.
                If m_BeforeFormOpen Then
                    ' 排他制御解除
                    ExclusionRelease()
                    Closed = True

                    FormController.Instance.Open( _
                        "frmNkyRodoHokenInput", _
                        CType(FormController.Instance.FindParentForm(Me), frmNkyMenu), _
                        Nothing _
                        )
                End If
            End If

        Catch ex As Exception
            ' 例外が発生した際のエラー処理
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            ' まだクロース処理を行っていない場合は行う。
            If Not Closed Then
                ' 排他制御解除
                ExclusionRelease()
            End If
        End Try

    End Sub

#End Region

#Region " ファンクションキー押下時の処理"

    ''' <summary>
    ''' F2キーが押下された時に呼ばれる
    ''' </summary>
    ''' <remarks>入力画面へ遷移する事を許可する。</remarks>
    Private Sub frmNkyRodoHoken_F2KeyDown() Handles Me.F2KeyDown
        ' Errors here go through UIUtil.ShowErrorMessage with a fixed message, unlike the other
        ' handlers, which use NkyCommon.ShowExceptionMessage.
        Try

            ' 入力画面で使用する為、フラグをOnにする。
            m_BeforeFormOpen = True

            '確認なしに閉じることを許可する
            IsSilentClose = True
            '成功なら終了する
            CloseMe()

        Catch ex As Exception
            UIUtil.ShowErrorMessage( _
                "F2キー押下時の処理でエラーが発生しました。", _
                ex, _
                MessageBoxButtons.OK, _
                MessageBoxIcon.Error, _
                False _
                )
        End Try
    End Sub

    ''' <summary>
    ''' F9キーが押下された時に発生
    ''' </summary>
    ''' <remarks>このフォームを閉じて、遷移できるようにする。</remarks>
    Private Sub frmNkyRodoHoken_F9KeyDown() Handles Me.F9KeyDown
        Try
            ' 次のフォームへ遷移する場合
            m_NextFormOpen = True

            ' 確認なしに閉じることを許可する
            IsSilentClose = True
            ' このフォームを閉じれるようにする
            CloseMe()

        Catch ex As Exception
            ' 例外が発生した際のエラー処理
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

#End Region

#Region " 内部メソッド"

    ''' <summary>
    ''' データを設定する
    ''' </summary>
    ''' <remarks>画面の項目にDBより取得したデータをコントロールに設定する。</remarks>
    Private Sub SetData()

        '------------------------ 会社情報-----------------------------
        '申告済概算保険料
        Dim basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow = m_NkyRodohokenData.BasicInfoData.M_NkyBasicInfo(0)
        ' Only row 0 of M_NkyBasicInfo is read, so the basic info table must hold at least one
        ' row.
        txtShinkokuHokenRyo.DBValue = basicInfo.NGaisanHokenryo
        ' 確定保険料率(労災保険)
        txtKakuteiRosai.DBValue = basicInfo.NKakuteiRousaiRyoritsu
        ' 確定保険料率(雇用保険)
        txtKakuteiKoyo.DBValue = basicInfo.NKakuteiKoyoRyoritsu
        ' 概算保険料率(労災保険)
        txtGaisanRosai.DBValue = basicInfo.NGaisanRousaiRyoritsu
        ' 概算保険料率(雇用保険)
        txtGaisanKoyo.DBValue = basicInfo.NGaisanKoyoRyoritsu
        basicInfo = Nothing

        ' 一般拠出金率（開始年月日が最も新しいもの）
        Dim ryoritsuData As NkyRyoritsuData.M_NkyRyoritsuRow = DirectCast(m_NkyRodohokenData.RyoritsuData.M_NkyRyoritsu.AsEnumerable().Where( _
                                                          Function(r) NullReplace.NInt(r.Item("HokenShubetsu")) = 9 _
                                                          ).OrderByDescending(Function(o) o.Item("StartYmd")).FirstOrDefault(), _
                                   NkyRyoritsuData.M_NkyRyoritsuRow _
                                   )
        ' With no matching rate row, txtIppanRitsu keeps whatever value it already had.
        If ryoritsuData IsNot Nothing Then
            txtIppanRitsu.DBValue = ryoritsuData.NZentaiRyoritsu
        End If

    End Sub

    ''' <summary>
    ''' データを取得する。
    ''' </summary>
    ''' <remarks>画面の項目よりテーブルにデータを設定する。</remarks>
    Private Sub GetData()

        '------------------------ 会社情報-----------------------------
        '申告済概算保険料
        Dim basicInfo As NkyBasicInfoData.M_NkyBasicInfoRow = m_NkyRodohokenData.BasicInfoData.M_NkyBasicInfo(0)
        ' Mirrors SetData field by field, writing control values back into the same row 0 so the
        ' gateway's SetData in the Closing handler saves the edits.
        basicInfo.NGaisanHokenryo = txtShinkokuHokenRyo.DBValue
        ' 確定保険料率(労災保険)
        basicInfo.NKakuteiRousaiRyoritsu = txtKakuteiRosai.DBValue
        ' 確定保険料率(雇用保険)
        basicInfo.NKakuteiKoyoRyoritsu = txtKakuteiKoyo.DBValue
        ' 概算保険料率(労災保険)
        basicInfo.NGaisanRousaiRyoritsu = txtGaisanRosai.DBValue
        ' 概算保険料率(雇用保険)
        basicInfo.NGaisanKoyoRyoritsu = txtGaisanKoyo.DBValue
        basicInfo = Nothing

    End Sub

#End Region

End Class
