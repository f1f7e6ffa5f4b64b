' The controls of the print dialog (frmFwkPrintShijiBase.vb holds its code).
Imports System.Drawing
Imports System.Windows.Forms
Imports Jalnorex.Ixvorio.Framework.UI

Partial Public Class frmFwkPrintShijiBase

    Protected Friend WithEvents uclHeader As JalnorexHeaderControl
    Protected Friend WithEvents uclFunction As JalnorexFunctionControl
    Protected Friend WithEvents JalnorexStatusBar1 As JalnorexStatusBar
    Protected Friend WithEvents JalnorexGroupBox1 As JalnorexGroupBox
    Protected Friend WithEvents wbkReportList As GrapeCity.Win.ElTabelle.WorkBook
    Protected Friend WithEvents shtReportList As JalnorexSheet
    Protected Friend WithEvents btnAllSelect As JalnorexButton
    Protected Friend WithEvents btnAllClear As JalnorexButton
    Protected Friend WithEvents JalnorexPanel2 As JalnorexPanel
    Protected Friend WithEvents pnlOutputShurui As JalnorexPanel
    Protected Friend WithEvents lblOutput As JalnorexLabel
    Protected Friend WithEvents optPreview As JalnorexRadioButton
    Protected Friend WithEvents optPrintOut As JalnorexRadioButton
    Protected Friend WithEvents optPdf As JalnorexRadioButton
    Protected Friend WithEvents optExcel As JalnorexRadioButton
    Protected Friend WithEvents pnlPrintShurui As JalnorexPanel
    Protected Friend WithEvents lblPrint As JalnorexLabel
    Protected Friend WithEvents optFormPrint As JalnorexRadioButton
    Protected Friend WithEvents optDirectPrint As JalnorexRadioButton
    Protected Friend WithEvents optDirectPrintA3 As JalnorexRadioButton
    Protected Friend WithEvents JalnorexPanel1 As JalnorexPanel
    Protected Friend WithEvents lblMultiPage As JalnorexLabel
    Protected Friend WithEvents optSinglePage As JalnorexRadioButton
    Protected Friend WithEvents optMultiPage As JalnorexRadioButton
    Protected Friend WithEvents pnlDuplex As JalnorexPanel
    Protected Friend WithEvents lblDuplex As JalnorexLabel
    Protected Friend WithEvents optSimplex As JalnorexRadioButton
    Protected Friend WithEvents optAutoDuplex As JalnorexRadioButton
    Protected Friend WithEvents optManualDuplex As JalnorexRadioButton
    Protected Friend WithEvents pnlMyNumber As JalnorexPanel
    Protected Friend WithEvents optOutput As JalnorexRadioButton
    Protected Friend WithEvents optOutputMask As JalnorexRadioButton
    Protected Friend WithEvents optNotOutput As JalnorexRadioButton

    Private Sub InitializeComponent()
        Me.uclHeader = New JalnorexHeaderControl()
        Me.uclFunction = New JalnorexFunctionControl()
        Me.JalnorexStatusBar1 = New JalnorexStatusBar()
        Me.JalnorexGroupBox1 = New JalnorexGroupBox()
        Me.wbkReportList = New GrapeCity.Win.ElTabelle.WorkBook()
        Me.shtReportList = New JalnorexSheet()
        Me.btnAllSelect = New JalnorexButton()
        Me.btnAllClear = New JalnorexButton()
        Me.JalnorexPanel2 = New JalnorexPanel()
        Me.pnlOutputShurui = New JalnorexPanel()
        Me.lblOutput = New JalnorexLabel()
        Me.optPreview = New JalnorexRadioButton()
        Me.optPrintOut = New JalnorexRadioButton()
        Me.optPdf = New JalnorexRadioButton()
        Me.optExcel = New JalnorexRadioButton()
        Me.pnlPrintShurui = New JalnorexPanel()
        Me.lblPrint = New JalnorexLabel()
        Me.optFormPrint = New JalnorexRadioButton()
        Me.optDirectPrint = New JalnorexRadioButton()
        Me.optDirectPrintA3 = New JalnorexRadioButton()
        Me.JalnorexPanel1 = New JalnorexPanel()
        Me.lblMultiPage = New JalnorexLabel()
        Me.optSinglePage = New JalnorexRadioButton()
        Me.optMultiPage = New JalnorexRadioButton()
        Me.pnlDuplex = New JalnorexPanel()
        Me.lblDuplex = New JalnorexLabel()
        Me.optSimplex = New JalnorexRadioButton()
        Me.optAutoDuplex = New JalnorexRadioButton()
        Me.optManualDuplex = New JalnorexRadioButton()
        Me.pnlMyNumber = New JalnorexPanel()
        Me.optOutput = New JalnorexRadioButton()
        Me.optOutputMask = New JalnorexRadioButton()
        Me.optNotOutput = New JalnorexRadioButton()
        Me.SuspendLayout()
        '
        'uclHeader
        '
        Me.uclHeader.Name = "uclHeader"
        Me.uclHeader.Dock = DockStyle.Top
        Me.uclHeader.TabStop = False
        '
        'uclFunction
        '
        Me.uclFunction.Name = "uclFunction"
        Me.uclFunction.Dock = DockStyle.Bottom
        Me.uclFunction.F9KeyText = "実行"
        Me.uclFunction.F12KeyText = "終了"
        '
        'JalnorexStatusBar1
        '
        Me.JalnorexStatusBar1.Name = "JalnorexStatusBar1"
        Me.JalnorexStatusBar1.Dock = DockStyle.Bottom
        '
        'ReportListSheet: edit class, layout path, sheet, report name, the copy columns
        '
        Me.shtReportList.Name = "shtReportList"
        Me.shtReportList.MaxColumns = 9
        Me.shtReportList.MaxRows = 0
        Me.shtReportList.ColumnHeaders(ColumnShurui.ReportName).Caption = "帳票名"
        Me.shtReportList.ColumnHeaders(ColumnShurui.Teishutsu).Caption = "提出用"
        Me.shtReportList.ColumnHeaders(ColumnShurui.Hikae).Caption = "控"
        Me.shtReportList.ColumnHeaders(ColumnShurui.JimushoHikae).Caption = "事務所控"
        Me.shtReportList.ColumnHeaders(ColumnShurui.Jumen).Caption = "Jumen"
        Me.shtReportList.ColumnHeaders(ColumnShurui.Maisu).Caption = "部数"
        Me.shtReportList.Columns(ColumnShurui.ClassName).Hidden = True
        Me.shtReportList.Columns(ColumnShurui.ReportName).Width = 300
        Me.shtReportList.Columns(ColumnShurui.ReportPath).Hidden = True
        Me.shtReportList.Columns(ColumnShurui.Sheet).Hidden = True
        Me.wbkReportList.Name = "wbkReportList"
        Me.wbkReportList.Dock = DockStyle.Fill
        Me.wbkReportList.ShowTabs = False
        Me.wbkReportList.Controls.Add(Me.shtReportList)
        '
        'JalnorexGroupBox1
        '
        Me.JalnorexGroupBox1.Name = "JalnorexGroupBox1"
        Me.JalnorexGroupBox1.Text = "出力帳票"
        Me.JalnorexGroupBox1.Location = New Point(5, 39)
        Me.JalnorexGroupBox1.Size = New Size(480, 76)
        Me.JalnorexGroupBox1.Controls.Add(Me.wbkReportList)
        '
        'btnAllSelect / btnAllClear
        '
        Me.btnAllSelect.Name = "btnAllSelect"
        Me.btnAllSelect.Text = "全選択"
        Me.btnAllSelect.Location = New Point(488, 39)
        Me.btnAllSelect.Size = New Size(90, 24)
        Me.btnAllClear.Name = "btnAllClear"
        Me.btnAllClear.Text = "全解除"
        Me.btnAllClear.Location = New Point(582, 39)
        Me.btnAllClear.Size = New Size(90, 24)
        '
        'JalnorexPanel2
        '
        Me.JalnorexPanel2.Name = "JalnorexPanel2"
        Me.JalnorexPanel2.Location = New Point(488, 66)
        Me.JalnorexPanel2.Size = New Size(524, 72)
        '
        'pnlOutputShurui
        '
        Me.pnlOutputShurui.Name = "pnlOutputShurui"
        Me.pnlOutputShurui.Location = New Point(5, 144)
        Me.pnlOutputShurui.Size = New Size(472, 24)
        Me.lblOutput.Name = "lblOutput"
        Me.lblOutput.Text = "出力"
        Me.lblOutput.Location = New Point(4, 4)
        Me.lblOutput.Size = New Size(80, 20)
        Me.pnlOutputShurui.Controls.Add(Me.lblOutput)
        Me.optPreview.Name = "optPreview"
        Me.optPreview.Text = "プレビュー"
        Me.optPreview.Location = New Point(92, 4)
        Me.optPreview.Size = New Size(92, 20)
        Me.optPreview.Checked = True
        Me.pnlOutputShurui.Controls.Add(Me.optPreview)
        Me.optPrintOut.Name = "optPrintOut"
        Me.optPrintOut.Text = "印刷"
        Me.optPrintOut.Location = New Point(186, 4)
        Me.optPrintOut.Size = New Size(92, 20)
        Me.pnlOutputShurui.Controls.Add(Me.optPrintOut)
        Me.optPdf.Name = "optPdf"
        Me.optPdf.Text = "PDF"
        Me.optPdf.Location = New Point(280, 4)
        Me.optPdf.Size = New Size(92, 20)
        Me.pnlOutputShurui.Controls.Add(Me.optPdf)
        Me.optExcel.Name = "optExcel"
        Me.optExcel.Text = "Excel"
        Me.optExcel.Location = New Point(374, 4)
        Me.optExcel.Size = New Size(92, 20)
        Me.pnlOutputShurui.Controls.Add(Me.optExcel)
        Me.Controls.Add(Me.pnlOutputShurui)
        '
        'pnlPrintShurui
        '
        Me.pnlPrintShurui.Name = "pnlPrintShurui"
        Me.pnlPrintShurui.Location = New Point(512, 144)
        Me.pnlPrintShurui.Size = New Size(472, 24)
        Me.lblPrint.Name = "lblPrint"
        Me.lblPrint.Text = "印刷種類"
        Me.lblPrint.Location = New Point(4, 4)
        Me.lblPrint.Size = New Size(80, 20)
        Me.pnlPrintShurui.Controls.Add(Me.lblPrint)
        Me.optFormPrint.Name = "optFormPrint"
        Me.optFormPrint.Text = "専用用紙"
        Me.optFormPrint.Location = New Point(92, 4)
        Me.optFormPrint.Size = New Size(92, 20)
        Me.optFormPrint.Checked = True
        Me.pnlPrintShurui.Controls.Add(Me.optFormPrint)
        Me.optDirectPrint.Name = "optDirectPrint"
        Me.optDirectPrint.Text = "白紙(A4)"
        Me.optDirectPrint.Location = New Point(186, 4)
        Me.optDirectPrint.Size = New Size(92, 20)
        Me.pnlPrintShurui.Controls.Add(Me.optDirectPrint)
        Me.optDirectPrintA3.Name = "optDirectPrintA3"
        Me.optDirectPrintA3.Text = "白紙(A3)"
        Me.optDirectPrintA3.Location = New Point(280, 4)
        Me.optDirectPrintA3.Size = New Size(92, 20)
        Me.pnlPrintShurui.Controls.Add(Me.optDirectPrintA3)
        Me.Controls.Add(Me.pnlPrintShurui)
        '
        'JalnorexPanel1
        '
        Me.JalnorexPanel1.Name = "JalnorexPanel1"
        Me.JalnorexPanel1.Location = New Point(5, 168)
        Me.JalnorexPanel1.Size = New Size(472, 24)
        Me.lblMultiPage.Name = "lblMultiPage"
        Me.lblMultiPage.Text = "ページ"
        Me.lblMultiPage.Location = New Point(4, 4)
        Me.lblMultiPage.Size = New Size(80, 20)
        Me.JalnorexPanel1.Controls.Add(Me.lblMultiPage)
        Me.optSinglePage.Name = "optSinglePage"
        Me.optSinglePage.Text = "1枚に1件"
        Me.optSinglePage.Location = New Point(92, 4)
        Me.optSinglePage.Size = New Size(92, 20)
        Me.optSinglePage.Checked = True
        Me.JalnorexPanel1.Controls.Add(Me.optSinglePage)
        Me.optMultiPage.Name = "optMultiPage"
        Me.optMultiPage.Text = "1枚に複数件"
        Me.optMultiPage.Location = New Point(186, 4)
        Me.optMultiPage.Size = New Size(92, 20)
        Me.JalnorexPanel1.Controls.Add(Me.optMultiPage)
        Me.Controls.Add(Me.JalnorexPanel1)
        '
        'pnlDuplex
        '
        Me.pnlDuplex.Name = "pnlDuplex"
        Me.pnlDuplex.Location = New Point(512, 168)
        Me.pnlDuplex.Size = New Size(472, 24)
        Me.lblDuplex.Name = "lblDuplex"
        Me.lblDuplex.Text = "両面印刷"
        Me.lblDuplex.Location = New Point(4, 4)
        Me.lblDuplex.Size = New Size(80, 20)
        Me.pnlDuplex.Controls.Add(Me.lblDuplex)
        Me.optSimplex.Name = "optSimplex"
        Me.optSimplex.Text = "片面"
        Me.optSimplex.Location = New Point(92, 4)
        Me.optSimplex.Size = New Size(92, 20)
        Me.optSimplex.Checked = True
        Me.pnlDuplex.Controls.Add(Me.optSimplex)
        Me.optAutoDuplex.Name = "optAutoDuplex"
        Me.optAutoDuplex.Text = "自動両面"
        Me.optAutoDuplex.Location = New Point(186, 4)
        Me.optAutoDuplex.Size = New Size(92, 20)
        Me.pnlDuplex.Controls.Add(Me.optAutoDuplex)
        Me.optManualDuplex.Name = "optManualDuplex"
        Me.optManualDuplex.Text = "手動両面"
        Me.optManualDuplex.Location = New Point(280, 4)
        Me.optManualDuplex.Size = New Size(92, 20)
        Me.pnlDuplex.Controls.Add(Me.optManualDuplex)
        Me.Controls.Add(Me.pnlDuplex)
        '
        'pnlMyNumber
        '
        Me.pnlMyNumber.Name = "pnlMyNumber"
        Me.pnlMyNumber.Location = New Point(5, 116)
        Me.pnlMyNumber.Size = New Size(480, 28)
        Me.optOutput.Name = "optOutput"
        Me.optOutput.Text = "マイナンバーを出力"
        Me.optOutput.Location = New Point(4, 4)
        Me.optOutput.Size = New Size(126, 20)
        Me.pnlMyNumber.Controls.Add(Me.optOutput)
        Me.optOutputMask.Name = "optOutputMask"
        Me.optOutputMask.Text = "マスクして出力"
        Me.optOutputMask.Location = New Point(134, 4)
        Me.optOutputMask.Size = New Size(126, 20)
        Me.pnlMyNumber.Controls.Add(Me.optOutputMask)
        Me.optNotOutput.Name = "optNotOutput"
        Me.optNotOutput.Text = "出力しない"
        Me.optNotOutput.Location = New Point(264, 4)
        Me.optNotOutput.Size = New Size(126, 20)
        Me.optNotOutput.Checked = True
        Me.pnlMyNumber.Controls.Add(Me.optNotOutput)
        Me.pnlMyNumber.Visible = False
        Me.Controls.Add(Me.pnlMyNumber)
        '
        'frmFwkPrintShijiBase
        '
        Me.ClientSize = New Size(1016, 696)
        Me.Name = "frmFwkPrintShijiBase"
        Me.Controls.Add(Me.JalnorexGroupBox1)
        Me.Controls.Add(Me.btnAllSelect)
        Me.Controls.Add(Me.btnAllClear)
        Me.Controls.Add(Me.JalnorexPanel2)
        Me.Controls.Add(Me.JalnorexStatusBar1)
        Me.Controls.Add(Me.uclFunction)
        Me.Controls.Add(Me.uclHeader)
        Me.ResumeLayout(False)
    End Sub

End Class
