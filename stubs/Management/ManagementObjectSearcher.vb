' Stand-in for System.Management (WMI), which this machine does not have. It answers only the
' query the updater makes, "SELECT * FROM Win32_Process [WHERE Name='a' or Name='b']", from
' System.Diagnostics.Process: each process gives Name and Description (its program name with
' ".exe"), ProcessId, and the method GetOwner (the owner's user name in the first argument).
Imports System.Collections
Imports System.Collections.Generic
Imports System.IO
Imports System.Text.RegularExpressions

Namespace System.Management

    ''' <summary>Stand-in for a WMI query text.</summary>
    Public Class ObjectQuery
        Public Property QueryString As String
    End Class

    ''' <summary>Stand-in for a WMI searcher; see the top of the file.</summary>
    Public Class ManagementObjectSearcher
        Implements IDisposable

        Public Property Query As New ObjectQuery

        ''' <summary>Runs the Win32_Process query; the WHERE part may only compare Name with OR.</summary>
        Public Function [Get]() As ManagementObjectCollection
            Dim text As String = If(Query.QueryString, String.Empty)
            If Not Regex.IsMatch(text, "^\s*SELECT\s+\*\s+FROM\s+Win32_Process\b", RegexOptions.IgnoreCase) Then
                Throw New NotSupportedException("The WMI stand-in answers only SELECT * FROM Win32_Process: " & text)
            End If
            Dim names As New List(Of String)
            Dim wherePos As Integer = text.IndexOf(" WHERE ", StringComparison.OrdinalIgnoreCase)
            If wherePos >= 0 Then
                For Each m As Match In Regex.Matches(text.Substring(wherePos), "Name\s*=\s*'([^']*)'", RegexOptions.IgnoreCase)
                    names.Add(m.Groups(1).Value)
                Next
            End If

            Dim items As New List(Of ManagementObject)
            For Each p As Diagnostics.Process In Diagnostics.Process.GetProcesses()
                Try
                    Dim name As String = p.ProcessName
                    If Not name.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
                        name &= ".exe"
                    End If
                    If names.Count = 0 OrElse names.Exists(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase)) Then
                        items.Add(New ManagementObject(p.Id, name))
                    End If
                Catch ex As InvalidOperationException
                    ' The process ended while the list was read.
                End Try
            Next
            Return New ManagementObjectCollection(items)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Stand-in for the result of a WMI query.</summary>
    Public Class ManagementObjectCollection
        Implements IEnumerable, IDisposable

        Private ReadOnly m_Items As List(Of ManagementObject)

        Friend Sub New(ByVal items As List(Of ManagementObject))
            m_Items = items
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return m_Items.Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Items.GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Stand-in for one Win32_Process object.</summary>
    Public Class ManagementObject

        Private ReadOnly m_ProcessId As Integer
        Private ReadOnly m_Name As String

        Friend Sub New(ByVal processId As Integer, ByVal name As String)
            m_ProcessId = processId
            m_Name = name
        End Sub

        ''' <summary>Name, Description or ProcessId.</summary>
        Default Public ReadOnly Property Item(ByVal propertyName As String) As Object
            Get
                Select Case propertyName.ToLowerInvariant()
                    Case "name", "description", "caption"
                        Return m_Name
                    Case "processid", "handle"
                        Return m_ProcessId
                    Case Else
                        Throw New NotSupportedException("The WMI stand-in has no property " & propertyName)
                End Select
            End Get
        End Property

        ''' <summary>GetOwner: puts the owner's user name in args(0); returns 0.</summary>
        Public Function InvokeMethod(ByVal methodName As String, ByVal args As Object()) As Object
            If Not String.Equals(methodName, "GetOwner", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("The WMI stand-in has no method " & methodName)
            End If
            args(0) = OwnerName()
            Return 0
        End Function

        ''' <summary>The user of the Uid line of /proc/&lt;pid&gt;/status, by /etc/passwd.</summary>
        Private Function OwnerName() As String
            Dim uid As String = Nothing
            For Each line As String In File.ReadAllLines("/proc/" & m_ProcessId & "/status")
                If line.StartsWith("Uid:") Then
                    uid = line.Substring(4).Trim().Split(ControlChars.Tab, " "c)(0)
                    Exit For
                End If
            Next
            For Each line As String In File.ReadAllLines("/etc/passwd")
                Dim fields As String() = line.Split(":"c)
                If fields.Length > 2 AndAlso fields(2) = uid Then
                    Return fields(0)
                End If
            Next
            Return uid
        End Function
    End Class

End Namespace
