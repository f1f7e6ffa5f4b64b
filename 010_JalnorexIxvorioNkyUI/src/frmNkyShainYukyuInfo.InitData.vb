' Loads one employee's paid-leave settings from the parent employee-input form's shared datasets
' into this page's controls, and switches the page to another employee when a code is entered.
' InitData finds the row matching kanriID, copies each leave field into a control, syncs
' shainStates from the status options and keeps a separate copy of the data in
' dtNkyShainInfoInitData. TxtShainCode_GotFocus4_8 looks the typed code up in server data,
' validates it according to processMode, and saves the current page and data. It then points the
' parent at the new employee, reloads, and calls InitData again. setAllKanriID writes one KanriID
' into every row of the first table of each of the parent's datasets.
Imports GrapeCity.Win.Input
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.UI
Imports Infragistics.Win
Partial Public Class frmNkyShainYukyuInfo
    Inherits frmNkyTreePageBase
    Implements NkyShainInfoInterface
#Region " クラス内変数宣言 "

#End Region

#Region " データセットを初期する "
    ''' <summary>
    ''' Only fills the controls when kanriID is nonzero. The status sync and the snapshot at the end
    ''' run in every case except the early return at 43 and an exception.
    ''' </summary>
    Private Sub InitData()
        Try
            ' If the parent is not a frmNkyShainInfoInput, DirectCast throws and the Catch at the
            ' bottom shows the error.
            Dim parentFrm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
            dtNkyShainInfoData = parentFrm.NkyShainInfoInputData.NkyShainInfoData
            ' When kanriID is nonzero, this value is replaced at 50 or 52, so the parent's value
            ' only survives when kanriID is 0.
            syaYinNyuyokuKodoHosiki = parentFrm.GetSyaYinNyuyokuKodoHosiki()

            dtNkyShainInfoList = parentFrm.NkyShainInfoInputData.ShainInfoInputData
            Dim dtNkyBasicInfoData As NkyBasicInfoData
            dtNkyBasicInfoData = parentFrm.NkyShainInfoInputData.NkyBasicInfoData
            Me.shainStates = parentFrm.shainStatus
            ' Stays False when no employee is loaded and becomes True only once kanriID is
            ' nonzero.
            Me.invokeFlg = False

            If 0 <> kanriID Then
                Me.invokeFlg = True

                ' kanriID is an integer, so it needs no quoting; 42 gives the filter "KanriID =
                ' 42".
                whereSql = "KanriID" & " = " & kanriID

                syainRows = dtNkyShainInfoData.M_NkyShainInfo.Select(whereSql, String.Empty)

                ' The header fields come from the table's first row, found with an empty filter.
                ' If the table is empty, index 0 throws and the Catch handles it. Code keeps the
                ' code so the handler can restore it at 309.
                Me.txtShainCode.Text = NullReplace.NStr(dtNkyShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("ShainCode")).TrimEnd
                Me.Code = NullReplace.NStr(dtNkyShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("ShainCode")).TrimEnd
                Me.lblShainName.Text = NullReplace.NStr(dtNkyShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("ShainName")).TrimEnd
                Me.lblBukaName.Text = parentFrm.GetBukaName(NullReplace.NStr(dtNkyShainInfoData.M_NkyShainInfo.Select(String.Empty)(0).Item("BukaCode")).TrimEnd)

                ' With no matching row, the method returns here, leaving shainStates unsynced and
                ' dtNkyShainInfoInitData unchanged.
                If 0 <> syainRows.Length Then
                    syainRow = DirectCast(syainRows(0), NkyShainInfoData.M_NkyShainInfoRow)
                Else
                    Return
                End If

                '英字使用による入力方法
                If dtNkyBasicInfoData.Tables(0).Rows.Count > 0 Then
                    ' NShainKbn from the first basic-info row decides the code input method; with
                    ' no rows it becomes "0" at 52. The shain code handler runs a numeric-code
                    ' check only for "1" or "2".
                    Dim nkyBasicInfoRow As NkyBasicInfoData.M_NkyBasicInfoRow
                    nkyBasicInfoRow = DirectCast(dtNkyBasicInfoData.Tables(0).Rows(0), NkyBasicInfoData.M_NkyBasicInfoRow)
                    Me.syaYinNyuyokuKodoHosiki = NullReplace.NStr(nkyBasicInfoRow.NShainKbn).TrimEnd
                Else
                    Me.syaYinNyuyokuKodoHosiki = "0"
                End If

                ' The shain code handler reads DBValue rather than Text, so both are set.
                Me.txtShainCode.DBValue = NullReplace.NStr(Me.syainRow.ShainCode).TrimEnd

                ' shainStates 0 and 1 select the first two options, and any other value, such as
                ' 2, selects the third.
                If 0 = shainStates Then
                    Me.optShainSentaku1.Checked = True
                ElseIf 1 = shainStates Then
                    Me.optShainSentaku2.Checked = True
                Else
                    Me.optShainSentaku3.Checked = True
                End If

                '有給更新月
                Me.cboKoushinMonth.SelectedIndex = NullReplace.NInt(Me.syainRow.YuukyuKoushinTsuki)

                '付与制限日数
                Dim fuyoGendoDay As String
                ' Blank or null numeric fields show as "0": "  " trims to empty and gives "0",
                ' while "20 " gives "20". The same rule is repeated at 79, 93, 101 and 121.
                fuyoGendoDay = NullReplace.NStr(Me.syainRow.YuukyuFuyoGendoNissu).TrimEnd
                If String.Empty.Equals(fuyoGendoDay) Then
                    Me.txtFuyoGendoDay.DBValue = "0"
                Else
                    Me.txtFuyoGendoDay.DBValue = fuyoGendoDay
                End If

                '更新開始年
                Dim koushinStart As String
                koushinStart = NullReplace.NStr(Me.syainRow.YuukyuKoushinKaishiNen).TrimEnd
                If String.Empty.Equals(koushinStart) Then
                    Me.txtKoushinStartYear.DBValue = "0"
                Else
                    Me.txtKoushinStartYear.DBValue = koushinStart
                End If

                ' Here True selects option 2. For the flags at 108, 114 and 129, True selects
                ' option 1.
                If Me.syainRow.YuukyuMinusKbn Then
                    Me.optYuukyuMinusKbn2.Checked = True
                Else
                    Me.optYuukyuMinusKbn1.Checked = True
                End If

                Dim zenkaiFuyoNissu As String
                zenkaiFuyoNissu = NullReplace.NStr(Me.syainRow.ZenkaiYuukyuFuyoNissu).TrimEnd
                If String.Empty.Equals(zenkaiFuyoNissu) Then
                    Me.txtZenkaiFuyoNissu.DBValue = "0"
                Else
                    Me.txtZenkaiFuyoNissu.DBValue = zenkaiFuyoNissu
                End If

                Dim YuukyuKasanNissu As String
                YuukyuKasanNissu = NullReplace.NStr(Me.syainRow.YuukyuKasanNissu).TrimEnd
                If String.Empty.Equals(YuukyuKasanNissu) Then
                    Me.txtYuukyuKasanNissu.DBValue = "0"
                Else
                    Me.txtYuukyuKasanNissu.DBValue = YuukyuKasanNissu
                End If

                If Me.syainRow.YuukyuFurikaeKbn Then
                    Me.optYuukyuFurikaeKbn1.Checked = True
                Else
                    Me.optYuukyuFurikaeKbn2.Checked = True
                End If

                If Me.syainRow.JikanYuukyuFuyoKbn Then
                    Me.optJikanYuukyuFuyoKbn1.Checked = True
                Else
                    Me.optJikanYuukyuFuyoKbn2.Checked = True
                End If

                Dim JikanYuukyuFuyoNissu As String
                JikanYuukyuFuyoNissu = NullReplace.NStr(Me.syainRow.JikanYuukyuFuyoNissu).TrimEnd
                If String.Empty.Equals(JikanYuukyuFuyoNissu) Then
                    Me.txtJikanYuukyuFuyoNissu.DBValue = "0"
                Else
                    Me.txtJikanYuukyuFuyoNissu.DBValue = JikanYuukyuFuyoNissu
                End If

                '付与  基準年月日
                If Me.syainRow.YuukyuFuyoKbn Then
                    Me.optFuyoKbn1.Checked = True
                Else
                    Me.optFuyoKbn2.Checked = True
                End If

                '更新基準期間　開始基準（適用）　YuukyuKijunDate1Kbn
                If Not Me.syainRow.IsYuukyuKijunDate1KbnNull AndAlso Me.syainRow.YuukyuKijunDate1Kbn Then
                    ' The employee uses its own first reference date only when the flag is
                    ' non-null and True. Only month and day are shown, and the year is dropped.
                    If Me.syainRow.IsYuukyuKijunDate1Null = True Then
                        txtYuukyuKijunMonth1.DBValue = System.DBNull.Value
                        txtYuukyuKijunDay1.DBValue = System.DBNull.Value
                    Else
                        Me.txtYuukyuKijunMonth1.DBValue = Me.syainRow.YuukyuKijunDate1.Month
                        Me.txtYuukyuKijunDay1.DBValue = Me.syainRow.YuukyuKijunDate1.Day
                    End If

                    ' m_changeFlg is held True only around the two IsOverWrite changes and reset
                    ' right after. The Else branch uses the same bracket.
                    m_changeFlg = True
                    Me.txtYuukyuKijunMonth1.IsOverWrite = True
                    Me.txtYuukyuKijunDay1.IsOverWrite = True
                    m_changeFlg = False

                    ' The date button is enabled only when the employee's own date applies.
                    ' Otherwise the fields show the basic-info date and the button is disabled.
                    Me.btnYuukyuKijunDate1.Enabled = True
                Else
                    ' When the employee's flag is null or False, the date comes from the first
                    ' nkyBasicInfo row instead of the employee row.
                    Dim nkyBasicInfoRows() As NkyBasicInfoData.M_NkyBasicInfoRow = Me.nkyBasicInfo
                    ' With no basic info row, the first reference date is shown empty.
                    If 0 = nkyBasicInfoRows.Length OrElse nkyBasicInfoRows(0).IsYuukyuKijunDateNull() = True Then
                        txtYuukyuKijunMonth1.DBValue = System.DBNull.Value
                        txtYuukyuKijunDay1.DBValue = System.DBNull.Value
                    Else
                        txtYuukyuKijunMonth1.DBValue = nkyBasicInfoRows(0).YuukyuKijunDate.Month
                        txtYuukyuKijunDay1.DBValue = nkyBasicInfoRows(0).YuukyuKijunDate.Day
                    End If


                    m_changeFlg = True
                    Me.txtYuukyuKijunMonth1.IsOverWrite = False
                    Me.txtYuukyuKijunDay1.IsOverWrite = False
                    m_changeFlg = False

                    Me.btnYuukyuKijunDate1.Enabled = False
                End If

                ' The second reference date has no flag of its own. A null date clears both
                ' fields, and otherwise 2020-04-01 shows month 4 and day 1.
                If Me.syainRow.IsYuukyuKijunDate2Null Then
                    Me.txtYuukyuKijunMonth2.DBValue = System.DBNull.Value
                    Me.txtYuukyuKijunDay2.DBValue = System.DBNull.Value
                Else
                    Me.txtYuukyuKijunMonth2.DBValue = Me.syainRow.YuukyuKijunDate2.Month
                    Me.txtYuukyuKijunDay2.DBValue = Me.syainRow.YuukyuKijunDate2.Day
                End If
            End If

            ' Runs even when kanriID is 0, so shainStates ends up matching whichever status option
            ' is checked.
            If Me.optShainSentaku1.Checked Then
                shainStates = 0
            End If

            If Me.optShainSentaku2.Checked Then
                shainStates = 1
            End If

            If Me.optShainSentaku3.Checked Then
                shainStates = 2
            End If


            ' A new dataset is merged with a DataSet.Copy, so later edits to dtNkyShainInfoData do
            ' not change this snapshot.
            Me.dtNkyShainInfoInitData = New NkyShainInfoData()
            Me.dtNkyShainInfoInitData.Merge(Me.dtNkyShainInfoData.Copy())
        Catch ex As Exception
            ' After an error, the controls already filled keep their values and the snapshot is
            ' not taken.
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Gives every row of the first table in each of the parent's 19 employee datasets the same
    ''' KanriID.
    ''' </summary>
    Private Sub setAllKanriID(ByVal newKanriID As Integer)

        Dim parentFrm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)

        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainInfoData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainFreeKoumokuData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainKyuyoShikyubiData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainShoyoShikyubiData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainHaigushaData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainFuyoshaData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainFuyoNinzuData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainKyuyoTankaData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainKyuyoShikyuData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainKyuyoKojoData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainShoyoShikyuData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainShoyoKojoData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainHokenData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainToukyuRirekiData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainKanyuRirekiData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainJyuminzeiData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainTsukinTeikiData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainFurikomiKozaData, newKanriID)
        setDataSetKanriID(parentFrm.NkyShainInfoInputData.NkyShainRyoritsuData, newKanriID)

    End Sub
    ''' <summary>
    ''' Only Tables(0) is touched. A dataset with no tables or no rows is left as is, and each row
    ''' must have a KanriID column or Item throws.
    ''' </summary>
    Private Sub setDataSetKanriID(ByRef ds As DataSet, ByVal newKanriID As Integer)
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ds.Tables(0).Rows(i).Item("KanriID") = newKanriID
            Next

        End If
    End Sub

#End Region



#Region " 入力チェック(Enter) "

    ''' <summary>
    ''' Looks up the typed code, validates it, saves the current employee, then loads the matching
    ''' employee into the parent and this page.
    ''' </summary>
    Private Sub TxtShainCode_GotFocus4_8()

        Dim parentFrm As frmNkyShainInfoInput = DirectCast(Me.ParentForm, frmNkyShainInfoInput)
        Dim logicGW As New ServiceGateway.NkyShainInfoInputBusinessLogicGW
        ' The lookup covers the employee list returned by the service, not the parent's local
        ' datasets.
        Dim resultData As NkyShainInfoInputResultData = logicGW.GetData(parentFrm.UserContext, 5, Me.kanriID)

        Dim syainRows() As DataRow
        Dim syainRow As DataRow

        Dim dss As DataSet = resultData.ShainInfoInputData
        Dim stus As String = String.Empty
        ' Status filter values: option 2 gives "1" and option 3 gives "3". Option 1 leaves stus
        ' empty and filters on the code alone at 258.
        If Me.optShainSentaku2.Checked Then
            stus = "1"
        ElseIf Me.optShainSentaku3.Checked Then
            stus = "3"
        End If
        If Me.optShainSentaku1.Checked Then
            ' Single quotes are doubled so that a code such as A'B becomes 'A''B' inside the
            ' filter expression.
            syainRows = dss.Tables(0).Select("ShainCode = " & "'" & NullReplace.NStr(Me.txtShainCode.DBValue).TrimEnd.Replace("'", "''") & "'")
        Else
            syainRows = dss.Tables(0).Select("ShainCode = " & "'" & NullReplace.NStr(Me.txtShainCode.DBValue).TrimEnd.Replace("'", "''") & "' and ShainStatus=" & stus)
        End If
        ' 0 means no employee matched; when several rows match, the first one wins.
        Dim newKanriID As Integer = 0

        If syainRows.Length > 0 Then
            syainRow = syainRows(0)
            newKanriID = NullReplace.NInt(syainRow("KanriID"))
        End If

        ' In mode 1, a match means the code is already taken, so it triggers the duplicate
        ' warning. In the other branch, a match is required.
        If Me.processMode = 1 Then
            'Enterキーで遷移した場合

            If String.Empty.Equals(NullReplace.NStr(Me.txtShainCode.DBValue).TrimEnd) Then
                '社員コード未入力の場合
                Me.txtShainCode.Focus()
                ' A blank code refocuses the field and saves nothing.
                Return
            Else
                ' Answering Yes to the duplicate warning goes on to the save and reload.
                If 0 <> newKanriID Then
                    '社員コード重複の場合
                    If UIUtil.ShowMessage(parentFrm.UserContext, "Nky_Err_ShainCodeDuplicate", "", "", "", "", "", "") <> DialogResult.Yes Then
                        Me.txtShainCode.Focus()
                        Return
                    End If
                End If
            End If

            '入力区分が数値の場合、数字以外が入力されていたらチェックを行いメッセージを表示
            If syaYinNyuyokuKodoHosiki.Equals("1") _
            Or syaYinNyuyokuKodoHosiki.Equals("2") Then
                ' The numeric-code check runs only when the input method read in InitData is "1"
                ' or "2", and Yes lets a non-numeric code through.
                If Not NkyCommon.IsValidNumericShainCode(NullReplace.NStr(Me.txtShainCode.DBValue).TrimEnd) Then
                    If UIUtil.ShowMessage(parentFrm.UserContext, "Nky_Err_ShainCodeInput", "", "", "", "", "", "") <> DialogResult.Yes Then
                        Me.txtShainCode.Focus()
                        Return
                    End If
                End If
            End If
        Else
            ' Outside mode 1 the code must already exist, and a blank code simply refocuses the
            ' field.
            If String.Empty.Equals(NullReplace.NStr(Me.txtShainCode.DBValue).TrimEnd) Then
                '社員コード未入力の場合
                Me.txtShainCode.Focus()
                Return
            Else

                If 0 = newKanriID Then
                    '社員コード未登録の場合
                    Me.txtShainCode.SetError()
                    ' Answering Yes continues with newKanriID still 0, so InitData skips loading
                    ' the employee fields.
                    If UIUtil.ShowMessage(parentFrm.UserContext, "Nky_Err_ShainCodeNotExist", "", "", "", "", "", "") <> DialogResult.Yes Then
                        ' The previous employee's code, kept in Code by InitData, is put back.
                        Me.txtShainCode.Text = Me.Code
                        Me.txtShainCode.Focus()
                        Return
                    End If
                End If
            End If

        End If

        ' The save runs under the parent's current parKanriID, before 331 and 332 change it, so
        ' the edits go to the employee being left.
        Me.PageSave()

        Dim logicGW2 As New ServiceGateway.NkyShainInfoInputBusinessLogicGW
        logicGW2.SetData(Me.UserContext, parentFrm.NkyShainInfoInputData, parentFrm.parKanriID, False)
        ' lastShainSentaku uses 0, 1 and 2, while the lookup filter above uses "1" and "3" for the
        ' same options.
        If Me.optShainSentaku1.Checked Then
            Me.lastShainSentaku = 0
        ElseIf Me.optShainSentaku2.Checked Then
            Me.lastShainSentaku = 1
        Else
            Me.lastShainSentaku = 2
        End If
        parentFrm.shainStatus = Me.lastShainSentaku
        ' The list is refreshed for the newly chosen status before the new employee is loaded.
        parentFrm.GetShainListData(0)
        Me.kanriID = newKanriID
        parentFrm.parKanriID = Me.kanriID
        ' GetShainData must fill the parent's datasets before InitData reads them.
        parentFrm.GetShainData(Me.kanriID, True)

        Me.InitData()
        ' Focus moves to the name label instead of staying on the code box.
        lblShainName.Focus()
    End Sub
#End Region


End Class
