Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.DataAccess
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Library.DataTable

''' <summary>
''' NkyShahoShutokuOutputDac のクラス定義です。 
''' </summary>
<ClassVersionAttribute("12.1.0")> _
Partial Public Class NkyShahoShutokuOutputDac
    Inherits DacBase

    '/ --- 定数定義  --- /'
#Region "Constants"

    ''' <summary>
    ''' 範囲指定
    ''' </summary>
    Private Const BY_RANGE As String = "範囲指定"

    ''' <summary>
    ''' 個別指定
    ''' </summary>
    Private Const BY_PERSON As String = "個別指定"

    ''' <summary>
    ''' デフォルト開始日
    ''' </summary>
    ''' <remarks>00000000</remarks>
    Private Const DEFAULT_FROM_DATE As String = "00000000"

    ''' <summary>
    ''' デフォルト終了日
    ''' </summary>
    ''' <remarks>99999999</remarks>
    Private Const DEFAULT_TO_DATE As String = "99999999"

#End Region

End Class
