''' <summary>
''' One report to be edited: the data and the screen's custom info handed to EditBase.OutputEdit.
''' </summary>
<ClassVersion("1.0.0")>
Public Class OutputInfoItem

    ''' <summary>The user context the editor runs with.</summary>
    Public Property UserContext() As UserContextData

    ''' <summary>The name of the edit class (e.g. "NkyBankEdit").</summary>
    Public Property ClassName() As String

    ''' <summary>The name the output carries (file name of a PDF, Excel or CSV output).</summary>
    Public Property ReportName() As String

    ''' <summary>The data the editor prints.</summary>
    Public Property Data() As DataSet

    Private m_Customize As Object

    ''' <summary>The print position correction in millimetres (PositionSetting hands it to the engine).</summary>
    Public Property PositionX() As Decimal
    Public Property PositionY() As Decimal

    Public Sub New()
    End Sub

    Public Sub New(ByVal userContext As UserContextData, ByVal className As String, ByVal reportName As String, ByVal data As DataSet, ByVal customize As Object)
        Me.UserContext = userContext
        Me.ClassName = className
        Me.ReportName = reportName
        Me.Data = data
        m_Customize = customize
    End Sub

    ''' <summary>The screen's own parameters of the report (the Nky*CustomInfo classes), Nothing if none.</summary>
    Public Function Customize() As Object
        Return m_Customize
    End Function

    Public Sub SetCustomize(ByVal value As Object)
        m_Customize = value
    End Sub
End Class

''' <summary>
''' The reports of one edit class in an OutputInfoCollection: the class, the number of copies, the
''' kind, and its items.
''' </summary>
<ClassVersion("1.0.0")>
Public Class OutputInfo
    Public Property ClassName() As String
    Public Property Busu() As Integer
    Public Property ReportSyurui() As ReportSyurui
    Public ReadOnly Property Items() As New List(Of OutputInfoItem)
End Class

''' <summary>
''' The reports a screen hands to ReportController.ReportStart.
''' </summary>
<ClassVersion("1.0.0")>
Public Class OutputInfoCollection

    Private ReadOnly m_Infos As New List(Of OutputInfo)

    ''' <summary>Adds a report: edit class, copies, kind, data and custom info (the report is named after the class).</summary>
    Public Sub add(ByVal userContext As UserContextData, ByVal className As String, ByVal busu As Integer,
                   ByVal reportSyurui As ReportSyurui, ByVal data As DataSet, ByVal customize As Object)
        Me.add(userContext, className, busu, reportSyurui, False, className, data, customize)
    End Sub

    ''' <summary>Adds a report with the name its output carries (isSystem: the edit class is one of the framework's).</summary>
    Public Sub add(ByVal userContext As UserContextData, ByVal className As String, ByVal busu As Integer,
                   ByVal reportSyurui As ReportSyurui, ByVal isSystem As Boolean, ByVal reportName As String,
                   ByVal data As DataSet, ByVal customize As Object)
        Dim info As New OutputInfo With {.ClassName = className, .Busu = busu, .ReportSyurui = reportSyurui}
        info.Items.Add(New OutputInfoItem(userContext, className, If(String.IsNullOrEmpty(reportName), className, reportName), data, customize))
        m_Infos.Add(info)
    End Sub

    Public ReadOnly Property OutputInfos(ByVal index As Integer) As OutputInfo
        Get
            Return m_Infos(index)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return m_Infos.Count
        End Get
    End Property

    Friend ReadOnly Property All() As List(Of OutputInfo)
        Get
            Return m_Infos
        End Get
    End Property
End Class

''' <summary>
''' The data of the reports chosen in the print dialog: per edit class, its data and custom info
''' (frmFwkPrintShijiBase.ReportStartCallingAuto turns it into an OutputInfoCollection).
''' </summary>
<ClassVersion("1.0.0")>
Public Class PrintShijiDataInfo

    Public Class Entry
        Public Property ClassName() As String
        Public Property Data() As DataSet
        Public Property Customize() As Object
    End Class

    Private ReadOnly m_Entries As New List(Of Entry)

    Public Sub Add(ByVal className As String, ByVal data As DataSet, ByVal customize As Object)
        m_Entries.Add(New Entry With {.ClassName = className, .Data = data, .Customize = customize})
    End Sub

    Public ReadOnly Property Entries() As IList(Of Entry)
        Get
            Return m_Entries
        End Get
    End Property
End Class

''' <summary>
''' What the current report run prints with: colour or black and white, e-Tax data, the print kind.
''' ReportController sets it at the start of each run; the editors read it.
''' </summary>
<ClassVersion("1.0.0")>
Public NotInheritable Class ReportCommonInfo
    Private Shared ReadOnly s_Instance As New ReportCommonInfo

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance() As ReportCommonInfo
        Get
            Return s_Instance
        End Get
    End Property

    Public Property Color() As Boolean
    Public Property Etax() As Boolean
    Public Property PrintSyurui() As PrintSyurui
End Class
