Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

Partial Public Class NkyMeisaiInputCommon

    ' Bounds of the slot loops over the input boxes.
    Private Const NUM_0 As Integer = 0
    Private Const NUM_8 As Integer = 8
    Private Const NUM_10 As Integer = 10
    Private Const NUM_15 As Integer = 15

    ''' <summary>Shows the message of <paramref name="messageID"/> with up to two named values (UIUtil.ShowMessage).</summary>
    Private Function ShowMessage(ByVal userContext As Framework.Data.UserContextData, ByVal messageID As String, _
                                 Optional ByVal name1 As String = "", Optional ByVal value1 As String = "", _
                                 Optional ByVal name2 As String = "", Optional ByVal value2 As String = "") As DialogResult
        Return UIUtil.ShowMessage(userContext, messageID, name1, value1, name2, value2, "", "")
    End Function

    ''' <summary>The position of the employee <paramref name="kanriId"/> in the list of the pay date (-1 when absent).</summary>
    Private Function ShainIndexOf(ByVal kanriId As Integer) As Integer
        For i As Integer = 0 To m_shainList.M_NkyShainInfo.Rows.Count - 1
            If NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(i), NkyShainInfoData.M_NkyShainInfoRow).NKanriID) = kanriId Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>True when <paramref name="kanriId"/> is the first employee of the list (nothing before it).</summary>
    Private Function IsStartShain(ByVal kanriId As Integer) As Boolean
        Return ShainIndexOf(kanriId) <= 0
    End Function

    ''' <summary>True when <paramref name="kanriId"/> is the last employee of the list (nothing after it).</summary>
    Private Function IsEndShain(ByVal kanriId As Integer) As Boolean
        Dim index As Integer = ShainIndexOf(kanriId)
        Return index < 0 OrElse index >= m_shainList.M_NkyShainInfo.Rows.Count - 1
    End Function

    ''' <summary>The employee before <paramref name="kanriId"/> in the list.</summary>
    Private Function GetBeforeShainKanriId(ByVal kanriId As Integer) As Integer
        Dim index As Integer = ShainIndexOf(kanriId)
        Return NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(index - 1), NkyShainInfoData.M_NkyShainInfoRow).NKanriID)
    End Function

    ''' <summary>The employee after <paramref name="kanriId"/> in the list.</summary>
    Private Function GetNextShainKanriId(ByVal kanriId As Integer) As Integer
        Dim index As Integer = ShainIndexOf(kanriId)
        Return NullReplace.NInt(CType(m_shainList.M_NkyShainInfo.Rows(index + 1), NkyShainInfoData.M_NkyShainInfoRow).NKanriID)
    End Function

    ''' <summary>The chosen month (salary) or payment round (bonus), 1-based; 0 when none is chosen.</summary>
    Private Function GetSelectedMonthKai() As Integer
        Dim options() As JalnorexRadioButton = If(m_kinoKbn.Equals(NkyKyoutuConst.NKY_FUNC_KYUYO), optMonth, optKai)
        If options Is Nothing Then
            Return 0
        End If
        For i As Integer = 0 To options.Length - 1
            If options(i) IsNot Nothing AndAlso options(i).Checked Then
                Return i + 1
            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Puts <paramref name="caption"/> on the F5 key of the slip screen, enabled while it has one
    ''' (the employee guide while the employee code has the focus).
    ''' </summary>
    Public Sub SetF5ButtonEnabled(ByVal frm As frmNkyBase, ByVal caption As String)
        frm.UclBaseFunctionControl.F5KeyText = caption
        frm.UclBaseFunctionControl.F5Enabled = Not String.IsNullOrEmpty(caption)
    End Sub

End Class
