Imports System.IO

''' <summary>The updater (002) run through its Main on a package folder made by each test.</summary>
Public Class MainTests

    ''' <summary>
    ''' The arguments choose the mode, which the updater logs. The sub-system is not installed, so
    ''' every mode that checks stops there (-3 in the normal modes, 0 in the silent ones); mode 2
    ''' checks nothing and fails on the missing ePAP folder (-2).
    ''' </summary>
    <Theory>
    <InlineData("Normal", -3)>
    <InlineData("Silent", 0, "/qn")>
    <InlineData("Silent", 0, "/qn", "9")>
    <InlineData("SilentWithNoMutex", 0, "/qn", "1")>
    <InlineData("SilentWithNoMutexNoCheck", -2, "/qn", "2")>
    <InlineData("NormalWithNoMutexNoCheck", -3, "", "3")>
    <InlineData("Normal", -3, "", "9")>
    <InlineData("Normal", -3, "x")>
    Public Sub ArgumentsChooseTheMode(ByVal mode As String, ByVal exitCode As Integer, ByVal ParamArray args As String())
        Using package As New UpdaterPackage("4.15.5", "0")
            Assert.Equal(exitCode, package.Run(args))
            Assert.Contains(package.LogLines(), Function(l) l.EndsWith(" " & mode & "モードで実行中"))
        End Using
    End Sub

    <Fact>
    Public Sub AClientMachineIsRefusedWithMinus3()
        Using package As New UpdaterPackage("4.15.5", "0")
            package.Install("4.15.3")
            Jalnorex.Ixvorio.Framework.Library.RegUtil.SaveSettingString("LocalType", "3", "SystemInfo")

            Assert.Equal(-3, package.Run("/qn", "1"))
            Assert.Contains(package.LogLines(), Function(l) l.EndsWith("エラー：サーバまたはスタンドアロン以外ではアップデートできません。"))
            Assert.Equal("4.15.3", Jalnorex.Ixvorio.Framework.Library.RegUtil.GetSettingString(UpdaterPackage.SubSystemID, "InstallInfo\InstallVersion"))
        End Using
    End Sub

End Class
