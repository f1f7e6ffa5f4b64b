''' <summary>
''' Checks a message shown through UIUtil.ShowMessage by answering its dialog from a timer that runs
''' on the same UI thread. The test creates MessageAnswerer before the call, because the asserts
''' only read what it recorded after ShowMessage has returned. On each tick, MessageAnswerer looks
''' through the open forms for a visible frmFwkMessageInfo. When it finds one, it stops polling,
''' keeps the window's title and text, and sets DialogResult. That closes the dialog, and the chosen
''' button comes back as ShowMessage's result.
''' </summary>
<Collection("Pap05DB_UI")>
Public Class UIUtilTests

    ''' <summary>
    ''' Answers the first message window that opens with <paramref name="answer"/> and keeps its
    ''' title and text.
    ''' </summary>
    Private Class MessageAnswerer
        Implements IDisposable

        ''' <summary>
        ''' A Windows Forms timer raises Tick on the UI thread, so the handler may read and close
        ''' open forms; 50 ms keeps the wait short.
        ''' </summary>
        Private ReadOnly m_timer As New Timer() With {.Interval = 50}
        Public Title As String
        Public Text As String

        Public Sub New(ByVal answer As DialogResult)
            AddHandler m_timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms
                        Dim dialog As frmFwkMessageInfo = TryCast(f, frmFwkMessageInfo)
                        If dialog IsNot Nothing AndAlso dialog.Visible Then
                            ' The timer stops before anything else, so only the first visible
                            ' message window is answered; any later one stays open.
                            m_timer.Stop()
                            Title = dialog.Text
                            Text = dialog.MessageText
                            dialog.DialogResult = answer
                            Exit For
                        End If
                    Next
                End Sub
            m_timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_timer.Dispose()
        End Sub
    End Class

    <Fact>
    Public Sub ShowsTheMessageOfAnIDWithItsValuesAndAnswersTheChosenButton()
        Dim result As DialogResult
        ' Disposing the answerer at End Using ends the polling even if no dialog ever appeared.
        Using answerer As New MessageAnswerer(DialogResult.Yes)
            result = UIUtil.ShowMessage(UIDatabase.NewUserContext(), "Nky_Con_NyushamaeShainNotDisplay", "ShainCode", "0001", "ShainName", "山田 太郎")

            Assert.Equal("0001 山田 太郎 は入社前の社員です。表示しますか？", answerer.Text)
            Assert.Equal("確認", answerer.Title)
        End Using
        Assert.Equal(DialogResult.Yes, result)
    End Sub

End Class
