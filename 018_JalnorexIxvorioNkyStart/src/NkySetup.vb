Imports System.Configuration
Imports System.IO
Imports Jalnorex.Ixvorio.Framework.Library

''' <summary>
''' Writes the machine settings that the program reads from the registry (SystemInfo under
''' RegUtil.RootKey), from the appSettings "SystemInfo.&lt;name&gt;" of Nky.exe.config, and makes
''' the program's folder (ePAPFolder) with its subfolders and the data migration's CSV folder; puts
''' the other subsystems' stand-ins in its Application folder and the era table of DateUtil in place.
''' </summary>
Public Module NkySetup

    Private Const Prefix As String = "SystemInfo."

    Public Sub Run()
        ' The era table, where DateUtil reads it (the system folder's "\MelvoTo\ePAP").
        Dim eraFolder As String = Environment.SystemDirectory & "\MelvoTo\ePAP"
        Directory.CreateDirectory(eraFolder)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DateUtil.config"), eraFolder & "\DateUtil.config", True)

        For Each key As String In ConfigurationManager.AppSettings.AllKeys
            If Not key.StartsWith(Prefix, StringComparison.Ordinal) Then
                Continue For
            End If
            Dim name As String = key.Substring(Prefix.Length)
            Dim value As String = ConfigurationManager.AppSettings(key)
            If name = "ePAPFolder" Then
                ' A relative folder is taken from the program's folder; the value ends in a
                ' separator because the program appends subfolder names to it.
                value = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, value)).TrimEnd("/"c, "\"c) & Path.DirectorySeparatorChar
                For Each folder As String In {"Application", "Help", "Temp"}
                    Directory.CreateDirectory(Path.Combine(value, folder))
                Next
                ' The other subsystems' assemblies that the program loads from Application: the My Number
                ' module (stubs/Number), the e-Tax menu (stubs/Dss) and the migration import (stubs/CmmIko).
                For Each dll As String In {"Number.BusinessLogic.dll", "Dss.UI.dll", "Cmm.UI.dll"}
                    File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dll), Path.Combine(value, "Application", dll), True)
                Next
            End If
            RegUtil.SaveSettingString(name, value, "SystemInfo")
            Console.WriteLine("SystemInfo\{0} = {1}", name, value)
        Next
        ' The folder that データ移行設定 writes the old program's data to as CSV (DataIko.ini).
        Directory.CreateDirectory(Common.Iko.Data.IkoIniFileData.DataIkoIni.GetJalnorexOutDirectoryPath())
    End Sub

End Module
