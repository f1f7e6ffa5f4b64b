' Sets up the text-convert pickup setting form when it loads. A progress dialog stays open while
' the result data is fetched through the gateway and the five sheets are initialised. A
' seven-column "Info" table is then built in ShainI and copied into KyuyoI, KyuyoM, ShoyoM and
' Item. The four loaders fill those tables before SetData runs. shain_Load turns data item master
' rows whose category starts with "0" into numbered rows of ShainI's "Info" table.
#Region " Option Statements "

Option Explicit On
Option Strict Off

#End Region

#Region " Imports Statements "

Imports System
Imports System.Data
Imports System.Drawing
Imports Jalnorex.Ixvorio.Framework.Data
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Nky.Data.NkyDataKoumokuData
Imports Jalnorex.Ixvorio.Nky.Data.NkyYakushokuData
Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway

#End Region

Partial Public Class frmNkyTextConvertPickupSetting
    Inherits frmNkyBase


#Region "Initialize Form"

#Region "dataload"

    Private Sub frmNkyTextConvertPickupSetting_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


        'プログレスバー起動
        Dim progressDialog As New JalnorexProgressDialog()
        ' Any exception closes and disposes the dialog and is reported through
        ' NkyCommon.ShowExceptionMessage rather than passed on to the caller.
        Try
            progressDialog.UseWaitMessage = True
            progressDialog.Message = "ただ今、処理をおこなっています。　　　しばらくお待ちください．．．"
            progressDialog.Show(Me)

            Dim gw As New ServiceGateway.NkyTextConvertPickupBusinessLogicGW()
            ' This must come before shain_Load, which reads M_NkyDataKoumoku and M_NkyFreeMidashi
            ' from this result.
            NkyTextConvertResultData = gw.GetData(Me.UserContext)

            Me.shtShainMst.Controller.InitSheet()
            Me.shtKyuyoMst.Controller.InitSheet()
            Me.shtShoyoData.Controller.InitSheet()
            Me.shtKyuyoData.Controller.InitSheet()
            Me.shtDataItem.Controller.InitSheet()

            ' DataSet.Tables.Add throws if a table named "Info" already exists, so this setup only
            ' works once per form instance.
            Dim ShainIt As DataTable = ShainI.Tables.Add("Info")
            Dim ShainCo As DataColumn = ShainIt.Columns.Add("KName", System.Type.GetType("System.String"))
            Dim ShainCo2 As DataColumn = ShainIt.Columns.Add("KJun", System.Type.GetType("System.Int32"))
            Dim ShainCo3 As DataColumn = ShainIt.Columns.Add("KKbn", System.Type.GetType("System.String"))
            Dim ShainCo4 As DataColumn = ShainIt.Columns.Add("KID", System.Type.GetType("System.Int32"))
            Dim ShainCo5 As DataColumn = ShainIt.Columns.Add("SubKID", System.Type.GetType("System.Int32"))
            Dim ShainCo6 As DataColumn = ShainIt.Columns.Add("KCode", System.Type.GetType("System.String"))
            Dim ShainCo7 As DataColumn = ShainIt.Columns.Add("KFlg", System.Type.GetType("System.Int32"))

            ' ShainIt has no rows yet, so each Copy is an empty table with the same schema and the
            ' name "Info". Each copy goes into a different dataset, so the names don't clash.
            Dim KyItem As DataTable = ShainIt.Copy
            KyuyoI.Tables.Add(KyItem)

            Dim KyItemM As DataTable = ShainIt.Copy
            KyuyoM.Tables.Add(KyItemM)

            Dim ShoyoItem As DataTable = ShainIt.Copy
            ShoyoM.Tables.Add(ShoyoItem)

            Dim ItemDt As DataTable = ShainIt.Copy
            Item.Tables.Add(ItemDt)

            Me.shtShainMst.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            Me.shtKyuyoMst.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            Me.shtKyuyoData.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            Me.shtShoyoData.RowHeaders.GetColumn(0).CaptionFormat = "%1%"
            Me.shtDataItem.RowHeaders.GetColumn(0).CaptionFormat = "%1%"

            ' The loaders must run after the tables above exist, because they add rows to them.
            shain_Load()
            kyuyoi_Load()
            kyuyom_Load()
            shoyom_Load()
            SetData()
            progressDialog.Close()
            progressDialog.Dispose()
            Return

        Catch ex As Exception
            progressDialog.Close()
            progressDialog.Dispose()
            NkyCommon.ShowExceptionMessage(ex)
            Return
        End Try

    End Sub
#End Region

#Region "frmSh, frmType, frmName, イベント追加，取得，追加項目取得"

    Private Sub shain_Load()

        ' The sort by category and then display order decides the KJun numbering below. Categories
        ' "01" to "07" get labels. Any other category starting with "0" is still added, but with
        ' null KCode and KName.
        Dim Data As DataRow() = Me.NkyTextConvertResultData.NkyDataKoumokuData.M_NkyDataKoumoku.Select("DataKoumokuKbn LIKE '0%'", "DataKoumokuKbn ASC, HyojiJunjo ASC")
        ' KJun is 1-based and runs across all categories. For example, three "01" rows followed by
        ' two "02" rows get KJun 1 to 5.
        Dim Count As Integer = 1

        For Each Rw As NkyDataKoumokuData.M_NkyDataKoumokuRow In Data

            Dim ShainIRow As DataRow = ShainI.Tables("info").NewRow()
            ' KCode is a category label plus HyojiJunjo. For example, category "02" with
            ' HyojiJunjo 3 gives "①扶養3".
            If Rw.DataKoumokuKbn = "01" Then
                ShainIRow("KCode") = "①基本" & Rw.HyojiJunjo
                ' Free items take their name from the free heading whose FreeMidashiID equals
                ' DataSubKoumokuID. A null or blank heading falls back to DataKoumokuName.
                If Rw.DataKoumokuColumn = "FreeKoumokuID" Or Rw.DataKoumokuColumn = "FreeKoumokuName" Then
                    Dim FreeData As DataRow()
                    FreeData = Me.NkyTextConvertResultData.NkyFreeMidashiData.M_NkyFreeMidashi.Select("FreeMidashiID = '" & Rw.DataSubKoumokuID & "'")
                    If FreeData(0)("FreeMidashiName") Is DBNull.Value OrElse CStr(FreeData(0)("FreeMidashiName")).Trim().Equals(String.Empty) Then
                        ShainIRow("KName") = Rw.DataKoumokuName
                    ElseIf Rw.DataKoumokuColumn = "FreeKoumokuID" Then
                        ' The ID column gets "コード" appended to the heading. For example, a heading
                        ' of "部署" becomes "部署コード".
                        ShainIRow("KName") = CStr(FreeData(0)("FreeMidashiName")) & "コード"
                    ElseIf Rw.DataKoumokuColumn = "FreeKoumokuName" Then
                        ShainIRow("KName") = FreeData(0)("FreeMidashiName")
                    End If
                Else
                    ShainIRow("KName") = Rw.DataKoumokuName
                End If
            ElseIf Rw.DataKoumokuKbn = "02" Then
                ShainIRow("KCode") = "①扶養" & Rw.HyojiJunjo
                ShainIRow("KName") = Rw.DataKoumokuName
            ElseIf Rw.DataKoumokuKbn = "03" Then
                ShainIRow("KCode") = "①社保" & Rw.HyojiJunjo
                ShainIRow("KName") = Rw.DataKoumokuName
            ElseIf Rw.DataKoumokuKbn = "04" Then
                ShainIRow("KCode") = "①税" & Rw.HyojiJunjo
                ShainIRow("KName") = Rw.DataKoumokuName
            ElseIf Rw.DataKoumokuKbn = "05" Then
                ShainIRow("KCode") = "①通勤" & Rw.HyojiJunjo
                ShainIRow("KName") = Rw.DataKoumokuName
            ElseIf Rw.DataKoumokuKbn = "06" Then
                ShainIRow("KCode") = "①振込" & Rw.HyojiJunjo
                ShainIRow("KName") = Rw.DataKoumokuName
            ElseIf Rw.DataKoumokuKbn = "07" Then
                ShainIRow("KCode") = "①有休" & Rw.HyojiJunjo
                ShainIRow("KName") = Rw.DataKoumokuName
            End If

            ShainIRow("KJun") = Count
            Count = Count + 1

            ' These columns keep the master keys and category with the display row.
            ShainIRow("KKbn") = Rw.DataKoumokuKbn
            ShainIRow("KID") = Rw.DataKoumokuID
            ShainIRow("SubKID") = Rw.DataSubKoumokuID
            ' Every row starts with KFlg 0.
            ShainIRow("KFlg") = 0

            ShainI.Tables("info").Rows.Add(ShainIRow)

        Next

    End Sub

#End Region

#End Region

End Class
