' Shared helpers for the updater: the InstallMode values that steer UpdateCheck, reading
' Update.ini next to the executable, appending to a daily log, and showing a message box.
Imports System.IO
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library

Public Class UpdateUtil

    ''' <summary>
    ''' Normal and NormalWithNoMutexNoCheck get -3 with a message for nothing-to-do cases and a
    ''' visible SQL window. The other modes get 0 and a hidden window. Only SilentWithNoMutexNoCheck
    ''' skips the pre-checks and the service handling.
    ''' </summary>
    Enum InstallMode As Integer
        Normal = -1
        Silent = 0
        SilentWithNoMutex = 1
        '通常時にも呼ばれるようになったのでチェックしない
        SilentWithNoMutexNoCheck = 2
        NormalWithNoMutexNoCheck = 3
    End Enum

    ''' <summary>
    ''' Update.iniから情報を取得する
    ''' </summary>
    Public Shared Function GetUpdateIni(ByVal Section As String, ByVal key As String, Optional ByVal DefaultValue As String = "") As String
        ' Reads from Update.ini in the application base directory; missing keys yield
        ' DefaultValue, an empty string unless given.
        Dim iniPath As String
        iniPath = AppDomain.CurrentDomain.BaseDirectory + "Update.ini"
        Return IniFileUtil.GetIni(Section, key, DefaultValue, iniPath)
    End Function

#Region "ログ出力"
    ''' <summary>
    ''' ログを書く
    ''' </summary>
    ''' <param name="Message">書くメッセージ</param>
    Shared Sub LogOut(ByVal Message As String)
        ' ModuleID is reread from Update.ini on each call and tags every log line.
        Dim ModuleID As String = UpdateUtil.GetUpdateIni("Updateinfo", "ModuleID")

        Dim LogPath As String
        ' One file per day, named with a yyyyMMdd prefix, under the user's application data
        ' folder.
        LogPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) _
                    + "\JalnorexSoftware\ePAP\Temp\" + Format(Now, "yyyyMMdd") + "UpdateSetup.Log"

        Dim Sw As StreamWriter = Nothing
        Dim fi As New FileInfo(LogPath)
        If Directory.Exists(fi.DirectoryName) = False Then
            Directory.CreateDirectory(fi.DirectoryName)
        End If
        Try
            ' Appends in Shift_JIS. The bare Throw passes any write failure on to the caller, so a
            ' failed log call can abort the surrounding step.
            Sw = New StreamWriter(LogPath, True, Encoding.GetEncoding("Shift_JIS"))
            Sw.Write(CStr(Now) + " [" + ModuleID + "] " + Message + ControlChars.CrLf)

        Catch ex As Exception
            Throw
        Finally
            If Not Sw Is Nothing Then Sw.Close()
        End Try
    End Sub
#End Region

#Region "MessageBoxの表示"
    ''' <summary>
    ''' メッセージボックスを表示する
    ''' </summary>
    ''' <param name="msgboxStyle">メッセージボックスタイプ</param>
    ''' <param name="msg">メッセージ</param>
    Public Shared Function ShowMessage(ByVal msg As String, Optional ByVal msgboxStyle As MsgBoxStyle = MsgBoxStyle.OkOnly, Optional ByVal title As String = "e-PAPシステム") As MsgBoxResult

        ' Wraps MsgBox, with OK only and the fixed title used unless the caller gives others.
        Return MsgBox(msg, msgboxStyle, title)

    End Function

#End Region

End Class
