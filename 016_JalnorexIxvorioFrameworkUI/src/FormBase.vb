Imports GrapeCity.Win.ElTabelle

''' <summary>
''' Base of the program's screens: the user context, the data handed over by the opening
''' screen, the open mode, closing through FormController, the function keys of the screen's
''' function bar, messages and the edit helpers of the sheets.
''' </summary>
<ClassVersion("1.0.0")>
Public Class FormBase
    Inherits Form

    Private m_userContext As UserContextData
    Private m_formOpenMode As FwkConst.FormOpenMode = FwkConst.FormOpenMode.Normal
    Private m_isClosed As Boolean

    Public Sub New()
        Me.KeyPreview = True
        Me.StartPosition = FormStartPosition.CenterScreen
        ' The designers' AutoScaleBaseSize was measured on their fonts, not on this machine's: keep the designed size.
        Me.AutoScale = False
    End Sub

#Region "properties"

    ''' <summary>The user context of the screen (the opening screen's, when none was set).</summary>
    Public Property UserContext As UserContextData
        Get
            Return m_userContext
        End Get
        Set(ByVal value As UserContextData)
            m_userContext = value
        End Set
    End Property

    ''' <summary>The data handed over by the screen that opened this one.</summary>
    Public Property DataHolder As DataHolder

    ''' <summary>The screen's ID (the help and the fixed guide are found by it); its class name unless set.</summary>
    Public Property FormID As String = Me.GetType().Name

    ''' <summary>The help topic of the screen.</summary>
    Public Property HelpID As String

    ''' <summary>True while the screen is shown modally.</summary>
    Public Property IsModalDialog As Boolean

    ''' <summary>True: the screen closes without asking (its Closing handlers see it).</summary>
    Public Property IsSilentClose As Boolean

    ''' <summary>True: the screen shows or takes personal information.</summary>
    Public Property IsPersonalInfoInput As Boolean

    ''' <summary>True: the screen cannot be made smaller than it was designed.</summary>
    Public Property KeepSize As Boolean = True

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        If KeepSize AndAlso Not DesignMode AndAlso Me.TopLevel Then
            Me.MinimumSize = Me.Size
        End If
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>True after the screen closed.</summary>
    Public ReadOnly Property IsClosed As Boolean
        Get
            Return m_isClosed OrElse Me.IsDisposed
        End Get
    End Property

    ''' <summary>How the screen was opened.</summary>
    Public ReadOnly Property FormOpenMode As FwkConst.FormOpenMode
        Get
            Return m_formOpenMode
        End Get
    End Property

    Public Sub SetFormOpenMode(ByVal mode As FwkConst.FormOpenMode)
        m_formOpenMode = mode
        Select Case mode
            Case FwkConst.FormOpenMode.Modal, FwkConst.FormOpenMode.ModalShow, FwkConst.FormOpenMode.MODELESS_DIALOG
                Me.IsModalDialog = True
        End Select
    End Sub

#End Region

#Region "closing"

    ''' <summary>Closes the screen and the screens it opened.</summary>
    Public Sub CloseMe()
        If Me.IsDisposed Then
            Exit Sub
        End If
        If Not Me.IsHandleCreated AndAlso Not Me.Visible Then
            ' Closed while loading: close as soon as the screen is shown.
            m_isClosed = True
        End If
        FormController.Instance.Close(Me)
    End Sub

    ''' <summary>
    ''' What a closing screen validates: Validate(True), as Windows Forms calls on close (Mono's Form
    ''' calls this on close, which would validate every field again and run their handlers; Mono's
    ''' Validate itself validates nothing).
    ''' </summary>
    Public Overrides Function ValidateChildren() As Boolean
        Return Me.Validate(True)
    End Function

    ''' <summary>Called when a screen this one opened has closed.</summary>
    Public Overridable Sub ChildFormClosed(ByVal childFormName As String)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        If m_isClosed Then
            If Not Me.IsDisposed Then
                Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            End If
            Exit Sub ' a screen closed while loading is not shown
        End If
        MyBase.OnShown(e)
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        m_isClosed = True
        MyBase.OnFormClosed(e)
    End Sub

    ''' <summary>
    ''' Disposing False comes from the finalizer of a screen never disposed (a dialog shown with
    ''' ShowDialog): Windows Forms' Form does nothing then, Mono's leaves its owner and its owned
    ''' windows and lays out their controls on the finalizer thread, with fonts that may already be
    ''' finalized (GDI+ InvalidParameter ended the program). Only Dispose(True) runs Form's.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            MyBase.Dispose(disposing)
        End If
    End Sub

#End Region

#Region "function keys"

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        Dim code As Keys = keyData And Keys.KeyCode
        If code >= Keys.F1 AndAlso code <= Keys.F12 Then
            Dim bar As JalnorexFunctionControl = FindFunctionControl(Me)
            If bar IsNot Nothing AndAlso bar.PerformKey(keyData) Then
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>The function bar of this screen (not one of a screen inside it).</summary>
    Private Function FindFunctionControl(ByVal parent As Control) As JalnorexFunctionControl
        For Each c As Control In parent.Controls
            Dim bar As JalnorexFunctionControl = TryCast(c, JalnorexFunctionControl)
            If bar IsNot Nothing AndAlso bar.Visible Then
                Return bar
            End If
        Next
        For Each c As Control In parent.Controls
            If TypeOf c Is Form Then
                Continue For
            End If
            Dim bar As JalnorexFunctionControl = FindFunctionControl(c)
            If bar IsNot Nothing Then
                Return bar
            End If
        Next
        Return Nothing
    End Function

#End Region

#Region "messages"

    ''' <summary>Shows an error with its message (and the inner errors').</summary>
    Public Sub ShowExceptionMessage(ByVal ex As Exception)
        UIUtil.ShowErrorMessage(ex.Message, ex, MessageBoxButtons.OK, MessageBoxIcon.Hand, False)
    End Sub

    ''' <summary>Shows an error message.</summary>
    Public Function ShowErrorMessage(ByVal message As String, Optional ByVal ex As Exception = Nothing, Optional ByVal buttons As MessageBoxButtons = MessageBoxButtons.OK, _
                                     Optional ByVal icon As MessageBoxIcon = MessageBoxIcon.Error, Optional ByVal isBig As Boolean = False) As DialogResult
        If ex Is Nothing Then
            Return UIUtil.ShowErrorMessage(message, buttons, icon, isBig)
        End If
        Return UIUtil.ShowErrorMessage(message, ex, buttons, icon, isBig)
    End Function

    ''' <summary>Shows the message of an ID (UIUtil.ShowMessage).</summary>
    Public Function ShowMessage(ByVal userContext As UserContextData, ByVal messageID As String, _
                                Optional ByVal name1 As String = "", Optional ByVal value1 As String = "", _
                                Optional ByVal name2 As String = "", Optional ByVal value2 As String = "", _
                                Optional ByVal name3 As String = "", Optional ByVal value3 As String = "") As DialogResult
        Return UIUtil.ShowMessage(userContext, messageID, name1, value1, name2, value2, name3, value3)
    End Function

#End Region

#Region "personal information log"

    ''' <summary>
    ''' Writes down that the user output, printed or exported personal information on this
    ''' screen (<paramref name="kind"/>), with the employees concerned (<paramref name="targets"/>:
    ''' a DataTable or a list of their codes, Nothing for all) and two notes.
    ''' </summary>
    Public Sub RegistPersonalInfoLog(ByVal kind As FwkConst.PersonalInfoLogKbn, ByVal targets As Object, _
                                     Optional ByVal memo1 As String = "", Optional ByVal memo2 As String = "")
        Dim count As Integer = 0
        If TypeOf targets Is DataTable Then
            count = DirectCast(targets, DataTable).Rows.Count
        ElseIf TypeOf targets Is ICollection Then
            count = DirectCast(targets, ICollection).Count
        End If
        Dim formID As String = If(String.IsNullOrEmpty(Me.FormID), Me.Name, Me.FormID)
        Call New FwkPersonalInfoLogLogicGW().RegistLog(Me.UserContext, formID, CInt(kind), count, NStr(memo1), NStr(memo2))
    End Sub

#End Region

#Region "sheet edit helpers"

    ''' <summary>Commits the sheet's edit, moves the focus to <paramref name="focusControl"/> and stops drawing until SheetEditEnd.</summary>
    Public Sub SheetEditStrat(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx)
        SheetEdit.EditStart(focusControl, sht)
    End Sub

    ''' <summary>Draws the sheet again (and gives it the focus).</summary>
    Public Sub SheetEditEnd(ByVal sht As JalnorexSheetEx, Optional ByVal shtFocus As Boolean = True)
        SheetEdit.EditEnd(sht, shtFocus)
    End Sub

    ''' <summary>Adds a block of <paramref name="span"/> rows (or reuses a blank one) and returns its first row.</summary>
    Public Function AddFlexibleRow(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer
        Return SheetEdit.AddRow(focusControl, sht, span)
    End Function

    ''' <summary>Inserts a blank block above the active one and returns its first row.</summary>
    Public Function InsertFlexibleRow(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer
        Return SheetEdit.InsertRow(focusControl, sht, span)
    End Function

    ''' <summary>Deletes the active block (or the one at <paramref name="deleteRow"/>) and returns the row to go on with.</summary>
    Public Function DeleteFlexibleRow(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, _
                                      Optional ByVal defaultRows As Integer = 0, Optional ByVal msgFlg As Boolean = True, _
                                      Optional ByVal deleteRow As Integer = 0) As Integer
        Return SheetEdit.DeleteRow(focusControl, sht, span, defaultRows, deleteRow)
    End Function

    ''' <summary>Deletes the active block; with <paramref name="sheetEditControl"/> False the caller runs SheetEditStrat/End itself.</summary>
    Public Function DeleteRows(ByVal sheetEditControl As Boolean, ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, _
                               ByVal defaultRows As Integer, Optional ByVal msgFlg As Boolean = True) As Integer
        Return SheetEdit.DeleteActiveRows(sheetEditControl, focusControl, sht, span, defaultRows)
    End Function

    ''' <summary>Deletes the active block and returns the row to go on with.</summary>
    Public Function DeleteRows(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, _
                               ByVal defaultRows As Integer, Optional ByVal msgFlg As Boolean = True) As Integer
        Return SheetEdit.DeleteActiveRows(True, focusControl, sht, span, defaultRows)
    End Function

    ''' <summary>Clears the sheet and sizes it for <paramref name="dataCount"/> rows (at least the default count); ChangeSheetMaxRowEnd follows.</summary>
    Public Sub ChangeSheetMaxRowStrat(ByVal sht As JalnorexSheetEx, ByVal dataCount As Integer, ByVal defaultDisplayRowCount As Integer)
        SheetEdit.ChangeMaxRowStart(sht, dataCount, defaultDisplayRowCount)
    End Sub

    Public Sub ChangeSheetMaxRowEnd(ByVal sht As JalnorexSheetEx)
        SheetEdit.ChangeMaxRowEnd(sht)
    End Sub

#End Region

End Class

''' <summary>The edit helpers of the sheets that the screens share.</summary>
Friend Module SheetEdit

    Public Sub EditStart(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx)
        sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
        If focusControl IsNot Nothing Then
            focusControl.Focus()
        End If
        sht.Redraw = False
    End Sub

    Public Sub EditEnd(ByVal sht As JalnorexSheetEx, ByVal shtFocus As Boolean)
        sht.Redraw = True
        If shtFocus Then
            sht.Focus()
        End If
    End Sub

    Public Function AddRow(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer
        EditStart(focusControl, sht)
        Dim result As Integer = GetBlankRow(sht, span)
        If result < 0 Then
            sht.MaxRows += span
            result = sht.MaxRows - span
            sht.Copy(New Range(0, 0, sht.MaxColumns - 1, span - 1), New Position(0, result), DataTransferMode.AllWithFormula)
            For i As Integer = 0 To span - 1
                sht.Rows(result + i).Height = sht.Rows(i).Height
            Next
            sht.Controller.InitCell()
        End If
        EditEnd(sht, True)
        Return result
    End Function

    Public Function InsertRow(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer
        Dim insertStartRow As Integer = sht.ActivePosition.Row - sht.ActivePosition.Row Mod span
        Dim bottomRowPos As Integer = sht.MaxRows - span
        EditStart(focusControl, sht)
        Try
            If Not IsBlankRow(sht, sht.MaxRows - span) OrElse insertStartRow = bottomRowPos Then
                sht.MaxRows += span
                sht.Copy(New Range(0, 0, sht.MaxColumns - 1, span - 1), New Position(0, sht.MaxRows - span), DataTransferMode.AllWithFormula)
                For i As Integer = 0 To span - 1
                    sht.Rows(sht.MaxRows - (span - i)).Height = sht.Rows(i).Height
                Next
                sht.Controller.InitCell()
            End If
            sht.Copy(New Range(0, insertStartRow, sht.MaxColumns - 1, sht.MaxRows - (span + 1)), New Position(0, insertStartRow + span), DataTransferMode.AllWithValue)
            ClearRow(sht, insertStartRow, span)
        Finally
            EditEnd(sht, True)
        End Try
        If insertStartRow > -1 Then
            sht.ActivePosition = New Position(0, insertStartRow)
        End If
        sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
        Return insertStartRow
    End Function

    Public Function DeleteRow(ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, ByVal defaultRows As Integer, ByVal targetRow As Integer) As Integer
        EditStart(focusControl, sht)
        Dim delRow As Integer = If(targetRow = 0, sht.ActivePosition.Row - sht.ActivePosition.Row Mod span, targetRow)
        If delRow < sht.MaxRows - span Then
            sht.Copy(New Range(0, delRow + span, sht.MaxColumns - 1, sht.MaxRows - 1), New Position(0, delRow), DataTransferMode.AllWithValue)
        End If
        If sht.MaxRows <= defaultRows Then
            ClearRow(sht, sht.MaxRows - span, span)
        Else
            sht.MaxRows -= span
            sht.Controller.InitCell()
            If sht.MaxRows - 1 < delRow Then
                delRow -= 1
            End If
        End If
        EditEnd(sht, True)
        Return delRow
    End Function

    Public Function DeleteActiveRows(ByVal sheetEditControl As Boolean, ByVal focusControl As Control, ByVal sht As JalnorexSheetEx, ByVal span As Integer, ByVal defaultRows As Integer) As Integer
        If sheetEditControl Then
            EditStart(focusControl, sht)
        End If
        Dim delRow As Integer = sht.ActivePosition.Row - sht.ActivePosition.Row Mod span
        If delRow < sht.MaxRows - span Then
            sht.Copy(New Range(0, delRow + span, sht.MaxColumns - 1, sht.MaxRows - 1), New Position(0, delRow), DataTransferMode.AllWithValue)
        End If
        If sht.MaxRows = defaultRows Then
            ClearRow(sht, sht.MaxRows - span, span)
        Else
            sht.MaxRows -= span
            If sheetEditControl Then
                sht.Controller.InitCell()
            End If
            If sht.MaxRows - 1 < delRow Then
                delRow -= 1
            End If
        End If
        If sheetEditControl Then
            EditEnd(sht, True)
        End If
        Return delRow
    End Function

    Public Sub ChangeMaxRowStart(ByVal sht As JalnorexSheetEx, ByVal dataCount As Integer, ByVal defaultDisplayRowCount As Integer)
        Dim maxRows As Integer = System.Math.Max(defaultDisplayRowCount, dataCount)
        EditStart(Nothing, sht)
        sht.Clear(New Range(0, 0, sht.MaxColumns - 1, sht.MaxRows - 1), DataTransferMode.AllWithValue)
        Dim beforeRowCount As Integer = sht.MaxRows
        sht.MaxRows = maxRows
        If beforeRowCount < sht.MaxRows Then
            For index As Integer = defaultDisplayRowCount To sht.MaxRows - 1
                sht.Copy(New Range(0, 0, sht.MaxColumns - 1, 0), New Position(0, index), DataTransferMode.AllWithFormula)
                sht.Rows(index).Height = sht.Rows(0).Height
            Next
            sht.Controller.InitCell()
        End If
    End Sub

    Public Sub ChangeMaxRowEnd(ByVal sht As JalnorexSheetEx)
        EditEnd(sht, False)
        sht.KeyAction(GrapeCity.Win.ElTabelle.KeyAction.Enter)
    End Sub

    Private Function IsBlankRow(ByVal sht As JalnorexSheetEx, ByVal row As Integer) As Boolean
        For col As Integer = 0 To sht.MaxColumns - 1
            Dim c As Cell = sht.Cell(col, row)
            If TypeOf c.Editor Is GrapeCity.Win.ElTabelle.Editors.LabelEditor OrElse Not c.CanActivate OrElse c.Lock Then
                Continue For
            End If
            If c.Value IsNot Nothing Then
                If Not TypeOf c.Editor Is GrapeCity.Win.ElTabelle.Editors.NumberEditor OrElse 0 <= CDec(c.Value) Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    Private Function GetBlankRow(ByVal sht As JalnorexSheetEx, ByVal span As Integer) As Integer
        For row As Integer = 0 To sht.MaxRows - 1 Step span
            If IsBlankRow(sht, row) Then
                Return row
            End If
        Next
        Return -1
    End Function

    Private Sub ClearRow(ByVal sht As JalnorexSheetEx, ByVal row As Integer, ByVal span As Integer)
        For col As Integer = 0 To sht.MaxColumns - 1
            For i As Integer = 0 To span - 1
                sht.Cell(col, row + i).Value = Nothing
            Next
        Next
    End Sub

End Module
