Imports System.ServiceProcess

''' <summary>
''' サービス関連のクラス
''' </summary>
''' <remarks></remarks>
Public Class ServiceUtil

    ''' <summary>How long a start or stop waits for the service to report its new state.</summary>
    Private Shared ReadOnly WAIT_TIMEOUT As TimeSpan = TimeSpan.FromSeconds(30)

    ''' <summary>
    ''' BackupUtilサービス開始用
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub BackupServiceProcessStart()

        Try
            ' Any failure here, such as an unknown service name or missing rights, is only
            ' logged. The caller gets no result and carries on.
            Using sc As New ServiceController("BackupUtil Service")

            ' A service that is already running is not started again, and the wait then
            ' returns at once. A service that does not report Running within 30 seconds makes
            ' the wait throw, and the failure is logged.
            If sc.Status <> ServiceControllerStatus.Running Then
                'サービスの開始
                sc.Start()
            End If

            '指定した状態になるまで待機
            sc.WaitForStatus(ServiceControllerStatus.Running, WAIT_TIMEOUT)

            End Using

        Catch ex As Exception
            UpdateUtil.LogOut("バックアップサービスの開始は失敗しています。")
        End Try

    End Sub

    ''' <summary>
    ''' BackupUtilサービス停止用
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub BackupServiceProcessStop()

        Try
            Using sc As New ServiceController("BackupUtil Service")

            ' Mirrors the start method: stop only when the service is not already stopped,
            ' then wait up to 30 seconds until it reports Stopped.
            If sc.Status <> ServiceControllerStatus.Stopped Then
                sc.Stop()
            End If

            '指定した状態になるまで待機
            sc.WaitForStatus(ServiceControllerStatus.Stopped, WAIT_TIMEOUT)

            End Using

        Catch ex As Exception
            UpdateUtil.LogOut("バックアップサービスの停止は失敗しています。")
        End Try

    End Sub

    ''' <summary>
    ''' ゆりかご顧問先自動連携用サービス開始
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub YurikagoServiceProcessStart()

        Try
            ' Same pattern as the BackupUtil start, for ePAPYurikagoService. Failures are only
            ' logged.
            Using sc As New ServiceController("ePAPYurikagoService")

            If sc.Status <> ServiceControllerStatus.Running Then

                'サービスの開始
                sc.Start()
            End If

            '指定した状態になるまで待機
            sc.WaitForStatus(ServiceControllerStatus.Running, WAIT_TIMEOUT)

            End Using

        Catch ex As Exception
            UpdateUtil.LogOut("ゆりかご顧問先自動連携用サービスの開始は失敗しています。")
        End Try

    End Sub

    ''' <summary>
    ''' ゆりかご顧問先自動連携用サービス停止
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub YurikagoServiceProcessStop()

        Try
            ' Same pattern as the BackupUtil stop, for ePAPYurikagoService.
            Using sc As New ServiceController("ePAPYurikagoService")

            If sc.Status <> ServiceControllerStatus.Stopped Then
                sc.Stop()
            End If

            '指定した状態になるまで待機
            sc.WaitForStatus(ServiceControllerStatus.Stopped, WAIT_TIMEOUT)

            End Using

        Catch ex As Exception
            UpdateUtil.LogOut("ゆりかご顧問先自動連携用サービスの停止は失敗しています。")
        End Try

    End Sub

    ''' <summary>
    ''' アップデートサービス開始
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateServiceProcessStart()
        Try
            ' Same pattern as the BackupUtil start, for ePAPUpdateService. Failures are only
            ' logged.
            Using sc As New ServiceController("ePAPUpdateService")

            If sc.Status <> ServiceControllerStatus.Running Then
                'サービスの開始
                sc.Start()
            End If

            '指定した状態になるまで待機
            sc.WaitForStatus(ServiceControllerStatus.Running, WAIT_TIMEOUT)

            End Using

        Catch ex As Exception
            UpdateUtil.LogOut("ePAPアップデートサービスの開始は失敗しています。")
        End Try

    End Sub

    ''' <summary>
    ''' アップデートサービス停止
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpdateServiceProcessStop()

        Try
            ' Same pattern as the BackupUtil stop, for ePAPUpdateService.
            Using sc As New ServiceController("ePAPUpdateService")

            If sc.Status <> ServiceControllerStatus.Stopped Then
                sc.Stop()
            End If

            '指定した状態になるまで待機
            sc.WaitForStatus(ServiceControllerStatus.Stopped, WAIT_TIMEOUT)

            End Using

        Catch ex As Exception
            UpdateUtil.LogOut("ePAPアップデートサービスの停止は失敗しています。")
        End Try

    End Sub

End Class
