Imports System.Xml.Linq

''' <summary>
''' Keeps where the user last left a guide window of a screen (its place, size and column
''' widths) per screen, help and control, for the user of this machine
''' (%APPDATA%\JalnorexSoftware\ePAP\GuideInfo.xml).
''' </summary>
<ClassVersion("1.0.0")>
Public NotInheritable Class GuideController

    ''' <summary>
    ''' The one instance every caller shares; the constructor is private, so no second copy with its
    ''' own dictionary can be made.
    ''' </summary>
    Private Shared ReadOnly s_instance As New GuideController()
    ''' <summary>
    ''' Layouts by Key(formID, helpID, control), compared ignoring case, so "F01|H2|txtCode" and
    ''' "f01|h2|TXTCODE" find the same entry.
    ''' </summary>
    Private ReadOnly m_infos As New Dictionary(Of String, GuideInfoData)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' Set by the first Load, so the file is read at most once per process, even when it is missing
    ''' or damaged.
    ''' </summary>
    Private m_loaded As Boolean

    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance As GuideController
        Get
            Return s_instance
        End Get
    End Property

    ''' <summary>The file the guide layouts are kept in.</summary>
    Public Shared ReadOnly Property FilePath As String
        Get
            ' The folder of the current user's application data; the folders below it are created
            ' by Save, not here.
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "JalnorexSoftware", "ePAP", "GuideInfo.xml")
        End Get
    End Property

    ''' <summary>
    ''' Joins the three parts, each through NStr, with "|": ("F01", "H2", "txtCode") gives
    ''' "F01|H2|txtCode".
    ''' </summary>
    Private Shared Function Key(ByVal formID As String, ByVal helpID As String, ByVal control As String) As String
        Return NStr(formID) & "|" & NStr(helpID) & "|" & NStr(control)
    End Function

    ''' <summary>The layout last kept for the guide of <paramref name="control"/> on a screen; Nothing when none was kept.</summary>
    Public Function GetGuideInfo(ByVal formID As String, ByVal helpID As String, ByVal control As String) As GuideInfoData
        ' A lookup before any save in this process still sees what earlier sessions kept in the
        ' file.
        Load()
        Dim info As GuideInfoData = Nothing
        ' TryGetValue leaves info as Nothing when the key is absent, and that is what the caller
        ' gets back.
        m_infos.TryGetValue(Key(formID, helpID, control), info)
        Return info
    End Function

    ''' <summary>Keeps the layout of a guide.</summary>
    Public Sub SetGuideInfo(ByVal info As GuideInfoData)
        ' Loading first keeps the file's other entries; without it the Save below would write this
        ' one entry and drop the rest.
        Load()
        ' Replaces any entry with the same key, so each screen, help and control keeps one layout.
        m_infos(Key(info.FormID, info.HelpID, info.Control)) = info
        ' Each call writes the whole file again.
        Save()
    End Sub

    Private Sub Load()
        If m_loaded Then
            Exit Sub
        End If
        ' Set before reading, so a missing or damaged file is not tried again on the next call.
        m_loaded = True
        If Not IO.File.Exists(FilePath) Then
            Exit Sub
        End If
        Try
            ' Only "Guide" elements directly under the root are read; a later element with the
            ' same key overwrites an earlier one.
            For Each e As XElement In XDocument.Load(FilePath).Root.Elements("Guide")
                Dim info As New GuideInfoData()
                info.FormID = CStr(e.Attribute("FormID"))
                info.HelpID = CStr(e.Attribute("HelpID"))
                info.Control = CStr(e.Attribute("Control"))
                info.Left = CInt(e.Attribute("Left"))
                info.Top = CInt(e.Attribute("Top"))
                info.Width = CInt(e.Attribute("Width"))
                info.Height = CInt(e.Attribute("Height"))
                ' Names and widths come from the same Column elements in the same order, so index
                ' i of both arrays is one column.
                info.ColumnName = e.Elements("Column").Select(Function(c) CStr(c.Attribute("Name"))).ToArray()
                info.ColumnWidth = e.Elements("Column").Select(Function(c) CInt(c.Attribute("Width"))).ToArray()
                m_infos(Key(info.FormID, info.HelpID, info.Control)) = info
            Next
        Catch ex As Xml.XmlException
            ' A damaged file is started again.
            m_infos.Clear()
        End Try
    End Sub

    Private Sub Save()
        ' The file is built from scratch out of the dictionary under a GuideInfo root.
        Dim root As New XElement("GuideInfo")
        For Each info As GuideInfoData In m_infos.Values
            Dim e As New XElement("Guide", New XAttribute("FormID", NStr(info.FormID)), New XAttribute("HelpID", NStr(info.HelpID)), _
                                  New XAttribute("Control", NStr(info.Control)), New XAttribute("Left", info.Left), New XAttribute("Top", info.Top), _
                                  New XAttribute("Width", info.Width), New XAttribute("Height", info.Height))
            ' A missing array counts as empty, so a layout without columns is written with no
            ' Column elements.
            Dim names() As String = If(info.ColumnName, New String() {})
            Dim widths() As Integer = If(info.ColumnWidth, New Integer() {})
            ' Only as many columns as the shorter array: 3 names and 2 widths write 2 Column
            ' elements.
            For i As Integer = 0 To System.Math.Min(names.Length, widths.Length) - 1
                e.Add(New XElement("Column", New XAttribute("Name", NStr(names(i))), New XAttribute("Width", widths(i))))
            Next
            root.Add(e)
        Next
        ' Creates JalnorexSoftware\ePAP when needed; an existing folder is left as it is.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FilePath))
        root.Save(FilePath)
    End Sub

End Class
