' Routes one output request to a per-person or a summary report editor, chosen by
' customInfo.ShikyuYesOrNo: "1" picks the per-person editor and "0" the summary editor, and any
' other value prints nothing. When OutputOrderJigyosyo is "はい", the chosen editor runs once with a
' blank office code if table 7 has rows with a null JigyoshoCode, then once for each row of
' M_NkyJigyosho. Otherwise it runs once with a blank code. The office code for each pass is
' written to customInfo.JigyosyoCode just before the call, so each assignment must stay ahead of
' its call.
Option Explicit On 

Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' 傷病手当金支給申請書の出力情報Editによる編集を行います。
''' </summary>
''' <remarks></remarks>
<ClassVersion("12.1.0")> _
Public Class NkyShoyoTodokeEditControl
    Inherits EditBase
    Private Const ClassName As String = "NkyShoyoTodokeEditControl"
    ''' <summary>
    ''' 共通の出力項目
    ''' </summary>
    ''' <remarks></remarks>
    Private customInfo As NkyShoyoTodokeCustomInfo
    ''' <summary>
    ''' 社員情報
    ''' </summary>
    ''' <remarks></remarks>
    Private printShainInfo As New DataTable()
    ''' <summary>
    ''' 事業所情報
    ''' </summary>
    ''' <remarks></remarks>
    Private printJigyosyoInfo As New DataTable()
    ''' <summary>
    ''' 支給決定額の合計を格納するテーブル
    ''' </summary>
    ''' <remarks></remarks>
    Private printTotalShikyu As New DataTable()
    ''' <summary>
    ''' 事業所出力単位がはいの場合、True
    ''' </summary>
    ''' <remarks></remarks>
    Private isOrderJigyosyo As Boolean = False
    ''' <summary>
    ''' 健康保険傷病手当金支給申請書(小口)
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyshoyoTodokeKojin As New NkyShoyoTodokeKojinEdit()
    ''' <summary>
    ''' This editor does the per-person output. It receives the user context and the IsKumiaiKenpo
    ''' flag before any output.
    ''' </summary>
    Private nkyshoyoTodokeKojinMyNumber As New NkyShoyoTodokeKojinMyNumberEdit()
    ''' <summary>
    ''' 健康保険傷病手当金支給申請書(総括)
    ''' </summary>
    ''' <remarks></remarks>
    Private nkyShoyoTodokeSokatsu As New NkyShoyoTodokeSokatsuEdit()

    ''' <summary>
    ''' Set by the caller before OutputEdit. It is passed on only to the per-person editor, in the
    ''' "1" branch.
    ''' </summary>
    Private _IsKumiaiKenpo As Boolean = False
    Public Property IsKumiaiKenpo() As Boolean
        Get
            Return _IsKumiaiKenpo
        End Get
        Set(ByVal value As Boolean)
            _IsKumiaiKenpo = value
        End Set
    End Property

    ''' <summary>
    '''  傷病手当金支給申請書のデータを元に、傷病手当金支給申請書を表示します。
    ''' </summary>
    ''' <param name="Report">帳票エンジン</param>
    ''' <param name="info">出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)
        customInfo = info.Customize

        If "はい".Equals(customInfo.OutputOrderJigyosyo) Then
            isOrderJigyosyo = True
        End If

        printJigyosyoInfo = info.Data.Tables("M_NkyJigyosho")
        ' This count bounds both per-office loops. With zero rows, neither loop body runs, so only
        ' the blank-code pass can print.
        Dim JigyosyoDataCount As Integer = printJigyosyoInfo.Rows.Count()

        ' The comparison is an exact string match, so a value such as " 1" falls through to the
        ' "0" check and may print nothing.
        If "1".Equals(customInfo.ShikyuYesOrNo) Then
            ' 支給チェックありの場合、健康保険傷病手当金支給申請書(小口)出力
            ' すべての処理で必要な為、共通で設定。
            nkyshoyoTodokeKojin.UserContext = Me.UserContext
            nkyshoyoTodokeKojinMyNumber.UserContext = Me.UserContext

            'Add 2018/03/08 手当金等に係る支給を受ける組合員の個人番号 Start
            nkyshoyoTodokeKojinMyNumber.IsKumiaiKenpo = Me.IsKumiaiKenpo
            'Add 2018/03/08 手当金等に係る支給を受ける組合員の個人番号 End

            If "はい".Equals(customInfo.OutputOrderJigyosyo) Then
                ' 事業所出力単位がはいの場合
                ' 事業所Codeブランクのデータ（事業所合計分）を先に出力
                If (info.Data.Tables(7).Select("JigyoshoCode IS NULL").Length > 0) Then
                    ' A blank code marks the pass for the office total, which is printed before
                    ' any single office.
                    customInfo.JigyosyoCode = String.Empty
                    OutPutShoyoTodokeKojin(Report, info)
                End If

                ' 複数事業所対応 Add Start
                ' 事業所Codeの数分のデータを分割して出力
                For Cnt As Integer = 0 To JigyosyoDataCount - 1
                    ' The code comes from row Cnt of M_NkyJigyosho, with trailing spaces removed.
                    ' With three office rows, the editor is called three times, once with each
                    ' office's code.
                    customInfo.JigyosyoCode = NullReplace.NStr(printJigyosyoInfo.Rows(Cnt)("JigyoshoCode")).TrimEnd()
                    OutPutShoyoTodokeKojin(Report, info)
                Next
                ' 複数事業所対応 Add End
            Else
                ' 事業所出力単位がいいえの場合、一括で出力
                customInfo.JigyosyoCode = String.Empty
                OutPutShoyoTodokeKojin(Report, info)
            End If

        ElseIf "0".Equals(customInfo.ShikyuYesOrNo) Then
            ' 支給チェック無しの場合、健康保険傷病手当金支給申請書(総括)出力
            nkyShoyoTodokeSokatsu.UserContext = Me.UserContext
            ' This is the same office split as in the "1" branch, but the summary editor is called
            ' with no check on employee rows.
            If "はい".Equals(customInfo.OutputOrderJigyosyo) Then
                ' 事業所出力単位がはいの場合
                ' 事業所Codeブランクのデータ（事業所合計分）を先に出力
                If (info.Data.Tables(7).Select("JigyoshoCode IS NULL").Length > 0) Then
                    customInfo.JigyosyoCode = String.Empty
                    nkyShoyoTodokeSokatsu.OutputEdit(Report, info)
                End If

                ' 複数事業所対応 Add Start
                ' 事業所Codeの数分のデータを分割して出力
                For Cnt As Integer = 0 To JigyosyoDataCount - 1
                    customInfo.JigyosyoCode = NullReplace.NStr(printJigyosyoInfo.Rows(Cnt)("JigyoshoCode")).TrimEnd()
                    nkyShoyoTodokeSokatsu.OutputEdit(Report, info)
                Next
                ' 複数事業所対応 Add End
            Else
                ' 事業所出力単位がいいえの場合、一括で出力
                customInfo.JigyosyoCode = String.Empty
                ' With the option not set to "はい", one call with a blank code covers all offices
                ' together.
                nkyShoyoTodokeSokatsu.OutputEdit(Report, info)
            End If
        End If

        ' The three tables are disposed after every branch, including when nothing was printed.
        printShainInfo.Dispose()
        printJigyosyoInfo.Dispose()
        printTotalShikyu.Dispose()
    End Sub
    ''' <summary>
    ''' 健康保険傷病手当金支給申請書(小口)の印刷を行います。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OutPutShoyoTodokeKojin(ByVal Report As EngineBase, _
          ByVal info As OutputInfoItem)
        ' 社員情報が存在する場合のみ出力
        If 0 < info.Data.Tables("ShainInfoTbl").Rows.Count Then
            ' This runs only when ShainInfoTbl has at least one row, so an office pass with no
            ' employees prints nothing.
            nkyshoyoTodokeKojinMyNumber.OutputEdit(Report, info)
        End If
    End Sub
End Class
