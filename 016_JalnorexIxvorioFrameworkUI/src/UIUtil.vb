''' <summary>
''' Helpers of the screens: messages by message ID (texts from the database through
''' FwkMessageInfoLogicGW), plain messages, the enabled state and colours of input controls, and
''' small text helpers.
''' </summary>
<ClassVersion("1.0.0")>
Public Class UIUtil

    ''' <summary>
    ''' State of an input control: its colour and, for the result editors, whether the value is
    ''' the calculated (or the client's) one or one the user wrote over it.
    ''' </summary>
    Public Enum TextState
        ''' <summary>白色: 入力できる</summary>
        Active = 0
        Normal = 0
        Input = 0
        ''' <summary>黄色</summary>
        Yellow = 1
        Value = 1
        ''' <summary>上書可能用: 計算された値・取込値(代入値), 利用者が上書きできる</summary>
        Overwrite = 2
        Over = 2
        Override = 2
        代入値 = 2
        Maker = 2
        INPUTABLE = 2
        ''' <summary>外国人</summary>
        Gaikokujin = 3
        ''' <summary>入力できない(灰色)</summary>
        Disabled = 4
        No = 4
        BGColorGray = 4
        ''' <summary>利用者が上書きした値(手入力された値)</summary>
        Init = 5
        Athena = 5
    End Enum

    Public Shared ReadOnly ActiveBackColor As Color = Color.White
    Public Shared ReadOnly YellowBackColor As Color = Color.FromArgb(255, 255, 192)
    Public Shared ReadOnly OverwriteBackColor As Color = Color.FromArgb(255, 192, 255)
    Public Shared ReadOnly GaikokujinBackColor As Color = Color.FromArgb(192, 255, 255)
    Public Shared ReadOnly DisabledBackColor As Color = Color.FromArgb(224, 224, 224)

#Region "messages by ID"

    ''' <summary>
    ''' Shows the message of <paramref name="messageID"/>; the values are given as pairs: the
    ''' named place <paramref name="name1"/> of the text takes <paramref name="value1"/>, and so on.
    ''' </summary>
    ''' <returns>the button the user chose</returns>
    Public Shared Function ShowMessage(ByVal userContext As UserContextData, ByVal messageID As String, _
                                       Optional ByVal name1 As String = "", Optional ByVal value1 As String = "", _
                                       Optional ByVal name2 As String = "", Optional ByVal value2 As String = "", _
                                       Optional ByVal name3 As String = "", Optional ByVal value3 As String = "") As DialogResult
        Return Show(GetMessage(userContext, messageID, ToParameters(name1, value1, name2, value2, name3, value3)), False)
    End Function

    ''' <summary>Shows the message of <paramref name="messageID"/> with any number of named values.</summary>
    Public Shared Function ShowMessage(ByVal userContext As UserContextData, ByVal messageID As String, ByVal parameters() As MessageParameter) As DialogResult
        Return Show(GetMessage(userContext, messageID, parameters), False)
    End Function

    ''' <summary>As ShowMessage, in the larger message window.</summary>
    Public Shared Function ShowBigMessage(ByVal userContext As UserContextData, ByVal messageID As String, _
                                          Optional ByVal name1 As String = "", Optional ByVal value1 As String = "", _
                                          Optional ByVal name2 As String = "", Optional ByVal value2 As String = "", _
                                          Optional ByVal name3 As String = "", Optional ByVal value3 As String = "") As DialogResult
        Return Show(GetMessage(userContext, messageID, ToParameters(name1, value1, name2, value2, name3, value3)), True)
    End Function

    ''' <summary>As ShowMessage, in the larger message window.</summary>
    Public Shared Function ShowBigMessage(ByVal userContext As UserContextData, ByVal messageID As String, ByVal parameters() As MessageParameter) As DialogResult
        Return Show(GetMessage(userContext, messageID, parameters), True)
    End Function

    ''' <summary>Shows a message by ID and answers with MessageDialogResult2 (Yes, No, Cancel, …).</summary>
    Public Shared Function ShowMessage2(ByVal userContext As UserContextData, ByVal messageID As String, _
                                        Optional ByVal name1 As String = "", Optional ByVal value1 As String = "", _
                                        Optional ByVal name2 As String = "", Optional ByVal value2 As String = "", _
                                        Optional ByVal name3 As String = "", Optional ByVal value3 As String = "") As MessageDialogResult2
        Return ToResult2(ShowMessage(userContext, messageID, name1, value1, name2, value2, name3, value3))
    End Function

    ''' <summary>Shows a message by ID and answers with MessageDialogResult2 (Yes, No, Cancel, …).</summary>
    Public Shared Function ShowMessage2(ByVal userContext As UserContextData, ByVal messageID As String, ByVal parameters() As MessageParameter) As MessageDialogResult2
        Return ToResult2(ShowMessage(userContext, messageID, parameters))
    End Function

    ''' <summary>
    ''' Shows a message with up to four buttons of its own; each button has a text and two
    ''' further lines (left out when empty). The buttons answer CustomButton1, CustomButton2,
    ''' Button3 and Button4; closing the window answers <paramref name="cancelResult"/>.
    ''' </summary>
    Public Shared Function ShowCustomButtonMessage2(ByVal userContext As UserContextData, ByVal title As String, ByVal contents As String, _
                                                    ByVal icon As MessageBoxIcon, ByVal isHtml As Boolean, ByVal size As OutputSize, _
                                                    ByVal button1Text As String, ByVal button1Line2 As String, ByVal button1Line3 As String, _
                                                    ByVal button2Text As String, ByVal button2Line2 As String, ByVal button2Line3 As String, _
                                                    ByVal button3Text As String, ByVal button3Line2 As String, ByVal button3Line3 As String, _
                                                    ByVal button4Text As String, ByVal button4Line2 As String, ByVal button4Line3 As String, _
                                                    ByVal cancelResult As MessageDialogResult2, ByVal initFocus As MessageButtonInitFocus, _
                                                    ByVal isTopMost As Boolean) As MessageDialogResult2
        Dim texts() As String = {JoinLines(button1Text, button1Line2, button1Line3), JoinLines(button2Text, button2Line2, button2Line3), _
                                 JoinLines(button3Text, button3Line2, button3Line3), JoinLines(button4Text, button4Line2, button4Line3)}
        Dim results() As MessageDialogResult2 = {MessageDialogResult2.CustomButton1, MessageDialogResult2.CustomButton2, _
                                                 MessageDialogResult2.Button3, MessageDialogResult2.Button4}
        If isHtml Then
            contents = StripHtml(contents)
        End If
        Using dialog As New frmFwkMessageInfo(title, contents, icon, size <> OutputSize.S AndAlso size <> OutputSize.M, texts, results, _
                                              cancelResult, CInt(initFocus) - 1)
            dialog.TopMost = isTopMost
            dialog.ShowDialog()
            Return dialog.Result2
        End Using
    End Function

    ''' <summary>
    ''' Reads the message of an ID with its values filled in (FwkMessageInfoLogicGW).
    ''' </summary>
    Public Shared Function GetMessage(ByVal userContext As UserContextData, ByVal messageID As String, ByVal parameters() As MessageParameter) As MessageInfoData
        Dim gw As New FwkMessageInfoLogicGW()
        Return gw.GetMessageInfoEX(userContext, messageID, If(parameters, New MessageParameter() {}))
    End Function

    Private Shared Function ToParameters(ByVal ParamArray namesAndValues() As String) As MessageParameter()
        Dim list As New List(Of MessageParameter)
        For i As Integer = 0 To namesAndValues.Length - 2 Step 2
            If Not String.IsNullOrEmpty(namesAndValues(i)) Then
                Dim p As New MessageParameter()
                p.Parameter = namesAndValues(i)
                p.ChangeString = namesAndValues(i + 1)
                list.Add(p)
            End If
        Next
        Return list.ToArray()
    End Function

    Private Shared Function Show(ByVal info As MessageInfoData, ByVal isBig As Boolean) As DialogResult
        Dim buttons As MessageBoxButtons
        Dim icon As MessageBoxIcon
        Select Case info.MessageLevel
            Case MessageLevel.Clitical
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Error
            Case MessageLevel.Exciamation
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Warning
            Case MessageLevel.Question
                buttons = MessageBoxButtons.YesNo
                icon = MessageBoxIcon.Question
            Case MessageLevel.QuestionCancel
                buttons = MessageBoxButtons.YesNoCancel
                icon = MessageBoxIcon.Question
            Case Else
                buttons = MessageBoxButtons.OK
                icon = MessageBoxIcon.Information
        End Select
        Using dialog As New frmFwkMessageInfo(info.MessageTitle, info.MessageContents, buttons, icon, isBig)
            Return dialog.ShowDialog()
        End Using
    End Function

    Private Shared Function ToResult2(ByVal result As DialogResult) As MessageDialogResult2
        Select Case result
            Case DialogResult.Yes, DialogResult.OK
                Return MessageDialogResult2.Yes
            Case DialogResult.No
                Return MessageDialogResult2.No
            Case DialogResult.Cancel
                Return MessageDialogResult2.Cancel
            Case DialogResult.Ignore
                Return MessageDialogResult2.Ignore
            Case Else
                Return MessageDialogResult2.None
        End Select
    End Function

    Private Shared Function JoinLines(ByVal ParamArray lines() As String) As String
        Return String.Join(Environment.NewLine, lines.Where(Function(s) Not String.IsNullOrEmpty(s)))
    End Function

    Private Shared Function StripHtml(ByVal text As String) As String
        If text Is Nothing Then
            Return String.Empty
        End If
        text = System.Text.RegularExpressions.Regex.Replace(text, "<br\s*/?>", Environment.NewLine, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
        Return Net.WebUtility.HtmlDecode(System.Text.RegularExpressions.Regex.Replace(text, "<[^>]+>", String.Empty))
    End Function

#End Region

#Region "plain messages"

    Public Shared Function ShowErrorMessage(ByVal message As String, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                            Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Error, Optional ByVal isBig As Boolean = False) As DialogResult
        Return ShowPlain("エラー", message, Nothing, buttons, icon, isBig)
    End Function

    Public Shared Function ShowErrorMessage(ByVal message As String, ByVal ex As Exception, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                            Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Error, Optional ByVal isBig As Boolean = False) As DialogResult
        Logger.Instance.WriteLine(LogLevel.Error, message & " " & ex.ToString())
        Return ShowPlain("エラー", message, ex, buttons, icon, isBig)
    End Function

    Public Shared Function ShowWarningMessage(ByVal message As String, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                              Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Warning, Optional ByVal isBig As Boolean = False) As DialogResult
        Return ShowPlain("警告", message, Nothing, buttons, icon, isBig)
    End Function

    Public Shared Function ShowWarningMessage(ByVal message As String, ByVal ex As Exception, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                              Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Warning, Optional ByVal isBig As Boolean = False) As DialogResult
        Return ShowPlain("警告", message, ex, buttons, icon, isBig)
    End Function

    Public Shared Function ShowConfirmMessage(ByVal message As String, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.YesNo, _
                                              Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Question, Optional ByVal isBig As Boolean = False) As DialogResult
        Return ShowPlain("確認", message, Nothing, buttons, icon, isBig)
    End Function

    Public Shared Function ShowInfomationMessage(ByVal message As String, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                                 Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Information, Optional ByVal isBig As Boolean = False) As DialogResult
        Return ShowPlain("情報", message, Nothing, buttons, icon, isBig)
    End Function

    Private Shared Function ShowPlain(ByVal title As String, ByVal message As String, ByVal ex As Exception, ByVal buttons As MessageBoxButtons, _
                                      ByVal icon As MessageBoxIcon, ByVal isBig As Boolean) As DialogResult
        Using dialog As New frmFwkMessageInfo(title, message, buttons, icon, isBig, ex)
            Return dialog.ShowDialog()
        End Using
    End Function

#End Region

#Region "controls"

    ''' <summary>
    ''' Enables or disables a control; an input control takes the back colour of
    ''' <paramref name="state"/> when enabled and grey when disabled.
    ''' </summary>
    Public Shared Sub SetEnable(ByVal target As Control, ByVal enabled As Boolean, Optional ByVal state As TextState = TextState.Normal)
        If target Is Nothing Then
            Exit Sub
        End If
        target.Enabled = enabled
        If TypeOf target Is Label OrElse TypeOf target Is Infragistics.Win.Misc.UltraLabel Then
            Exit Sub
        End If
        If TypeOf target Is TextBoxBase OrElse TypeOf target Is GrapeCity.Win.Input.EditBase Then
            target.BackColor = If(enabled, StateBackColor(state), DisabledBackColor)
        End If
    End Sub

    ''' <summary>Back colour of a state.</summary>
    Public Shared Function StateBackColor(ByVal state As TextState) As Color
        Select Case state
            Case TextState.Yellow
                Return YellowBackColor
            Case TextState.Overwrite
                Return OverwriteBackColor
            Case TextState.Gaikokujin
                Return GaikokujinBackColor
            Case TextState.Disabled
                Return DisabledBackColor
            Case Else
                Return ActiveBackColor
        End Select
    End Function

    ''' <summary>
    ''' Sets the state of a result editor: Athena (Init) marks the value as written over by the
    ''' user, Overwrite (Over, 代入値) as the calculated or the client's one.
    ''' </summary>
    Public Shared Sub SetResultTextState(ByVal target As Control, ByVal state As TextState)
        Dim result As IResultEditor = TryCast(target, IResultEditor)
        If result Is Nothing Then
            If target IsNot Nothing Then
                target.BackColor = StateBackColor(state)
            End If
            Exit Sub
        End If
        result.ResultTextState = state
    End Sub

    ''' <summary>The state of a result editor (Normal for any other control).</summary>
    Public Shared Function GetResultTextState(ByVal target As Control) As TextState
        Dim result As IResultEditor = TryCast(target, IResultEditor)
        If result Is Nothing Then
            Return TextState.Normal
        End If
        Return result.ResultTextState
    End Function

    ''' <summary>Finds a control by name among the controls of <paramref name="parent"/> and their children.</summary>
    Public Shared Function FindControl(ByVal parent As Control, ByVal name As String) As Control
        If parent Is Nothing OrElse String.IsNullOrEmpty(name) Then
            Return Nothing
        End If
        Dim found() As Control = parent.Controls.Find(name, True)
        If found.Length = 0 Then
            Return Nothing
        End If
        Return found(0)
    End Function

#End Region

#Region "texts"

    ''' <summary>
    ''' Writes a telephone number with hyphens: a number of digits only gets them (11 digits
    ''' 3-4-4, 10 digits 2-4-4 for Tokyo and Osaka (03, 06), else 3-3-4); a number that has
    ''' hyphens stays as it is. String.Empty when it holds anything but digits and hyphens.
    ''' </summary>
    Public Shared Function SetTelText(ByVal value As String) As String
        Dim text As String = NStr(value).Trim()
        If Not System.Text.RegularExpressions.Regex.IsMatch(text, "^[0-9\-]+$") Then
            Return String.Empty
        End If
        If text.Contains("-") Then
            Return text
        End If
        Select Case text.Length
            Case 11
                Return text.Substring(0, 3) & "-" & text.Substring(3, 4) & "-" & text.Substring(7)
            Case 10
                If text.StartsWith("03") OrElse text.StartsWith("06") Then
                    Return text.Substring(0, 2) & "-" & text.Substring(2, 4) & "-" & text.Substring(6)
                End If
                Return text.Substring(0, 3) & "-" & text.Substring(3, 3) & "-" & text.Substring(6)
            Case Else
                Return text
        End Select
    End Function

    ''' <summary>
    ''' Writes a postal code as 999-9999; returns String.Empty when it is not seven digits
    ''' (with or without the hyphen).
    ''' </summary>
    Public Shared Function SetZipText(ByVal value As String) As String
        Dim digits As String = NStr(value).Trim().Replace("-", String.Empty)
        If Not System.Text.RegularExpressions.Regex.IsMatch(digits, "^[0-9]{7}$") Then
            Return String.Empty
        End If
        Return digits.Substring(0, 3) & "-" & digits.Substring(3)
    End Function

    ''' <summary>
    ''' Makes a password of <paramref name="length"/> characters from letters and digits
    ''' (<paramref name="chars"/> when given), without the characters of
    ''' <paramref name="excludeChars"/>; the same <paramref name="seed"/> gives the same password.
    ''' </summary>
    Public Shared Function GeneratePassword(ByVal length As Integer, ByVal chars As String, ByVal excludeChars As String, ByVal seed As Integer) As String
        Dim source As String = If(String.IsNullOrEmpty(chars), "abcdefghijkmnpqrstuvwxyzABCDEFGHJKLMNPQRSTUVWXYZ23456789", chars)
        If Not String.IsNullOrEmpty(excludeChars) Then
            source = New String(source.Where(Function(c) excludeChars.IndexOf(c) < 0).ToArray())
        End If
        Dim random As New Random(seed)
        Dim result As New System.Text.StringBuilder(length)
        For i As Integer = 1 To length
            result.Append(source(random.Next(source.Length)))
        Next
        Return result.ToString()
    End Function

#End Region

End Class

''' <summary>Size of a message window.</summary>
Public Enum OutputSize
    S = 0
    M = 1
    L = 2
    LL = 3
End Enum

''' <summary>The button that has the focus when a custom-button message opens.</summary>
Public Enum MessageButtonInitFocus
    CustomButton1 = 1
    CustomButton2 = 2
    Button3 = 3
    Button4 = 4
End Enum

''' <summary>A result editor: an input whose value is calculated and may be written over.</summary>
Public Interface IResultEditor
    Property ResultTextState As UIUtil.TextState
End Interface
