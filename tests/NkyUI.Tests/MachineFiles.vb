Imports System.IO

''' <summary>
''' The era table that DateUtil reads from the system folder (Environment.SystemDirectory &amp;
''' "\MelvoTo\ePAP"), put there from the copy next to the tests, as the setup does for the program.
''' </summary>
Public NotInheritable Class MachineFiles

    Private Sub New()
    End Sub

    Public Shared Sub EnsureDateUtilConfig()
        Dim folder As String = (Environment.SystemDirectory & "\MelvoTo\ePAP").Replace("\"c, Path.DirectorySeparatorChar).TrimStart(Path.DirectorySeparatorChar)
        Directory.CreateDirectory(folder)
        Dim target As String = Path.Combine(folder, "DateUtil.config")
        If Not File.Exists(target) Then
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DateUtil.config"), target)
        End If
    End Sub

End Class
