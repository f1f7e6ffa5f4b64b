' A dialog that lets the user pick a target employment category and copy the current attendance
' data into it through the business-logic gateway. All state lives in the shared DataHolder, cast
' to NkyAmanoKintaiDataHolder. Load fills the combo and records m_KoyoSaki, which the OK handler
' later shows in its confirmation prompt. On confirmation, the returned data replaces the holder's
' data and the dialog closes with OK.
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Nky.Data

<ClassVersionAttribute("1.5.0")> Public Class frmNkyAmanoKoyoFukusha
    Inherits FormBase

    ''' <summary>
    ''' Set during Load to the KoyouKbnName of the row whose KoyouKbnID equals the holder's. It
    ''' stays empty if no row matches.
    ''' </summary>
    Private m_KoyoSaki As String = ""

#Region "プロパティ"
    ''' <summary>
    ''' Reads and writes go straight through DataHolder, so the form keeps no copy. The CType throws
    ''' if DataHolder is not an NkyAmanoKintaiDataHolder.
    ''' </summary>
    Private Property KoyouKbnID As Integer
        Get
            Return CType(DataHolder, NkyAmanoKintaiDataHolder).KoyouKbnID
        End Get
        Set(value As Integer)
            CType(DataHolder, NkyAmanoKintaiDataHolder).KoyouKbnID = value
        End Set
    End Property


    Private Property AmanoKintaiData() As NkyKyuyoAmanoKintaiResultData
        Get
            Return CType(DataHolder, NkyAmanoKintaiDataHolder).AmanoKintaiData
        End Get
        Set(ByVal value As NkyKyuyoAmanoKintaiResultData)
            CType(DataHolder, NkyAmanoKintaiDataHolder).AmanoKintaiData = value
        End Set
    End Property

    ''' <summary>
    ''' The service call uses the parent form's context, while the confirmation message uses this
    ''' form's own UserContext.
    ''' </summary>
    Private ReadOnly Property ParentUserContext() As NkyUserContextData
        Get
            Return CType(DataHolder, NkyAmanoKintaiDataHolder).ParentForm.UserContext
        End Get
    End Property
#End Region

#Region "画面イベント"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     フォームロード処理をする。</summary>
    ''' -----------------------------------------------------------------------------
    Private Sub frmNkyAmanoKoyoFukusha_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles MyBase.Load
        Try
            'データを取得します
            Dim rows As DataRow() = AmanoKintaiData.NkyKoyouKbnData.M_NkyKoyouKbn.Select("", "KoyouKbnID")

            '雇用区分名称が未登録のデータは除く
            cboKoyouKbn.Items.Clear()

            For Each dataRow In rows

                Dim dataRowItem As NkyKoyouKbnData.M_NkyKoyouKbnRow = CType(dataRow, NkyKoyouKbnData.M_NkyKoyouKbnRow)
                ' Example: the holder ID is 2, and the rows are 1 "A", 2 "B" and 3 with a blank
                ' name. Only row 1 enters the combo, and row 2 sets m_KoyoSaki. Because of the
                ' ElseIf, the matching row sets m_KoyoSaki even when its name is blank.
                If Not String.Empty.Equals(NullReplace.NStr(dataRowItem.NKoyouKbnName)) AndAlso
                   dataRowItem.KoyouKbnID <> KoyouKbnID Then '複写元と同じ雇用区分IDは複写先になれない
                    Dim comboItem As New GrapeCity.Win.Input.ComboItem()
                    comboItem.Value = dataRowItem.NKoyouKbnID
                    comboItem.Content = dataRowItem.NKoyouKbnName

                    cboKoyouKbn.Items.Add(comboItem)
                ElseIf dataRowItem.KoyouKbnID = KoyouKbnID Then
                    m_KoyoSaki = dataRowItem.KoyouKbnName
                End If
            Next
            ' Preselects the first kept row, which is the lowest qualifying KoyouKbnID.
            cboKoyouKbn.SelectedIndex = 0
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     ボタンOKが押されるイベントです。</summary>
    ''' -----------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Const PROGRAM_ID As String = "Nky_Con_AmanoKoyoFukusha"

        Try
            Dim bl As New ServiceGateway.NkyKyuyoAmanoKintaiBusinessLogicGW()

            Dim selectKoyouKbnID As Integer = NullReplace.NInt(cboKoyouKbn.SelectedItem.Value)
            Dim selectKoyouKbnNm As String = NullReplace.NStr(cboKoyouKbn.SelectedItem.Content)

            If UIUtil.ShowMessage(UserContext, PROGRAM_ID, "KoyoMoto", selectKoyouKbnNm,
                                    "KoyoSaki", m_KoyoSaki, "", "") = System.Windows.Forms.DialogResult.Yes Then

                ' Writing the result back to the holder lets the caller read the copied data after
                ' the dialog returns OK.
                AmanoKintaiData = bl.KoyoFukusha(ParentUserContext, AmanoKintaiData, selectKoyouKbnID)

                ' Reached only when the user answers Yes; any other answer leaves the dialog open
                ' and the data unchanged.
                Me.DialogResult = DialogResult.OK

            End If
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     ボタンCancelが押されるイベントです。</summary>
    ''' -----------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Closes the dialog without calling the gateway, so the holder's data is left as it
            ' was.
            Me.DialogResult = DialogResult.Cancel
        Catch ex As Exception
            ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

End Class
