' Shows one employee's code, name, department and three pay amounts taken from the shared data
' holder, and writes the three amounts back to it when the form closes. Load fills the controls
' from the holder, and both the close button and the Closing event copy the amount fields back
' into it.
Imports System.ComponentModel
Imports Jalnorex.Ixvorio.Framework.Library

<Global.Jalnorex.Ixvorio.Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Public Class frmNkyHyojunHoshuDetail
    Inherits Framework.UI.FormBase

#Region " コントロール"
#End Region

#Region "フォームイベント"

#Region "Load"
    ''' <summary>
    ''' ロードイベント
    ''' </summary>
    Private Sub frmNkyHyojunHoshuDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtShainCode.Text = MyDataHolder.ParmShainCode
        Me.lblShainName.Text = MyDataHolder.ParmShainName
        Me.lblBukaName.Text = MyDataHolder.ParmBukaName
        ' The amount fields are set through DBValue, while the code and name fields use Text.
        Me.txtHoushu.DBValue = MyDataHolder.ParmHeikinHoushu
        Me.txtMikomiHoushuTsuka.DBValue = MyDataHolder.ParmMikomiHoushuTsuka
        Me.txtMikomiHoushuGenbutsu.DBValue = MyDataHolder.ParmMikomiHoushuGenbutsu
    End Sub
#End Region

#Region "閉じるボタン押下時"
    ''' <summary>
    ''' 閉じるボタン押下時
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' Each amount passes through NullReplace.NDec before it is stored in the holder.
            MyDataHolder.ParmHeikinHoushu = NullReplace.NDec(Me.txtHoushu.Value)
            MyDataHolder.ParmMikomiHoushuTsuka = NullReplace.NDec(Me.txtMikomiHoushuTsuka.Value)
            MyDataHolder.ParmMikomiHoushuGenbutsu = NullReplace.NDec(Me.txtMikomiHoushuGenbutsu.Value)
            ' Close raises Closing, which writes the same three values again, so the holder gets
            ' identical data twice.
            Me.Close()
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "Closing"
    ''' <summary>
    ''' Closingイベント
    ''' </summary>
    Private Sub frmNkyHyojunHoshuDetail_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Closing runs on every close path, so edits still reach the holder when the form is
            ' closed without btnClose. e.Cancel is never set, so the form still closes after an
            ' exception message.
            MyDataHolder.ParmHeikinHoushu = NullReplace.NDec(Me.txtHoushu.Value)
            MyDataHolder.ParmMikomiHoushuTsuka = NullReplace.NDec(Me.txtMikomiHoushuTsuka.Value)
            MyDataHolder.ParmMikomiHoushuGenbutsu = NullReplace.NDec(Me.txtMikomiHoushuGenbutsu.Value)
        Catch ex As System.Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try

    End Sub
#End Region

#End Region

#Region "クラス変数"
    Private Property MyDataHolder() As NkyShainShahoDataHolder
        Get
            ' DirectCast throws InvalidCastException if the base DataHolder holds another type,
            ' and returns Nothing when it is Nothing.
            Return DirectCast(DataHolder, NkyShainShahoDataHolder)
        End Get
        Set(ByVal value As NkyShainShahoDataHolder)
            DataHolder = value
        End Set
    End Property
#End Region

End Class
