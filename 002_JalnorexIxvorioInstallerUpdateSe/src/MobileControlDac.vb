Imports Jalnorex.Ixvorio.Framework.DataAccess

''' <summary>
''' モバイル(データを持ち出して使用)中の状況(T_FwkMobileControl)を読む。UpdateCheckLogic はモバイル中のユーザがいればアップデートしない。
''' </summary>
Public Class MobileControlDac
    Inherits DacBase

    ''' <summary>
    ''' 事務所のモバイル中の行を返す(結果は Tables(0))。UserID、KomonsakiID は Nothing でなければその値の行に絞る。
    ''' </summary>
    Public Function SelectMobileControl(ByVal JimushoID As String, ByVal UserID As String, ByVal KomonsakiID As String, ByVal DataVersion As Integer) As DataSet
        Dim Param As New ParameterCollection
        ' The query starts from the office filter, and each non-Nothing argument adds one AND
        ' clause with its own parameter, so argument values never enter the SQL text.
        Dim sql As String = "SELECT * FROM T_FwkMobileControl WHERE JimushoID = @JimushoID"
        Param.Add("@JimushoID", JimushoID)
        ' An empty string still filters, matching only rows whose UserID is empty; only Nothing
        ' drops the condition.
        If UserID IsNot Nothing Then
            sql &= " AND UserID = @UserID"
            Param.Add("@UserID", UserID)
        End If
        If KomonsakiID IsNot Nothing Then
            sql &= " AND KomonsakiID = @KomonsakiID"
            Param.Add("@KomonsakiID", KomonsakiID)
        End If
        ' DataVersion is passed to ExecSelect unchanged.
        Return ExecSelect(sql, Param, AddressOf GetMobileControl, DataVersion)
    End Function

    ''' <summary>
    ''' Gives ExecSelect a DataSet with the single table T_FwkMobileControl to fill.
    ''' </summary>
    Private Function GetMobileControl() As DataSet
        Dim ds As New DataSet
        ds.Tables.Add("T_FwkMobileControl")
        Return ds
    End Function

End Class
