' A stand-in for the cloud payslip portal's SOAP service: what the portal holds per company (group ID).
' The companies come from companies.xml beside the program and from POST /stub/company; what setPay,
' setBonus, setNenPdf and SetPublicKbn send is kept in <data>/group-<groupID>.xml and read back by
' getEmployeeList and GET /stub/received. The application-use flag (getAppliUseInfo) is held in memory
' only and is False until a call of POST /stub/appliUse sets it.

Public Class CloudStore

    Private ReadOnly dataDir As String
    Private ReadOnly companies As New Dictionary(Of String, XElement)
    Private ReadOnly groups As New Dictionary(Of String, XElement)
    Private ReadOnly appliUse As New HashSet(Of String)
    Private ReadOnly gate As New Object

    Public Sub New(ByVal dataDir As String, ByVal companiesFile As String)
        Me.dataDir = dataDir
        Directory.CreateDirectory(dataDir)
        For Each file As String In {companiesFile, Path.Combine(dataDir, "companies.xml")}
            If System.IO.File.Exists(file) Then
                For Each c As XElement In XElement.Load(file).Elements("company")
                    companies(CStr(c.Attribute("groupID"))) = c
                Next
            End If
        Next
        For Each file As String In Directory.GetFiles(dataDir, "group-*.xml")
            Dim g As XElement = XElement.Load(file)
            groups(CStr(g.Attribute("groupID"))) = g
        Next
    End Sub

    ''' <summary>The company of a group ID, or Nothing when the portal does not know it.</summary>
    Public Function Company(ByVal groupID As String) As XElement
        SyncLock gate
            Dim c As XElement = Nothing
            If groupID IsNot Nothing AndAlso companies.TryGetValue(groupID, c) Then
                Return New XElement(c)
            End If
            Return Nothing
        End SyncLock
    End Function

    Public Sub AddCompany(ByVal groupID As String, ByVal companyName As String, ByVal companyNameRuby As String)
        SyncLock gate
            companies(groupID) = New XElement("company", New XAttribute("groupID", groupID),
                New XAttribute("companyName", If(companyName, "")), New XAttribute("companyNameRuby", If(companyNameRuby, "")))
            Dim file As String = Path.Combine(dataDir, "companies.xml")
            Dim registered As XElement = If(System.IO.File.Exists(file), XElement.Load(file), New XElement("companies"))
            registered.Elements("company").Where(Function(c) CStr(c.Attribute("groupID")) = groupID).Remove()
            registered.Add(companies(groupID))
            registered.Save(file)
        End SyncLock
    End Sub

    Public Sub SetAppliUse(ByVal groupID As String, ByVal memberKbn As String, ByVal value As Boolean)
        SyncLock gate
            If value Then
                appliUse.Add(groupID & vbTab & memberKbn)
            Else
                appliUse.Remove(groupID & vbTab & memberKbn)
            End If
        End SyncLock
    End Sub

    Public Function IsAppliUse(ByVal groupID As String, ByVal memberKbn As String) As Boolean
        SyncLock gate
            Return appliUse.Contains(groupID & vbTab & memberKbn)
        End SyncLock
    End Function

    ''' <summary>Keeps one month's pay slips (arg3 of setPay); a second send of the same month replaces the first.</summary>
    Public Sub KeepPay(ByVal groupID As String, ByVal nen As String, ByVal tsuki As String, ByVal payData As XElement)
        Keep(groupID, "pay", New XAttribute("nen", nen), New XAttribute("tsuki", tsuki), payData)
    End Sub

    ''' <summary>Keeps one bonus payment's slips (arg3 of setBonus), by year and payment number.</summary>
    Public Sub KeepBonus(ByVal groupID As String, ByVal nen As String, ByVal kai As String, ByVal bonusData As XElement)
        Keep(groupID, "bonus", New XAttribute("nen", nen), New XAttribute("kai", kai), bonusData)
    End Sub

    ''' <summary>Keeps one employee's withholding slip PDF (an entry of setNenPdf), by year and employee code.</summary>
    Public Sub KeepNenPdf(ByVal groupID As String, ByVal nen As String, ByVal publicDate As String, ByVal entry As XElement)
        Dim code As String = CStr(entry.Element("employeeCD"))
        Keep(groupID, "nenPdf", New XAttribute("nen", nen), New XAttribute("employeeCD", If(code, "")), entry,
             New XAttribute("publicDate", If(publicDate, "")))
    End Sub

    ''' <summary>Marks a year's withholding slips as published (SetPublicKbn).</summary>
    Public Sub SetPublic(ByVal groupID As String, ByVal nen As String)
        Keep(groupID, "public", New XAttribute("nen", nen), Nothing, Nothing)
    End Sub

    Private Sub Keep(ByVal groupID As String, ByVal kind As String, ByVal key1 As XAttribute, ByVal key2 As XAttribute,
                     ByVal content As XElement, ParamArray extra As Object())
        SyncLock gate
            Dim g As XElement = Nothing
            If Not groups.TryGetValue(groupID, g) Then
                g = New XElement("group", New XAttribute("groupID", groupID))
                groups(groupID) = g
            End If
            g.Elements(kind).Where(Function(e) CStr(e.Attribute(key1.Name)) = key1.Value AndAlso
                                       (key2 Is Nothing OrElse CStr(e.Attribute(key2.Name)) = key2.Value)).Remove()
            Dim kept As New XElement(kind, key1, key2, New XAttribute("received", Date.Now.ToString("s")), extra)
            If content IsNot Nothing Then
                kept.Add(content.Nodes())
            End If
            g.Add(kept)
            g.Save(Path.Combine(dataDir, "group-" & Uri.EscapeDataString(groupID) & ".xml"))
        End SyncLock
    End Sub

    ''' <summary>All that is held for a group ID, or Nothing.</summary>
    Public Function Held(ByVal groupID As String) As XElement
        SyncLock gate
            Dim g As XElement = Nothing
            If groupID IsNot Nothing AndAlso groups.TryGetValue(groupID, g) Then
                Return New XElement(g)
            End If
            Return Nothing
        End SyncLock
    End Function

    ''' <summary>
    ''' The members of a company: every employee whose pay slip, bonus slip or withholding slip the
    ''' portal holds, by employee code (the name last received wins), in code order.
    ''' </summary>
    Public Function Employees(ByVal groupID As String) As List(Of KeyValuePair(Of String, String))
        Dim found As New SortedDictionary(Of String, String)(StringComparer.Ordinal)
        Dim g As XElement = Held(groupID)
        If g IsNot Nothing Then
            ' Document order is the order of receipt: a resend is removed and added at the end.
            For Each kept As XElement In g.Elements()
                Dim entries As IEnumerable(Of XElement) = Enumerable.Empty(Of XElement)()
                Select Case kept.Name.LocalName
                    Case "pay" : entries = kept.Elements("payHeader")
                    Case "bonus" : entries = kept.Elements("bonusHeader")
                    Case "nenPdf" : entries = {kept}
                End Select
                For Each e As XElement In entries
                    Dim code As String = CStr(e.Element("employeeCD"))
                    If Not String.IsNullOrEmpty(code) Then
                        found(code) = CStr(e.Element("employeeName"))
                    End If
                Next
            Next
        End If
        Return found.ToList()
    End Function

End Class
