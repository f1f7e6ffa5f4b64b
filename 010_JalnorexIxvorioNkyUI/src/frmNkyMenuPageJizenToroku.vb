' Opens the year-end-adjustment linkage settings dialog from a menu page. On click it loads the
' basic-info DataSet through a gateway created by name, then checks the auto-linkage flag and the
' salary internal IDs. It may stop with an error or ask for confirmation, then takes the exclusion
' lock and shows the dialog modally. Afterwards it disables the parent menu's buttons.
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.NullReplace
Imports Jalnorex.Ixvorio.Framework.UI
Imports ServiceGateway = Jalnorex.Ixvorio.Nky.UI.ServiceGateway

<Framework.Library.Attribute.ClassVersionAttribute("1.0.0")> _
Public Class frmNkyMenuPageJizenToroku
    Inherits frmNkyMenuPageBase
    Private Sub btnNenchoRendoSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNenchoRendoSetting.Click
        ' The page must sit two levels below a frmNkyMenu. This cast is outside the Try, so a
        ' failure here is not handled by the Catch below.
        Dim parentForm As frmNkyMenu = CType(Parent.Parent, frmNkyMenu)

        Dim btrInfo As Object = GetBasicinfo(parentForm)
        Dim data As DataSet = Nothing
        Dim logic As ServiceGateway.NkyNenchoRendoSettingBusinessLogicGW = New ServiceGateway.NkyNenchoRendoSettingBusinessLogicGW

        Try
            '年調連動設定ボタン押下時処理
            Dim frmNkyNenchoRendoSetting As frmNkyNenchoRendoSetting = New frmNkyNenchoRendoSetting

            ' The result is only known as Object, so the DataSet is read through reflection.
            data = CType(btrInfo.GetType.GetProperty("NenBasicInfoData").GetValue(btrInfo, Nothing), DataSet)

            ' Under cloud, group "1" skips only the internal-ID mismatch error; the confirmation
            ' check below still runs.
            If AccessController.Instance.isCloud() AndAlso parentForm.MenuUserContext.User.GroupKbn = "1" Then
                'パートナー権限の場合、以降の処理は無効
            Else
                '年末調整自動連動区分がOFFん時
                If Not NBool(logic.GetNkyNenchoAutoRendoKbn(parentForm.MenuUserContext)) Then
                    '給与項目の内部IDに「社員情報」が設定されている場合、「社員情報」の内部IDと一致していないとnull
                    If NInt(data.Tables(0).Rows(0)("KyuyoInyoNaibuID")) <> 0 AndAlso NInt(data.Tables(0).Rows(0)("KyuyoInyoNaibuID")) <> NInt(data.Tables(0).Rows(0)("NaibuID")) Then
                        '指定された区分が社員個人情報区分のいずれかのダイアログを表示する際に出力されます。
                        'NKyDB_Init.xlsx>年調連動設定起動時の警告
                        UIUtil.ShowBigMessage(parentForm.MenuUserContext, "Nky_Err_RendoNaibuID", "", "", "", "", "", "")
                        Exit Sub
                    End If
                End If
            End If

            '社員情報の取り込まれる項目の内部IDの取り込み御措置：支給額
            If Not NBool(logic.GetNkyNenchoAutoRendoKbn(parentForm.MenuUserContext)) AndAlso NInt(data.Tables(0).Rows(0)("KyuyoInyoNaibuID")) <> 0 Then
                ' For example, KyuyoInyoNaibuID 5 with KyuyoShainKojinInfoKbn True and
                ' KyuyoFuyoRendoKbn False shows no warning.
                If Not NBool(data.Tables(0).Rows(0)("KyuyoShainKojinInfoKbn")) OrElse NBool(data.Tables(0).Rows(0)("KyuyoFuyoRendoKbn")) Then
                    Dim res As DialogResult = UIUtil.ShowBigMessage(parentForm.MenuUserContext, "Nky_Wrn_ShainKojinInfo", "", "", "", "", "", "")
                    ' Only an explicit No cancels; any other answer continues.
                    If res = Windows.Forms.DialogResult.No Then

                        Exit Sub
                    End If
                End If
            End If

            '排他制御
            parentForm.NenExclusionRegist(False)

            ' The error flag is set by NenExclusionRegist, so returning here keeps the dialog from
            ' opening without the lock.
            If parentForm.IsNenExclusionError Then
                Return
            End If
            '2015安全対策　年末調整起動時のみ年調ユーザコンテキストを渡す　Start
            frmNkyNenchoRendoSetting.NenUserContext = parentForm.NenUserContext
            '2015安全対策　年末調整起動時のみ年調ユーザコンテキストを渡す　End
            FormController.Instance.ShowDialog(frmNkyNenchoRendoSetting, parentForm, Nothing)

            '基本情報登録から戻った際、ボタンは無効にする。
            parentForm.SetButtonEnalbed(False)
        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            btrInfo = Nothing
            ' The DataSet is disposed only when its first table has rows.
            If data IsNot Nothing AndAlso data.Tables(0).Rows.Count <> 0 Then
                data.Dispose()
            End If
            logic = Nothing
        End Try
    End Sub
    Private Function GetBasicinfo(ByVal parentForm As frmNkyMenu) As Object
        ' The assembly name carries the subsystem version, so version "12" gives
        ' "Nen.UI.ServiceGateway12.dll"; GetData is then called by name with the year-end user
        ' context.
        Dim logic As Object = InstanceUtil.CreateInstance(String.Format("Nen.UI.ServiceGateway{0}.dll", parentForm.NenUserContext.SubSystemVersion), "NenKyuyoInyoSelectBusinessLogicGW", Nothing)
        Return InstanceUtil.ExcuteInstanceMethod(logic, "GetData", New Object() {parentForm.NenUserContext})
    End Function
    '年末調整起動時の制御メソッド
    Public Sub SetNenchoRendoSettingState(ByVal visible As Boolean, ByVal enabled As Boolean)
        ' Visibility and enabled state are set independently.
        btnNenchoRendoSetting.Visible = visible
        btnNenchoRendoSetting.Enabled = enabled
    End Sub
End Class
