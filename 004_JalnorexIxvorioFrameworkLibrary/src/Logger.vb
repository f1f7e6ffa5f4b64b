Imports System.IO
Imports System.Text

''' <summary>
''' アプリケーションのログ。%APPDATA%\JalnorexSoftware\ePAP\Log\yyyyMMdd.Log に Shift_JIS で追記する(日ごとに 1 ファイル)。
''' 1 行は「日時 [重要度] メッセージ」。
''' </summary>
Public NotInheritable Class Logger

    ''' <summary>
    ''' Created once, when the class is first used; the private constructor keeps it the only
    ''' instance.
    ''' </summary>
    Private Shared ReadOnly m_Instance As New Logger
    ''' <summary>
    ''' Serialises writes between threads of one process; the lock does not reach other processes.
    ''' </summary>
    Private ReadOnly m_Lock As New Object

    Private Sub New()
    End Sub

    ''' <summary>唯一のインスタンス</summary>
    Public Shared ReadOnly Property Instance As Logger
        Get
            Return m_Instance
        End Get
    End Property

    ''' <summary>ログファイルのパス(今日の日付のファイル)</summary>
    Public ReadOnly Property LogPath As String
        Get
            ' Now is read on each call, so writes after midnight go to the next day's file.
            Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData),
                                "JalnorexSoftware", "ePAP", "Log", Format(Now, "yyyyMMdd") & ".Log")
        End Get
    End Property

    ''' <summary>ログファイルに 1 行書く。</summary>
    Public Sub WriteLine(ByVal level As LogLevel, ByVal message As String)
        SyncLock m_Lock
            Dim filePath As String = LogPath
            ' Creates the Log folder on the first write and does nothing when it already exists.
            Directory.CreateDirectory(Path.GetDirectoryName(filePath))
            ' The level is written by name, such as [Warn], and Now in the current culture's
            ' format; file system errors reach the caller.
            File.AppendAllText(filePath, String.Format("{0} [{1}] {2}", Now, level, message) & ControlChars.CrLf, Encoding.GetEncoding("Shift_JIS"))
        End SyncLock
    End Sub

    ''' <summary>トレース(System.Diagnostics.Trace)とログファイルに書く。</summary>
    Public Sub WriteTrace(ByVal level As LogLevel, ByVal message As String)
        ' Trace gets the level name as its category before the line goes to the file.
        Trace.WriteLine(message, level.ToString())
        WriteLine(level, message)
    End Sub

End Class
