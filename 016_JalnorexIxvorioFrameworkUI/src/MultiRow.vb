Imports GrapeCity.Win.ElTabelle
Imports System.Net.NetworkInformation

''' <summary>The company's multi-row sheet: F2, F4 and F5 can be kept from the sheet (InvaridF2 …).</summary>
<ClassVersion("1.0.0")>
Public Class JalnorexMultiRowSheet
    Inherits MultiRowSheet

    Private ReadOnly m_controller As New SheetController(Me)

    Public ReadOnly Property Controller As SheetController
        Get
            Return m_controller
        End Get
    End Property

    Public Property ScrollBars As ScrollBars = ScrollBars.Both

    ''' <summary>The cell at a position of a record.</summary>
    Default Public Overloads ReadOnly Property Item(ByVal position As MPosition) As Cell
        Get
            Return Me.GetMRow(position.MRow)(position.Column, position.Row)
        End Get
    End Property
    Public Property InvaridF2 As Boolean
    Public Property InvaridF4 As Boolean
    Public Property InvaridF5 As Boolean

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' A key the sheet is kept from goes to the screen (its function bar) instead.
        If (keyData = Keys.F2 AndAlso InvaridF2) OrElse (keyData = Keys.F4 AndAlso InvaridF4) OrElse (keyData = Keys.F5 AndAlso InvaridF5) Then
            Return False
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class

''' <summary>Opens the web services of the company's portal (the cloud pay slips, Tsudoi) in the browser.</summary>
<ClassVersion("1.0.0")>
Public Class YurikagoUtil

    Public Enum siteShuruiEnum
        Cloud = 0
        Cloud給与 = 1
        Tsudoi = 2
    End Enum

    ''' <summary>The address and the menu of a web service for the user.</summary>
    Public Function GetWebMenuContext(ByVal userContext As UserContextData, ByVal site As siteShuruiEnum, ByVal menuKind As String, ByVal menuID As String) As WebMenuContextData
        Dim result As New WebMenuContextData()
        result.UserID = If(userContext Is Nothing OrElse userContext.User Is Nothing, String.Empty, userContext.User.UserID)
        result.IsInternetConnect = NetworkInterface.GetIsNetworkAvailable()
        Dim url As String = SiteUrl(site)
        result.IsAutoLogin = Not String.IsNullOrEmpty(url)
        result.AutoLoginUrl = If(String.IsNullOrEmpty(url), url, url & "?menu=" & Uri.EscapeDataString(NStr(menuKind)) & "&id=" & Uri.EscapeDataString(NStr(menuID)))
        Return result
    End Function

    ''' <summary>Opens the web service in the browser.</summary>
    Public Sub ShowWeb(ByVal context As WebMenuContextData, ByVal site As siteShuruiEnum)
        Dim url As String = If(context IsNot Nothing AndAlso Not String.IsNullOrEmpty(context.AutoLoginUrl), context.AutoLoginUrl, SiteUrl(site))
        If String.IsNullOrEmpty(url) Then
            UIUtil.ShowInfomationMessage("接続先が設定されていません。")
            Exit Sub
        End If
        Process.Start(url)
    End Sub

    ''' <summary>Opens the online manual of the subsystem.</summary>
    Public Sub onLineManual(ByVal userContext As UserContextData)
        Dim url As String = RegUtil.GetSettingString("OnlineManualUrl", "SystemInfo")
        If String.IsNullOrEmpty(url) Then
            UIUtil.ShowInfomationMessage("オンラインマニュアルの接続先が設定されていません。")
            Exit Sub
        End If
        Process.Start(url & If(userContext Is Nothing, String.Empty, NStr(userContext.SubSystemID)))
    End Sub

    Private Shared Function SiteUrl(ByVal site As siteShuruiEnum) As String
        Return RegUtil.GetSettingString("Yurikago" & site.ToString() & "Url", "SystemInfo")
    End Function

End Class
