''' <summary>
''' Entry point of the update setup: it turns the command-line arguments into an install mode, hands
''' that mode to ePAPUpdateSetup.UpdateSetup, and uses the returned code as the process exit code.
''' Any exception that escapes the setup is logged, is shown only in the two Normal modes, and
''' becomes exit code -2.
''' </summary>
Public Class Main

    <STAThread()> _
     Public Shared Sub Main(ByVal args() As String)

        Dim rCode As Integer = 0

        '処理モードを初期化（通常処理）
        Dim installMode1 As UpdateUtil.InstallMode = UpdateUtil.InstallMode.Normal

        Try

            '引数を元に処理モードを取得
            '引数がない場合は通常処理
            Select Case args.Length - 1
                Case 0
                    Select Case args(0)
                        Case "/qn"
                            installMode1 = UpdateUtil.InstallMode.Silent
                    End Select
                Case 1
                    Select Case args(0)
                        Case "/qn"
                            Select Case args(1)
                                Case "1"
                                    installMode1 = UpdateUtil.InstallMode.SilentWithNoMutex
                                Case "2"
                                    installMode1 = UpdateUtil.InstallMode.SilentWithNoMutexNoCheck
                                Case Else
                                    installMode1 = UpdateUtil.InstallMode.Silent
                            End Select
                    End Select
                    ' An empty first argument is checked separately: with "3" it selects
                    ' NormalWithNoMutexNoCheck, and any other second value keeps Normal.
                    Select Case args(0)
                        Case ""
                            Select Case args(1)
                                Case "3"
                                    installMode1 = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck
                                Case Else
                                    installMode1 = UpdateUtil.InstallMode.Normal
                            End Select
                    End Select
            End Select

            Dim ePAPsetup As New ePAPUpdateSetup()
            rCode = ePAPsetup.UpdateSetup(installMode1)

        Catch ex As Exception
            If installMode1 = UpdateUtil.InstallMode.Normal Or installMode1 = UpdateUtil.InstallMode.NormalWithNoMutexNoCheck Then
                UpdateUtil.ShowMessage(ex.Message, MsgBoxStyle.OkOnly, "e-PAPシステム")
            End If
            UpdateUtil.LogOut("エラーが発生しました。" & vbCrLf & ex.ToString)
            rCode = -2
        Finally
            Environment.ExitCode = rCode
        End Try

    End Sub
End Class
