Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Nky.Data

''' <summary>
''' The employee's basic page (J16): the guide kinds, the processing modes, the employee list and
''' the tree form that the page reads, and the handlers of F11, the zip-code and address search
''' buttons and the department and title boxes.
''' </summary>
Partial Public Class frmNkyShainBasicInfo

    ''' <summary>Which guide was opened last (guideFlg): the guide's answer goes into its boxes.</summary>
    Private Enum GuideKind
        NONE = 0
        YAKUSHOKU = 1
        BUKA = 2
        JIGYOSYO = 3
        KOYOKBN = 4
        SHIKYUKBN = 5
        FREEKOMOKU1 = 6
        FREEKOMOKU2 = 7
        FREEKOMOKU3 = 8
        FREEKOMOKU4 = 9
        FREEKOMOKU5 = 10
    End Enum

    ''' <summary>The processing modes of the page, as processMode holds them.</summary>
    Private NotInheritable Class BaseForm
        Friend Enum FunctionProcessMode
            ADD = NkyConst.MODE_ADD
            UPDATE = NkyConst.MODE_UPDATE
        End Enum
    End Class

    ''' <summary>The list of the employees that the tree form holds (their header rows).</summary>
    Private ReadOnly Property listShain As DataSet
        Get
            Dim inputForm As frmNkyShainInfoInput = TryCast(Me.ParentForm, frmNkyShainInfoInput)
            If inputForm Is Nothing OrElse inputForm.NkyShainInfoInputData Is Nothing Then
                Return Nothing
            End If
            Return inputForm.NkyShainInfoInputData.ShainInfoInputData
        End Get
    End Property

    ''' <summary>The tree form that shows this page (the owner of its dialogs).</summary>
    Private ReadOnly Property m_TreeBase As FormBase
        Get
            Return TryCast(Me.ParentForm, FormBase)
        End Get
    End Property

    ''' <summary>
    ''' Once an employee code is entered, the page's function keys and the My Number buttons
    ''' are offered for that employee.
    ''' </summary>
    Private Sub SetElementAbleOnTextEnter()
        SetFunctionKey(True)
        MyNumberSetEnabale()
    End Sub

    ''' <summary>Opens the guide of <paramref name="kind"/> on <paramref name="data"/> for the box <paramref name="target"/>.</summary>
    Private Sub ShowCodeGuide(ByVal kind As GuideKind, ByVal shurui As NkyJalnorexGuide2.Shurui, ByVal data As DataSet, ByVal target As Object)
        guideFlg = kind
        Dim guideDataSet As New DataSet
        guideDataSet.Merge(data)
        guiJalnorex = New NkyJalnorexGuide2(Me, shurui, guideDataSet)
        guiJalnorex.MyDataHolder = New NkyJalnorexGuide2DataHolder()
        guiJalnorex.MyDataHolder.ParmInterface = Me
        guiJalnorex.TargetControl = target
        guiJalnorex.ShowGuide(NkyJalnorexGuide2.ReturnKubun.Others)
    End Sub

    ''' <summary>The department box offers the department guide (F1).</summary>
    Private Sub txtBukaCode_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtBukaCode.Enter
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            ShowCodeGuide(GuideKind.BUKA, NkyJalnorexGuide2.Shurui.Buka, inputForm.NkyShainInfoInputData.NkyBukaData, sender)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>The title box offers the title guide (F1).</summary>
    Private Sub txtYakushokuID_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtYakushokuID.Enter
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            ShowCodeGuide(GuideKind.YAKUSHOKU, NkyJalnorexGuide2.Shurui.Yakushoku, inputForm.NkyShainInfoInputData.NkyYakushokuData, sender)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>The zip-code button fills the address from the zip code (as SF8).</summary>
    Private Sub btnZipCode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnZipCode.Click
        Try
            SetZipcode()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reaching the zip-code button keeps the address as it is, so that a changed address is
    ''' told when it is left (txtAddress1_Validated compares with it).
    ''' </summary>
    Private Sub btnZipCode_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles btnZipCode.Enter
        Try
            m_oldAddress = txtAddress1.Text & txtAddress2.Text
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>The address-search button searches the zip code and address from the address (as SF9).</summary>
    Private Sub btnAddressSearch_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddressSearch.Click
        Try
            SetZipcodeAddress()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

    ''' <summary>
    ''' F11 (削除) deletes the stored employee on the page after a confirmation: the employee's
    ''' rows go from every table of the employee data, the deletion is saved, and the list of
    ''' the current selection is read again.
    ''' </summary>
    Private Sub frmNkyShainBasicInfo_F11KeyDown() Handles Me.F11KeyDown
        Try
            Dim inputForm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            If Not inputForm.UclBaseFunctionControl.F11Enabled OrElse processMode <> NkyConst.MODE_UPDATE OrElse kanriID <= 0 Then
                Exit Sub
            End If
            If UIUtil.ShowMessage(UserContext, NkyConst.NKY_CON_SHAINDELETE, "", "", "", "", "", "") <> DialogResult.Yes Then
                Exit Sub
            End If

            Dim deletedKanriID As Integer = kanriID
            Dim data As NkyShainInfoInputResultData = inputForm.NkyShainInfoInputData
            For Each prop As Reflection.PropertyInfo In GetType(NkyShainInfoInputResultData).GetProperties()
                If Not GetType(DataSet).IsAssignableFrom(prop.PropertyType) OrElse prop.GetIndexParameters().Length > 0 Then
                    Continue For
                End If
                Dim ds As DataSet = TryCast(prop.GetValue(data, Nothing), DataSet)
                If ds Is Nothing Then
                    Continue For
                End If
                For Each table As DataTable In ds.Tables
                    If Not table.Columns.Contains("KanriID") Then
                        Continue For
                    End If
                    For Each row As DataRow In table.Select("KanriID = " & deletedKanriID)
                        row.Delete()
                    Next
                Next
            Next
            DataSave(deletedKanriID)

            inputForm.GetShainListData(inputForm.GetShainSentaku(Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3))
            kanriID = inputForm.GetNextKanriID(deletedKanriID, inputForm.GetShainSentaku(Me.optShainSentaku1, Me.optShainSentaku2, Me.optShainSentaku3))
            inputForm.parKanriID = kanriID
            SubedeKuria()
            InitData()
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub

End Class
