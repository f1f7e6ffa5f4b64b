' A form that shows the figures behind a labour insurance calculation sheet and sends them to a
' report. On load it shows a wait dialog and calls ExclusionRegist. It then fetches data through
' the gateway in mode 1, keeps the rate, insurance and basic-info tables in fields, and fills the
' text boxes in SetData. The F9 handler fetches again in mode 2 and reads both the rate field and
' those text boxes. It adds averaged headcounts from the monthly detail rows and passes everything
' to the base report routine, so it depends on Load having run first.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.UI

''' <summary>
''' 労働保険算定表出力
''' </summary>
''' <remarks>
''' ReportList
''' </remarks>
<Framework.Library.Attribute.ClassVersionAttribute("11.3.0")> _
Public Class frmNkyRodoHokenOutput
    Inherits frmNkyOutputBase

#Region "プロパティ"
    ''' <summary>
    ''' Set by the Load handler; F9 reads nkyRyoritsu again to find the rate it passes to the
    ''' report.
    ''' </summary>
    Private nkyHoken As NkyHokenData
    Private nkyRyoritsu As NkyRyoritsuData
    Private nkyBasicInfo As NkyBasicInfoData
    Private cmmKomonsakiInfo As CmmKomonsakiInfoData
    Private nkyShoyoShikyubi As NkyShoyoShikyubiData
    Private ZenNenShoyoShikyubi As NkyShoyoShikyubiData
    Private nkyRodoHokenOutputResult As Nky.Data.NkyRodoHokenOutputResultData
#End Region


#Region "コンストラクタ"
    Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
#End Region

#Region "フォームロード"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenOutput_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The dialog is shown modeless over the form, and both the success and the error path
        ' close and dispose it.
        Dim dlgWait As New JalnorexProgressDialog
        Try
            dlgWait.UseWaitMessage = True
            dlgWait.Message = "ただ今、処理をおこなっています。" & "　　　" & _
                              "しばらくお待ちください．．．"
            dlgWait.Show(Me)

            '排他制御処理呼び出し(ユーティリティで共通処理使用
            Me.ExclusionRegist()

            'ドメインサービス呼ぶ
            Dim bl As New NkyRodoHokenOutputBusinessLogicGW
            ' The second argument selects what GetData returns: 1 here supplies the rate,
            ' insurance and basic-info tables, while F9 passes 2 for the print tables.
            nkyRodoHokenOutputResult = bl.GetData(Me.UserContext, 1)
            Me.nkyRyoritsu = nkyRodoHokenOutputResult.NkyRyoritsuData
            Me.nkyHoken = nkyRodoHokenOutputResult.NkyHokenData
            Me.nkyBasicInfo = Me.nkyRodoHokenOutputResult.BasicInfoData
            ' SetData reads the three fields assigned just above, so it must stay after them.
            Me.SetData()
            Me.GetReportList(New String() {"NkyRodoHoken"})

            dlgWait.Close()
            dlgWait.Dispose()

        Catch ex As Exception
            ' The dialog is closed before the message appears, so the message is not left behind a
            ' progress window.
            dlgWait.Close()
            dlgWait.Dispose()
            NkyCommon.ShowExceptionMessage(ex)
        End Try
    End Sub
#End Region

#Region "F9キー処理"
    ''' <summary>
    ''' F9キー処理を行うメソッドです。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub frmNkyRodoHokenOutput_F9KeyDown() Handles Me.F9KeyDown

        Dim dlgWait As New JalnorexProgressDialog
        Try

            dlgWait.UseWaitMessage = True
            dlgWait.Message = "ただ今、処理をおこなっています。" & "　　　" & _
                              "しばらくお待ちください．．．"
            dlgWait.Show(Me)

            Dim bl As New NkyRodoHokenOutputBusinessLogicGW

            'プリントデータ取得メソッドを呼びます。
            Dim da As New NkyRodoHokenOutputResultData
            da = bl.GetData(Me.UserContext, 2)
            ' With no detail rows nothing is printed; Exit Sub inside Try still runs Finally,
            ' which closes the wait dialog.
            If 0 = da.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Count Then
                UIUtil.ShowMessage(Me.UserContext, "ID_Err_NotPrintData", "", "", "", "", "", "")
                Exit Sub
            End If

            ' Values are taken as text from the boxes, so they carry whatever SetData put there or
            ' the user typed.
            Dim wInfo As New NkyRodoHokenOutputCustomInfo
            wInfo.ShinkokuHokenRyo = Me.txtShinkokuHokenRyo.Text
            wInfo.KakuteiRosai = Me.txtKakuteiRosai.Text
            wInfo.KakuteiKoyo = Me.txtKakuteiKoyo.Text
            wInfo.KakuteiGokei = Me.txtKakuteiGokei.Text
            wInfo.GaisanRosai = Me.txtGaisanRosai.Text
            wInfo.GaisanKoyo = Me.txtGaisanKoyo.Text
            wInfo.GaisanGokei = Me.txtGaisanGokei.Text
            Dim decIppanKyosyutsuRitsu As Decimal = 0
            ' If no rate row matches, the rate stays 0 rather than failing on index (0).
            If 0 < Me.nkyRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu=8 and NaibuID=0", String.Empty).Length Then
                decIppanKyosyutsuRitsu = NDec(Me.nkyRyoritsu.M_NkyRyoritsu.Select("HokenShubetsu = 8 and NaibuID = 0", String.Empty)(0)("ZentaiRyoritsu"))
            End If
            wInfo.KakuteiIppanKyosyutsuRitsu = decIppanKyosyutsuRitsu

            '平均被保険者数などの取得
            Dim iCntRow As Integer = 0
            Dim iSum As Integer = 0
            Dim dRow() As DataRow
            ' Only rows with MeisaiID below 13 and a nonzero count are averaged, so empty months
            ' do not lower the divisor. For example, counts 10, 0 and 13 give 23 / 2 = 11.5, and
            ' RoundDown makes it 11. With no matching row, AverageRodoshaSu is left unset.
            dRow = da.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Select("MeisaiID < 13 and RosaiHokenIppanRodoshaSu <> 0")
            If 0 < dRow.Length Then
                iCntRow = dRow.Length
                For i As Integer = 0 To dRow.Length - 1
                    iSum = iSum + NInt(dRow(i)("RosaiHokenIppanRodoshaSu"))
                Next
                wInfo.AverageRodoshaSu = NInt(Math.RoundDown(Math.Divide(iSum, iCntRow, 10), 0))
            End If

            iCntRow = 0
            Dim iSumHihoSu As Integer = 0
            ' Same rule as above, applied to the employment insurance count.
            dRow = da.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Select("MeisaiID < 13 and KoyoHokenHiHokenshaSu <> 0")
            If 0 < dRow.Length Then
                iCntRow = dRow.Length
                For i As Integer = 0 To dRow.Length - 1
                    iSumHihoSu = iSumHihoSu + NInt(dRow(i)("KoyoHokenHiHokenshaSu"))
                Next
                wInfo.AverageHiHokenshaSu = NInt(Math.RoundDown(Math.Divide(iSumHihoSu, iCntRow, 10), 0))
            End If

            iCntRow = 0
            Dim iSumKonen As Integer = 0
            ' Each row uses the override column when JoyoRodoshaKingakuKbn is true and the
            ' computed column otherwise. Every value is added to the sum, but only positive ones
            ' are counted. For example, override 3, computed 0 and computed 5 give 8 / 2 = 4.
            dRow = da.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Select("MeisaiID < 13 ")
            If 0 < dRow.Length Then

                For i As Integer = 0 To dRow.Length - 1
                    If NBool(dRow(i)("JoyoRodoshaKingakuKbn")) Then
                        iSumKonen = iSumKonen + NInt(dRow(i)("KonenreiHiHokenshaSuUwagaki"))
                        If 0 < NInt(dRow(i)("KonenreiHiHokenshaSuUwagaki")) Then
                            iCntRow = iCntRow + 1
                        End If
                    Else
                        iSumKonen = iSumKonen + NInt(dRow(i)("KonenreiHiHokenshaSu"))
                        If 0 < NInt(dRow(i)("KonenreiHiHokenshaSu")) Then
                            iCntRow = iCntRow + 1
                        End If
                    End If
                Next
                ' Guards against dividing by zero when no month has a positive count.
                If Not iCntRow = 0 Then
                    wInfo.AverageKonenreishaSu = NInt(Math.RoundDown(Math.Divide(iSumKonen, iCntRow, 10), 0))
                End If
            End If


            wInfo.IppanRitsu = Me.txtIppanRitsu.Text

            Dim prnSijiData As New PrintShijiDataInfo
            Dim ds As New DataSet
            ' Copies are added because a DataTable that already belongs to one DataSet cannot be
            ' added to another.
            ds.Tables.Add(da.CmmKomonsakiInfoData.M_CmmKomonsakiInfo.Copy)
            ds.Tables.Add(da.NkyRodoHokenSanteiData.T_NkyRodoHokenSantei.Copy)
            prnSijiData.Add("NkyRodoHokenEdit", ds, wInfo)
            ' The dialog is cleared before the report starts, so Finally skips it. If an exception
            ' occurs earlier, Finally closes it instead.
            dlgWait.Close()
            dlgWait.Dispose()
            dlgWait = Nothing

            MyBase.ReportStartCallingAuto(prnSijiData)

        Catch ex As Exception
            NkyCommon.ShowExceptionMessage(ex)
        Finally
            If Not dlgWait Is Nothing Then
                dlgWait.Close()
                dlgWait.Dispose()
                dlgWait = Nothing
            End If
        End Try

    End Sub
#End Region

#Region "画面セット"
    ''' <summary>
    ''' データセットで受け取った結果を画面にセットする。
    ''' </summary>
    Private Sub SetData()

        '料率マスタ
        Dim ds As New DataSet
        ds.Merge(Me.nkyRyoritsu.M_NkyRyoritsu)

        'nkyHoken
        Dim JigyoshoKbn As String = String.Empty
        ' Codes 1, 2 and 3 map to fixed labels and any other code blanks the box. With no
        ' insurance row, the box keeps its previous text.
        If 0 < Me.nkyHoken.M_NkyHoken.Count Then
            JigyoshoKbn = NStr(Me.nkyHoken.M_NkyHoken(0).NRouhoJigyoshoKbn).TrimEnd
            If "1".Equals(JigyoshoKbn) Then
                Me.txtJigyoKubun.Text = "一般事業"
            ElseIf "2".Equals(JigyoshoKbn) Then
                Me.txtJigyoKubun.Text = "農林水産・清酒製造業"
            ElseIf "3".Equals(JigyoshoKbn) Then
                Me.txtJigyoKubun.Text = "建設業"
            Else
                Me.txtJigyoKubun.Text = String.Empty
            End If
        End If


        ' Expects at least one basic-info row; the values come only from the first one.
        With Me.nkyBasicInfo.M_NkyBasicInfo(0)
            Me.txtShinkokuHokenRyo.DBValue = .GaisanHokenryo
            Me.txtKakuteiRosai.DBValue = .KakuteiRousaiRyoritsu
            Me.txtKakuteiKoyo.DBValue = .KakuteiKoyoRyoritsu
            Me.txtGaisanRosai.DBValue = .GaisanRousaiRyoritsu
            Me.txtGaisanKoyo.DBValue = .GaisanKoyoRyoritsu
        End With

        ' Totals are computed from the text the DBValue assignments just produced. For example, 3
        ' and 9.5 give 12.5, and an empty box counts through NDec.
        Me.txtKakuteiGokei.Text = NStr(NDec(Me.txtKakuteiRosai.Text) + NDec(Me.txtKakuteiKoyo.Text)).TrimEnd
        Me.txtGaisanGokei.Text = NStr(NDec(Me.txtGaisanRosai.Text) + NDec(Me.txtGaisanKoyo.Text)).TrimEnd
        ' DataHolder must be an NkyRodoHokenDataHolder, or the cast throws.
        Me.txtIppanRitsu.DBValue = CType(Me.DataHolder, NkyRodoHokenDataHolder).IppanRitsu

    End Sub
#End Region


    ''' <summary>
    ''' Adds the value in column index 2 of every row of the first table to su. With no table or no
    ''' rows, su comes back unchanged.
    ''' </summary>
    Private Function GetSu(ByVal ds As DataSet, ByVal su As Integer) As Integer

        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                su = su + NInt(ds.Tables(0).Rows(i)(2))
            Next
        End If
        Return su
    End Function

    ''' <summary>
    ''' Same pattern as GetSu, but it sums column index 3 as Decimal onto chingIn.
    ''' </summary>
    Private Function getChingin(ByVal ds As DataSet, ByVal chingIn As Decimal) As Decimal
        If ds.Tables.Count > 0 AndAlso ds.Tables(0).Rows.Count > 0 Then
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                chingIn = chingIn + NDec(ds.Tables(0).Rows(i)(3))
            Next
        End If
        Return chingIn
    End Function

End Class
