' Fills a payslip report form through the report engine passed into OutputEdit, one data row at a
' time. OutputEdit merges the incoming tables into m_PrintData and picks the detailed or
' simplified form from the customisation info. Then, for one of three print types, it opens forms,
' chooses layers, sets positions and calls a per-type writer. The writers delegate to setAPart and
' setBPart, which copy row columns into named report fields, while small edit helpers turn
' amounts, months and payment dates into display strings. bFlag, m_KinshuPrintFlg and
' m_PrintColorFlg are set in OutputEdit and must be current before the writers read them.
#Region "Importクラス"
Imports System.Text
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Nky.Data

#End Region

''' <summary>
''' 給与明細書(Output)クラス
''' </summary>
<ClassVersionAttribute("10.1.1")> _
Public Class NkyKyuyoMeisaiEdit
    Inherits EditBase

#Region "定数宣言"
    Private Const CLASSNAME As String = "NkyKyuyoMeisaiEdit"
    ''' <summary>詳細帳票名</summary>
    Private Const FORMNAME_SHOSAI As String = "NkyKyuyoMeisai"
    ''' <summary>簡易帳票名</summary>
    Private Const FORMNAME_KANI As String = "NkyKyuyoMeisaiKani"
    ''' <summary>文字列 コンマ</summary>
    Private Const STR_CONMA As String = ","
    ''' <summary>文字列 円</summary>
    Private Const STR_EN As String = "円"
    ''' <summary>文字列 様</summary>
    Private Const STR_SAMA As String = "様"
    ''' <summary>文字列 ゼロ</summary>
    Private Const STR_ZERO As String = "0"
    ''' <summary>文字列 年</summary>
    Private Const STR_NEN As String = "年"
    ''' <summary>文字列 月</summary>
    Private Const STR_GETU As String = "月"
    ''' <summary>文字列 日</summary>
    Private Const STR_BI As String = "日"
    ''' <summary>文字列 ヶ月分</summary>
    Private Const STR_GETUBUN As String = "月分"
    ''' <summary>文字列 括弧左</summary>
    Private Const STR_KAKO_LEFT As String = "("
    ''' <summary>文字列 括弧右</summary>
    Private Const STR_KAKO_RIGHT As String = ")"
    ''' <summary>文字列 支給</summary>
    Private Const STR_SHIKYUU As String = "支給"
    ''' <summary>文字列 半角スペース</summary>
    Private Const STR_SPACE As String = " "
    ''' <summary>文字列 全角スペース</summary>
    Private Const STR_SPACE_ZENKAKU As String = "　"
    ''' <summary>帳票タイトル_TITLE</summary>
    Private Const TITLE As String = "給与明細書"
    ''' <summary>帳票タイトル_TITLE_BAK</summary>
    Private Const TITLE_BAK As String = "給与明細書（控）"
#End Region

#Region "宣言部"
    ''' <summary>
    ''' Working copy of the print data. OutputEdit merges the incoming tables into it, and every
    ''' writer reads rows from Tables(0). OutputEdit disposes it once all rows have been written.
    ''' </summary>
    Private m_PrintData As DataSet = New DataSet

    ''' <summary>企業独自情報</summary>
    Private m_CustInfo As NkyKyuyoMeisaiOutputCustomInfo

    ''' <summary>1ページに収まりきらないフラグ</summary>
    Private m_MoreThanOneFlg As Boolean = False

    ''' <summary>
    ''' 勤修給帳票を印刷するかどうか　true:印刷する/false:印刷しない
    ''' </summary>
    Private m_KinshuPrintFlg As Boolean = False

    ''' <summary>帳票カラーフラグ</summary>
    Private m_PrintColorFlg As Boolean = False

    Private newPageFlag As Boolean = False
    Private recount As Integer = 0
    ''' <summary>
    ''' Half-sheet selector for the Type A (no copy) layout. A value of 1 means the current row
    ''' opened a fresh form and is written to the A area; 0 means the row shares the previous row's
    ''' form and is written to the B area. Both the layer choice and TypeANashiOutput branch on it,
    ''' so it must be set before either runs.
    ''' </summary>
    Private bFlag As Integer = 0
    ''' <summary>
    ''' Chosen once per OutputEdit call and reused for every FormOpen in the loops below.
    ''' </summary>
    Private formName As String

#End Region

#Region "メソッド"

    ''' <summary>
    ''' データ編集
    ''' </summary>
    ''' <param name="Report">帳票エンジン</param>
    ''' <param name="info">OutputInfo</param>
    ''' <remarks>
    ''' 　データの編集を行います。
    ''' </remarks>
    Public Overrides Sub OutputEdit(ByVal Report As EngineBase, ByVal info As OutputInfoItem)

        ' Merging into the still-empty DataSet makes PrintDataTbl its first table, and all row
        ' access below uses Tables(0), so this merge must stay first.
        m_PrintData.Merge(info.Data.Tables("PrintDataTbl"))
        m_PrintData.Merge(info.Data.Tables("M_NkyKinshu"))

        ' CType throws InvalidCastException if info.Customize holds another type; every branch
        ' below takes its settings from m_CustInfo.
        m_CustInfo = CType(info.Customize, NkyKyuyoMeisaiOutputCustomInfo)

        Dim sbLayerName As StringBuilder = New StringBuilder
        ' Read once per call. It picks both the (COLOR) layer names and which set of field names
        ' setAPart and setBPart write to: suffixes 6 and 4 for colour, 1 and 2 for monochrome.
        m_PrintColorFlg = ReportCommonInfo.Instance.Color

        '帳票フォームと帳票フォーム印字順の指定（詳細用・簡易用）
        If m_CustInfo.KaniYoshikiKbnChohyo.Equals("0") Then
            formName = FORMNAME_SHOSAI
        Else
            formName = FORMNAME_KANI
        End If

        ' Tracks whether FormOpen has succeeded for the current form, so FormClose is only called
        ' on a form that was actually opened.
        Dim isOpen As Boolean
        '--------------------------------------------------------------------------
        '　帳票種類ごとの処理
        '--------------------------------------------------------------------------
        Dim i As Integer
        ' Only these three literal print types produce output. Any other value falls through the
        ' Select, and nothing is printed before m_PrintData is disposed.
        Select Case m_CustInfo.InsatuSyurui
            Case "タイプＡ（控無）"
                isOpen = False
                ' The first form is opened before the loop with bFlag already 1, so row 0 always
                ' goes into the A area of that form.
                Report.FormOpen(formName, True)
                isOpen = True
                bFlag = 1
                ' Rows are paired two per form. With three rows and IchimaiHitori false, row 0
                ' fills the A area of form 1 and row 1 flips bFlag to 0 and fills the B area of
                ' the same form. Row 2 then sees bFlag 0, closes form 1 and opens form 2 for its A
                ' area. With IchimaiHitori true, every row after the first opens a new form and
                ' bFlag stays 1, so only A areas are filled.
                For i = 0 To m_PrintData.Tables(0).Rows.Count() - 1
                    ' Recomputed for every row before layers are chosen. It is true only when
                    ' KinsyuhyouInsatu is "する" and this row's ShiharaiKbn is "2". setAPart and
                    ' setBPart read it to decide whether the Kinsyu and Maisuu fields are written.
                    m_KinshuPrintFlg = "する".Equals(m_CustInfo.KinsyuhyouInsatu) AndAlso "2".Equals(Nullreplace.NStr(m_PrintData.Tables(0).Rows(i)("ShiharaiKbn")))
                    If i > 0 Then
                        ' Row 0 never reaches this check. A later row needs a new form when the
                        ' previous row filled the B area (bFlag 0) or when each person must get a
                        ' sheet of their own.
                        If bFlag = 0 OrElse m_CustInfo.IchimaiHitori Then
                            If isOpen Then Report.FormClose()
                            isOpen = False
                            Report.FormOpen(formName, True)
                            isOpen = True
                            bFlag = 1
                        Else
                            ' The second row of a pair stays on the open form and switches to the
                            ' B area.
                            bFlag = 0
                        End If
                    End If

                    ' A fresh builder for each row, so layer names never carry over from the
                    ' previous row.
                    sbLayerName = New System.Text.StringBuilder

                    'カラー印刷の場合の指定
                    If m_PrintColorFlg Then
                        ' In this layout the TYPEA layers go with the A-area row and the COMMON
                        ' layers with the B-area row. The Kinshu layers are added only when
                        ' m_KinshuPrintFlg is true for that row.
                        If bFlag = 1 Then
                            sbLayerName.Append("DATATYPEA(COLOR),LABELTYPEA(COLOR),WAKUTYPEA(COLOR)")
                            If m_KinshuPrintFlg And bFlag = 1 Then
                                sbLayerName.Append(",DATAKINSHUTYPEA(COLOR),LABELKINSHUTYPEA(COLOR),WAKUKINSHUTYPEA(COLOR)")
                            End If
                        ElseIf bFlag = 0 Then
                            ' This string starts with a comma and lists only the COMMON layers, so
                            ' the B-area row on a shared form names just these layers in its own
                            ' LayerSet call.
                            sbLayerName.Append(",DATACOMMON(COLOR),LABELCOMMON(COLOR),WAKUCOMMON(COLOR)")
                            If m_KinshuPrintFlg Then
                                sbLayerName.Append(",LABELKINSHUCOMMON(COLOR),DATAKINSHUCOMMON(COLOR),WAKUKINSHUCOMMON(COLOR)")
                            End If
                        End If
                    Else
                        'モノクロ印刷の場合の指定
                        If bFlag = 1 Then
                            ' The monochrome names mirror the colour ones without the (COLOR)
                            ' suffix, with the same A-area and B-area split.
                            sbLayerName.Append("DATATYPEA,LABELTYPEA,WAKUTYPEA")
                            If m_KinshuPrintFlg And bFlag = 1 Then
                                sbLayerName.Append(",DATAKINSHUTYPEA,LABELKINSHUTYPEA,WAKUKINSHUTYPEA")
                            End If
                        ElseIf bFlag = 0 Then
                            sbLayerName.Append(",DATACOMMON,LABELCOMMON,WAKUCOMMON")
                            If m_KinshuPrintFlg Then
                                sbLayerName.Append(",LABELKINSHUCOMMON,DATAKINSHUCOMMON,WAKUKINSHUCOMMON")
                            End If
                        End If
                    End If
                    newPageFlag = m_KinshuPrintFlg

                    ' Called once per row, after the form is open and before any field is written.
                    Report.LayerSet(sbLayerName.ToString())

                    'フォームの印字位置指定
                    PositionSetting(Report, info)

                    '帳票の印字
                    TypeANashiOutput(Report, i)

                Next

                ' Closes the form the last row left open. With zero rows this closes the form
                ' opened before the loop, which then holds no data.
                If isOpen Then Report.FormClose()

            Case "タイプＡ"
                ' Type A: each row gets its own form, and TypeAOutput fills both the A and B areas
                ' from that same row.
                For i = 0 To m_PrintData.Tables(0).Rows.Count() - 1
                    Try
                        ' isOpen is reset before FormOpen, so if FormOpen throws, the Finally
                        ' block does not close a form that never opened.
                        isOpen = False
                        Report.FormOpen(formName, True)
                        isOpen = True
                        ' Recomputed per row, after the form opens and before the layer list is
                        ' built from it.
                        m_KinshuPrintFlg = "する".Equals(m_CustInfo.KinsyuhyouInsatu) AndAlso "2".Equals(Nullreplace.NStr(m_PrintData.Tables(0).Rows(i)("ShiharaiKbn")))

                        sbLayerName = New System.Text.StringBuilder

                        'カラー印刷の場合の指定
                        If m_PrintColorFlg Then
                            ' The TYPEA and COMMON layers are listed together because both areas
                            ' of this form are filled from the same row.
                            sbLayerName.Append("DATATYPEA(COLOR),LABELTYPEA(COLOR),WAKUTYPEA(COLOR)")
                            sbLayerName.Append(",DATACOMMON(COLOR),LABELCOMMON(COLOR),WAKUCOMMON(COLOR)")
                            If m_KinshuPrintFlg Then
                                sbLayerName.Append(",DATAKINSHUTYPEA(COLOR),LABELKINSHUTYPEA(COLOR),WAKUKINSHUTYPEA(COLOR)")
                                sbLayerName.Append(",LABELKINSHUCOMMON(COLOR),DATAKINSHUCOMMON(COLOR),WAKUKINSHUCOMMON(COLOR)")
                            End If

                        Else
                            'モノクロ印刷の場合の指定
                            sbLayerName.Append("DATATYPEA,LABELTYPEA,WAKUTYPEA,DATACOMMON,LABELCOMMON,WAKUCOMMON")
                            ' The monochrome list names the same layer groups as the colour
                            ' branch, without the (COLOR) suffix.
                            If m_KinshuPrintFlg Then
                                sbLayerName.Append(",DATAKINSHUTYPEA,LABELKINSHUTYPEA,WAKUKINSHUTYPEA")
                                sbLayerName.Append(",LABELKINSHUCOMMON,DATAKINSHUCOMMON,WAKUKINSHUCOMMON")
                            End If
                        End If

                        Report.LayerSet(sbLayerName.ToString())

                        'フォームの印字位置指定
                        PositionSetting(Report, info)

                        '帳票の印字
                        TypeAOutput(Report, i)
                    Finally
                        ' Runs even when writing a field throws, so each row's form is closed
                        ' before the next FormOpen or before the exception leaves OutputEdit.
                        If isOpen Then Report.FormClose()
                    End Try

                Next

            Case "タイプＢ"
                ' Type B: one form per row, written by TypeBOutput. The TYPEB label, data and
                ' frame layers are combined with the COMMON ones.
                For i = 0 To m_PrintData.Tables(0).Rows.Count() - 1
                    Try
                        isOpen = False
                        Report.FormOpen(formName, True)
                        isOpen = True
                        m_KinshuPrintFlg = "する".Equals(m_CustInfo.KinsyuhyouInsatu) AndAlso "2".Equals(Nullreplace.NStr(m_PrintData.Tables(0).Rows(i)("ShiharaiKbn")))

                        sbLayerName = New System.Text.StringBuilder

                        'カラー印刷の場合の指定
                        If m_PrintColorFlg Then
                            sbLayerName.Append("LABELTYPEB(COLOR),DATATYPEB(COLOR),WAKUTYPEB(COLOR)")
                            sbLayerName.Append(",DATACOMMON(COLOR),LABELCOMMON(COLOR),WAKUCOMMON(COLOR)")
                            ' Type B adds only the COMMON Kinshu layers; no TYPEB Kinshu layer is
                            ' named.
                            If m_KinshuPrintFlg Then
                                sbLayerName.Append(",LABELKINSHUCOMMON(COLOR),DATAKINSHUCOMMON(COLOR),WAKUKINSHUCOMMON(COLOR)")
                            End If

                        Else
                            'モノクロ印刷の場合の指定
                            sbLayerName.Append("LABELTYPEB,DATATYPEB,WAKUTYPEB,DATACOMMON,LABELCOMMON,WAKUCOMMON")
                            If m_KinshuPrintFlg Then
                                sbLayerName.Append(",LABELKINSHUCOMMON,DATAKINSHUCOMMON,WAKUKINSHUCOMMON")
                            End If
                        End If

                        ' As in the other cases, the layers are set before positions and fields.
                        Report.LayerSet(sbLayerName.ToString())


                        'フォームの印字位置指定
                        PositionSetting(Report, info)

                        '帳票の印字
                        TypeBOutput(Report, i)
                    Finally
                        ' Same close-on-exit rule as in the Type A loop.
                        If isOpen Then Report.FormClose()
                    End Try
                Next

        End Select
        ' Disposes the merged DataSet after every row has been written; the field keeps referring
        ' to the disposed object.
        m_PrintData.Dispose()
    End Sub

    ''' <summary>
    ''' タイプＡ（控無）時の編集処理
    ''' </summary>
    ''' <param name="Report">帳票エンジン</param>
    ''' <param name="i">該当行インデックス</param>
    ''' <remarks>
    ''' 　タイプＡ（控無）時の編集を行います。
    ''' </remarks>
    Private Sub TypeANashiOutput(ByVal Report As EngineBase, ByVal i As Integer)
        '帳票印字
        If bFlag = 1 Then
            ' bFlag 1 means this row opened the form, so only the A area is written.
            setAPart(Report, i)
        End If

        ' When only the A area is written, two labels and the B-area comment boxes are hidden.
        ' CommentBox2 belongs to the monochrome B area and CommentBox4 to the colour one, so a
        ' sheet whose B half stays empty shows no comment frame there. If a second row arrives on
        ' the same form, setBPart sets its comment box visibility again.
        If bFlag = 0 Then
            setBPart(Report, i)
        Else
            Report.Visible("Label130", False)
            Report.Visible("Label161", False)
            Report.Visible("CommentBox2", False)
            Report.Visible("CommentBox4", False)
        End If
    End Sub

    ''' <summary>
    ''' タイプＡの場合の編集処理
    ''' </summary>
    ''' <param name="Report">帳票エンジン</param>
    ''' <param name="i">該当行インデックス</param>
    ''' <remarks>
    ''' 　タイプＡの編集を行います。
    ''' </remarks>
    Private Sub TypeAOutput(ByVal Report As EngineBase, ByVal i As Integer)

        '帳票印字
        setAPart(Report, i)

        ' The B area is filled from the same row i, so each Type A form carries two copies of one
        ' row's data.
        setBPart(Report, i)

        ' Shows the copy-title object: TitleKo1 on the colour form, TitleKo on the monochrome
        ' form.
        If m_PrintColorFlg Then
            Report.Visible("TitleKo1", True)
        Else
            Report.Visible("TitleKo", True)
        End If
    End Sub

    ''' <summary>
    ''' タイプＢ場合の編集処理
    ''' </summary>
    ''' <param name="Report">帳票エンジン</param>
    ''' <param name="i">該当行インデックス</param>
    ''' <remarks>
    ''' 　タイプＢの編集を行います。
    ''' </remarks>
    Private Sub TypeBOutput(ByVal Report As EngineBase, ByVal i As Integer)

        '帳票印字
        If m_PrintColorFlg Then
            ' Colour Type B writes its header fields with suffix 5; the monochrome branch writes
            ' the same columns to suffix 3 fields.
            Report.Text("BukaID5", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaCode")))
            Report.Text("BukaMeisyou5", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaName")))
            Report.Text("Yakushoku5", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
            Report.Text("SyainID5", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainCode")))
            Report.Text("SyainMeisyou5", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")) & If(m_CustInfo.KeishoInsatu.Equals("する"), STR_SPACE_ZENKAKU & STR_SAMA, String.Empty))

            ' editSikyuuGetu turns the month column into an era year-and-month label.
            ' editShikyuuYMD returns Nothing for DBNull, and that result goes through
            ' NullReplace.NStr before being written.
            Report.Text("SikyuuGetu5", editSikyuuGetu(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Tsuki"))))
            Report.Text("SikyuuBi5", NullReplace.NStr(editShikyuuYMD(m_PrintData.Tables(0).Rows(i)("Shikyubi"))))
            'コメント
            If Not String.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("OutputStyleValue")).TrimEnd()) Then
                Report.Text("Komento3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("OutputStyleValue")))
                If Not m_PrintData.Tables(0).Rows(i)("Comment") Is Nothing Then
                    Report.Text("Komento4", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")))
                End If
            Else
                If Not String.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")).TrimEnd()) Then
                    Report.Text("Komento3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")))
                End If
            End If

            Report.Text("Kaisyamei5", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("CompanyName")))

            ' After the Type B header, the B area is filled from the same row.
            setBPart(Report, i)

        Else
            ' Monochrome counterpart of the colour header, with the same comment rule applied to
            ' Komento1 and Komento2.
            Report.Text("BukaID3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaCode")))
            Report.Text("BukaMeisyou3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaName")))
            Report.Text("Yakushoku3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
            Report.Text("SyainID3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainCode")))
            Report.Text("SyainMeisyou3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")) & If(m_CustInfo.KeishoInsatu.Equals("する"), STR_SPACE_ZENKAKU & STR_SAMA, String.Empty))

            Report.Text("SikyuuGetu3", editSikyuuGetu(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Tsuki"))))
            Report.Text("SikyuuBi3", NullReplace.NStr(editShikyuuYMD(m_PrintData.Tables(0).Rows(i)("Shikyubi"))))
            'コメント
            If Not String.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("OutputStyleValue")).TrimEnd()) Then
                Report.Text("Komento1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("OutputStyleValue")))
                If Not m_PrintData.Tables(0).Rows(i)("Comment") Is Nothing Then
                    Report.Text("Komento2", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")))
                End If
            Else
                If Not String.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")).TrimEnd()) Then
                    Report.Text("Komento1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")))
                End If
            End If

            Report.Text("Kaisyamei3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("CompanyName")))

            setBPart(Report, i)
        End If

    End Sub

    ''' <summary>
    ''' Aエリア部項目設定
    ''' </summary>
    ''' <param name="Report">帳票エンジン</param>
    ''' <param name="i">該当行インデックス</param>
    ''' <remarks>
    ''' 　Aエリアの項目設定を行います。
    ''' </remarks>
    Private Sub setAPart(ByVal Report As EngineBase, ByVal i As Integer)
        ' Two parallel layouts read the same row columns. Colour writes A-area fields whose item
        ' numbering is shifted upward, for example KintaiTankaKoumokumei1-37 to 1-72. Monochrome
        ' writes the unshifted fields, for example 1-1 to 1-36.
        If m_PrintColorFlg Then
            Report.Text("Kaisyamei6", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("CompanyName")))
            Report.Text("SikyuuGetu6", editSikyuuGetu(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Tsuki"))))
            Report.Text("SikyuuBi6", NullReplace.NStr(editShikyuuYMD(m_PrintData.Tables(0).Rows(i)("Shikyubi"))))
            Report.Text("BukaID6", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaCode")))
            Report.Text("BukaMeisyou6", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaName")))

            ' With BukaNameInsatu "する" the three Atena objects are shown and the two Atena2
            ' objects hidden; any other value does the reverse. Exactly one of the two blocks is
            ' visible.
            If m_CustInfo.BukaNameInsatu.Equals("する") Then
                Report.Visible("AtenaBox6", True)
                Report.Visible("AtenaTate6", True)
                Report.Visible("AtenaYoko6", True)

                Report.Visible("Atena2Box6", False)
                Report.Visible("Atena2Tate6", False)
            Else
                Report.Visible("AtenaBox6", False)
                Report.Visible("AtenaTate6", False)
                Report.Visible("AtenaYoko6", False)

                Report.Visible("Atena2Box6", True)
                Report.Visible("Atena2Tate6", True)
            End If
            ' The row's FuyosuChoseiKbn, through NullReplace.NBool, becomes this marker's
            ' visibility.
            Report.Visible("FuyosuChoseiKbn4A", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))

            '個人毎にコメント印字する設定の場合
            If m_CustInfo.KojinComment AndAlso Not NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")).Trim().Equals(String.Empty) Then
                Report.Visible("CommentBox3", True)
                ' The comment is split over two fields. MidB2 takes 50 from position 1 for the
                ' first line, and the second line takes the rest starting at the NextByte that
                ' first call reports, so the split point comes from MidB2 rather than from a fixed
                ' character count.
                Dim midb2result As Strings.MidB2Result = Strings.MidB2(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")), 1, 50)
                Report.Text("PersonalComment3-1", midb2result.Value)
                Report.Text("PersonalComment3-2", Strings.MidB2(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")), midb2result.NextByte).Value)
            Else
                Report.Visible("CommentBox3", False)
            End If

            Report.Text("SyainID6", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainCode")))

            ' LenB counts Shift_JIS bytes: a full-width character counts 2 and a half-width ASCII
            ' character 1. Names up to 14 bytes, such as 7 full-width characters, use the normal
            ' fields. A name of 8 full-width characters is 16 bytes and goes to the "-1" fields
            ' instead, and the title field follows the same choice.
            If LenB(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName"))) <= 14 Then
                Report.Text("Yakushoku6", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
                Report.Text("SyainMeisyou6", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")))

            Else
                Report.Text("Yakushoku6-1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
                Report.Text("SyainMeisyou6-1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")))
            End If

            '勤怠単価
            Dim k As Integer
            ' k runs from 37 to 72, and k - 36 maps each field onto data columns 1 to 36. For k =
            ' 37, KintaiTankaKoumokumei1-37 receives KintaiTankaKoumokuDisplayName1.
            For k = 37 To 72
                Report.Text("KintaiTankaKoumokumei1-" & k, NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuDisplayName" & k - 36)))

                ' The value is written only when the item name is non-empty, so an unused slot
                ' leaves its value field untouched instead of showing 0.00.
                If Not String.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuDisplayName" & k - 36))) Then
                    Report.Text("KintaiTankaSetteiti1-" & k, editKintaiMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuSetteichi" & k - 36))))
                End If
            Next

            '支給
            Dim s As Integer
            Dim shikyu_kotei As String
            ' s - 23 maps fields 24 to 46 onto payment columns 1 to 23; as above, the amount is
            ' written only for a named item.
            For s = 24 To 46
                shikyu_kotei = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & s - 23))
                Report.Text("SikyuuKoumokumei1-" & s, shikyu_kotei)

                If Not String.Empty.Equals(shikyu_kotei) Then
                    Report.Text("SikyuuSetteiti1-" & s, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShikyuKoumokuSetteichi" & s - 23))))
                End If
            Next

            ' Totals here go through EditMoneyWithouEn and carry no 円. The reduction and
            ' cumulative amounts further down use editMoney and end in 円.
            Report.Text("SouSikyuugaku4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TotalShikyu"))))

            '控除項目
            Dim a As Integer
            Dim kouzyo As String
            ' a - 8 maps fields 9 to 16 onto fixed deduction columns 1 to 8.
            For a = 9 To 16
                kouzyo = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & a - 8))
                Report.Text("KouzyoKoumokumeiKotei1-" & a, kouzyo)
                If Not String.Empty.Equals(kouzyo) Then
                    Report.Text("KouzyoKoumokutiKotei1-" & a, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuSetteichi" & a - 8))))
                End If

            Next

            Report.Text("HouteiKouzyoKei4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShahoKei"))))

            ' An empty Fuyosu prints as "0人". Otherwise "人" is appended before formatting;
            ' EditMoneyWithouEn strips it, formats the number and appends it again, so "12"
            ' becomes "12人".
            If string.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Fuyosu"))) Then
                Report.Text("HuyouNinzu4", EditMoneyWithouEn(NullReplace.NStr(STR_ZERO)) & "人")
            Else
                Report.Text("HuyouNinzu4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Fuyosu")) & "人"))
            End If

            ' The year of UserContext.Komonsaki.FromJigyoNendo picks which of two marker objects
            ' shows FuyosuChoseiKbn. Years up to 2019 use the original object and later years the
            ' Nky2020_ object; the other one is set hidden.
            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2019 Then
                Report.Visible("FuyosuChoseiKbn4", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
                Report.Visible("Nky2020_FuyosuChoseiKbn4", False)
            Else
                Report.Visible("FuyosuChoseiKbn4", False)
                Report.Visible("Nky2020_FuyosuChoseiKbn4", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
            End If

            Dim z As Integer
            Dim kouzyoZiyuu As String
            '控除項目（自由）
            For z = 21 To 40

                ' z - 20 maps fields 21 to 40 onto free deduction columns 1 to 20.
                kouzyoZiyuu = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuDisplayNameFree" & z - 20))
                Report.Text("KouzyoKoumokumeiZiyuu1-" & z, kouzyoZiyuu)

                If Not String.Empty.Equals(kouzyoZiyuu) Then
                    Report.Text("KouzyoKoumokutiZiyuu1-" & z, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuSetteichiFree" & z - 20))))
                End If
            Next

            Report.Text("KouzyoGoukeigaku4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoGokei"))))
            Report.Text("Tyouseigakua2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Chosei"))))
            Report.Text("KouzyoSoukeigaku4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoSokei"))))

            ' The two other item names are written unconditionally; each value only when its name
            ' is non-empty.
            Dim str_sonota1 As String = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuDisplayName1"))
            Report.Text("SonotaKoumokumei1-3", str_sonota1)
            Dim str_sonota2 As String = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuDisplayName2"))
            Report.Text("SonotaKoumokumei1-4", str_sonota2)

            If Not String.Empty.Equals(str_sonota1) Then
                Report.Text("SonotaKoumokuSetteiti1-3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuSetteichi1"))))
            End If
            If Not String.Empty.Equals(str_sonota2) Then
                Report.Text("SonotaKoumokuSetteiti1-4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuSetteichi2"))))
            End If

            Report.Text("KazeiSougaku4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KazeiTaisho"))))
            Report.Text("HiKazeiSougaku4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("HikazeiTaisho"))))
            Report.Text("Tuukinhi4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TrafficChargePerMonth"))))
            Report.Text("SasihikiSikyuugaku4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SAShihikiShikyu"))))

            ' Shown only when GetsujiGenzeiGaku is positive, so zero or a negative amount leaves
            ' these four fields untouched. The name prints in full-width parentheses and the
            ' balance label in half-width parentheses with 残: a name X gives "（X）" and "(X残)".
            If 0 < NullReplace.NInt(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiGaku")) Then
                Report.Text("GenzeigakuMeisyo4", "（" & NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "）")
                Report.Text("Genzeigaku4", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiGaku"))))
                Report.Text("GenzeizanMeisyo4", STR_KAKO_LEFT & NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "残" & STR_KAKO_RIGHT)
                Report.Text("Genzeizan4", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiZan"))))
            End If

            ' The cumulative payment name and amount are printed only for the exact value "する".
            If "する".Equals(m_CustInfo.RuikeigakuInsatu) Then
                Report.Text("RuikeiSikyuugakuMeisyo4", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TotalShikyuName")))
                Report.Text("RuikeiSikyuugaku4", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("NenTotalShikyu"))))
            End If

            ' Kinsyu amounts carry 円 through editMoney, while Maisuu counts use EditMoneyWithouEn.
            ' k - 10 maps fields 11 to 20 onto columns 1 to 10, and k is reused from the earlier
            ' loop.
            If m_KinshuPrintFlg Then
                For k = 11 To 20
                    Report.Text("Kinsyu1-" & k, editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Kinshu" & k - 10))))
                Next

                For k = 11 To 20
                    Report.Text("Maisuu1-" & k, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Maisuu" & k - 10))))
                Next
            End If

        Else
            ' Monochrome A area: suffix 1 fields and unshifted item numbers, reading the same
            ' columns as the colour branch.
            Report.Text("Kaisyamei1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("CompanyName")))
            Report.Text("SikyuuGetu1", editSikyuuGetu(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Tsuki"))))
            Report.Text("SikyuuBi1", NullReplace.NStr(editShikyuuYMD(m_PrintData.Tables(0).Rows(i)("Shikyubi"))))
            Report.Text("BukaID1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaCode")))
            Report.Text("BukaMeisyou1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaName")))

            If m_CustInfo.BukaNameInsatu.Equals("する") Then
                Report.Visible("AtenaBox1", True)
                Report.Visible("AtenaTate1", True)
                Report.Visible("AtenaYoko1", True)

                Report.Visible("Atena2Box1", False)
                Report.Visible("Atena2Tate1", False)
            Else
                Report.Visible("AtenaBox1", False)
                Report.Visible("AtenaTate1", False)
                Report.Visible("AtenaYoko1", False)

                Report.Visible("Atena2Box1", True)
                Report.Visible("Atena2Tate1", True)
            End If
            Report.Visible("FuyosuChoseiKbn1A", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))

            '個人毎にコメント印字する設定の場合
            If m_CustInfo.KojinComment AndAlso Not NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")).Trim().Equals(String.Empty) Then
                Report.Visible("CommentBox1", True)
                Dim midb2result As Strings.MidB2Result = Strings.MidB2(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")), 1, 50)
                Report.Text("PersonalComment1-1", midb2result.Value)
                Report.Text("PersonalComment1-2", Strings.MidB2(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")), midb2result.NextByte).Value)
            Else
                Report.Visible("CommentBox1", False)
            End If

            Report.Text("SyainID1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainCode")))

            ' DataRow lookup by column name ignores case when no two columns differ only by case,
            ' so "shainname" reads the same ShainName column as the colour branch.
            If LenB(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("shainname"))) <= 14 Then
                Report.Text("Yakushoku1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
                Report.Text("SyainMeisyou1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")))
            Else
                Report.Text("Yakushoku1-1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
                Report.Text("SyainMeisyou1-1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")))
            End If

            ' In the monochrome layout the loop index is used directly as both field number and
            ' column number.
            Dim j As Integer
            '勤怠単価
            For j = 1 To 36
                Report.Text("KintaiTankaKoumokumei1-" & j, NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuDisplayName" & j)))

                If Not String.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuDisplayName" & j))) Then
                    Report.Text("KintaiTankaSetteiti1-" & j, editKintaiMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuSetteichi" & j))))
                End If
            Next

            Dim s As Integer
            Dim shikyu_kotei As String
            '支給
            For s = 1 To 23
                shikyu_kotei = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & s))
                Report.Text("SikyuuKoumokumei1-" & s, shikyu_kotei)

                If Not String.Empty.Equals(shikyu_kotei) Then
                    Report.Text("SikyuuSetteiti1-" & s, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShikyuKoumokuSetteichi" & s))))
                End If
            Next

            Report.Text("SouSikyuugaku1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TotalShikyu"))))

            Dim a As Integer
            Dim kouzyo As String
            '控除項目
            For a = 1 To 8
                kouzyo = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & a))
                Report.Text("KouzyoKoumokumeiKotei1-" & a, kouzyo)

                If Not String.Empty.Equals(kouzyo) Then
                    Report.Text("KouzyoKoumokutiKotei1-" & a, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuSetteichi" & a))))
                End If
            Next

            Report.Text("HouteiKouzyoKei1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShahoKei"))))

            ' Same 人 handling as in the colour branch: an empty count prints "0人".
            If string.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Fuyosu"))) Then
                Report.Text("HuyouNinzu1", EditMoneyWithouEn(NullReplace.NStr(STR_ZERO)) & "人")
            Else
                Report.Text("HuyouNinzu1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Fuyosu")) & "人"))
            End If

            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2019 Then
                Report.Visible("FuyosuChoseiKbn1", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
                Report.Visible("Nky2020_FuyosuChoseiKbn1", False)
            Else
                Report.Visible("FuyosuChoseiKbn1", False)
                Report.Visible("Nky2020_FuyosuChoseiKbn1", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
            End If

            Dim z As Integer
            Dim kouzyoZiyuu As String
            '控除項目（自由）
            For z = 1 To 20
                kouzyoZiyuu = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuDisplayNameFree" & z))
                Report.Text("KouzyoKoumokumeiZiyuu1-" & z, kouzyoZiyuu)

                If Not String.Empty.Equals(kouzyoZiyuu) Then
                    Report.Text("KouzyoKoumokutiZiyuu1-" & z, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuSetteichiFree" & z))))
                End If
            Next

            Report.Text("KouzyoGoukeigaku1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoGokei"))))
            Report.Text("Tyouseigakua1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Chosei"))))
            Report.Text("KouzyoSoukeigaku1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoSokei"))))

            Dim str_sonota1 As String = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuDisplayName1"))
            Report.Text("SonotaKoumokumei1-1", str_sonota1)
            Dim str_sonota2 As String = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuDisplayName2"))
            Report.Text("SonotaKoumokumei1-2", str_sonota2)

            If Not String.Empty.Equals(str_sonota1) Then
                Report.Text("SonotaKoumokuSetteiti1-1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuSetteichi1"))))
            End If
            If Not String.Empty.Equals(str_sonota2) Then
                Report.Text("SonotaKoumokuSetteiti1-2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuSetteichi2"))))
            End If

            Report.Text("KazeiSougaku1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KazeiTaisho"))))
            Report.Text("HiKazeiSougaku1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("HikazeiTaisho"))))
            Report.Text("Tuukinhi1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TrafficChargePerMonth"))))
            Report.Text("SasihikiSikyuugaku1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SAShihikiShikyu"))))


            ' Same positive-amount rule as the colour branch for the reduction name, amount and
            ' balance.
            If 0 < NullReplace.NInt(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiGaku")) Then
                Report.Text("GenzeigakuMeisyo1", "（" & NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "）")
                Report.Text("Genzeigaku1", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiGaku"))))
                Report.Text("GenzeizanMeisyo1", STR_KAKO_LEFT & NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "残" & STR_KAKO_RIGHT)
                Report.Text("Genzeizan1", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiZan"))))
            End If
            If "する".Equals(m_CustInfo.RuikeigakuInsatu) Then
                Report.Text("RuikeiSikyuugakuMeisyo1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TotalShikyuName")))
                Report.Text("RuikeiSikyuugaku1", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("NenTotalShikyu"))))
            End If

            ' Monochrome maps fields 1 to 10 directly onto Kinshu and Maisuu columns 1 to 10.
            If m_KinshuPrintFlg Then
                For j = 1 To 10
                    Report.Text("Kinsyu1-" & j, editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Kinshu" & j))))
                Next
                For j = 1 To 10
                    Report.Text("Maisuu1-" & j, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Maisuu" & j))))
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' Bエリア部項目設定
    ''' </summary>
    ''' <param name="Report">帳票エンジン</param>
    ''' <param name="i">該当行インデックス</param>
    ''' <remarks>
    ''' 　Bエリアの項目設定を行います。
    ''' </remarks>
    Private Sub setBPart(ByVal Report As EngineBase, ByVal i As Integer)

        ' Mirror of setAPart for the lower area. Colour writes the suffix 4 and "2-" fields with
        ' the same shifted numbering (37–72, 24–46, 9–16, 21–40, 11–20); monochrome writes the
        ' suffix 2 and "2-" fields unshifted. It is called for Type A, for Type B and for the
        ' second row of a Type A (no copy) pair.
        If m_PrintColorFlg Then

            'カラーの場合
            Report.Text("Kaisyamei4", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("CompanyName")))
            Report.Text("SikyuuGetu4", editSikyuuGetu(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Tsuki"))))
            Report.Text("SikyuuBi4", NullReplace.NStr(editShikyuuYMD(m_PrintData.Tables(0).Rows(i)("Shikyubi"))))
            Report.Text("BukaID4", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaCode")))
            Report.Text("BukaMeisyou4", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaName")))

            If m_CustInfo.BukaNameInsatu.Equals("する") Then
                Report.Visible("AtenaBox4", True)
                Report.Visible("AtenaTate4", True)
                Report.Visible("AtenaYoko4", True)

                Report.Visible("Atena2Box4", False)
                Report.Visible("Atena2Tate4", False)
            Else
                Report.Visible("AtenaBox4", False)
                Report.Visible("AtenaTate4", False)
                Report.Visible("AtenaYoko4", False)

                Report.Visible("Atena2Box4", True)
                Report.Visible("Atena2Tate4", True)
            End If
            Report.Visible("FuyosuChoseiKbn3A", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))

            '個人毎にコメント印字する設定の場合
            If m_CustInfo.KojinComment AndAlso Not NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")).Trim().Equals(String.Empty) Then
                Report.Visible("CommentBox4", True)
                Dim midb2result As Strings.MidB2Result = Strings.MidB2(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")), 1, 50)
                Report.Text("PersonalComment4-1", midb2result.Value)
                Report.Text("PersonalComment4-2", Strings.MidB2(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")), midb2result.NextByte).Value)
            Else
                Report.Visible("CommentBox4", False)
            End If

            Report.Text("SyainID4", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainCode")))

            ' Same 14-byte Shift_JIS split as in setAPart, into the suffix 4 field pair.
            If LenB(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName"))) <= 14 Then
                Report.Text("Yakushoku4", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
                Report.Text("SyainMeisyou4", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")))

            Else
                Report.Text("Yakushoku4-1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
                Report.Text("SyainMeisyou4-1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")))
            End If

            '勤怠単価
            Dim k As Integer
            ' Same k - 36 mapping as setAPart, written to the "2-" field series.
            For k = 37 To 72
                Report.Text("KintaiTankaKoumokumei2-" & k, NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuDisplayName" & k - 36)))

                If Not String.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuDisplayName" & k - 36))) Then

                    Report.Text("KintaiTankaSetteiti2-" & k, editKintaiMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuSetteichi" & k - 36))))
                End If
            Next

            Dim s As Integer
            Dim shikyu_kotei As String
            '支給
            For s = 24 To 46
                shikyu_kotei = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & s - 23))
                Report.Text("SikyuuKoumokumei2-" & s, shikyu_kotei)

                If Not String.Empty.Equals(shikyu_kotei) Then
                    Report.Text("SikyuuSetteiti2-" & s, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShikyuKoumokuSetteichi" & s - 23))))
                End If
            Next

            Report.Text("SouSikyuugaku3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TotalShikyu"))))

            Dim a As Integer
            Dim kouzyo As String
            '控除項目
            For a = 9 To 16
                kouzyo = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & a - 8))
                Report.Text("KouzyoKoumokumeiKotei2-" & a, kouzyo)

                If Not String.Empty.Equals(kouzyo) Then
                    Report.Text("KouzyoKoumokutiKotei2-" & a, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuSetteichi" & a - 8))))
                End If
            Next

            Report.Text("HouteiKouzyoKei3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShahoKei"))))

            If string.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Fuyosu"))) Then
                Report.Text("HuyouNinzu3", EditMoneyWithouEn(NullReplace.NStr(STR_ZERO)) & "人")
            Else
                Report.Text("HuyouNinzu3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Fuyosu")) & "人"))
            End If

            ' Same year rule as setAPart for choosing which adjustment marker object is visible.
            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2019 Then
                Report.Visible("FuyosuChoseiKbn3", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
                Report.Visible("Nky2020_FuyosuChoseiKbn3", False)
            Else
                Report.Visible("FuyosuChoseiKbn3", False)
                Report.Visible("Nky2020_FuyosuChoseiKbn3", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
            End If

            Dim z As Integer
            Dim kouzyoZiyuu As String
            '控除項目（自由）
            For z = 21 To 40

                kouzyoZiyuu = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuDisplayNameFree" & z - 20))
                Report.Text("KouzyoKoumokumeiZiyuu2-" & z, kouzyoZiyuu)

                If Not String.Empty.Equals(kouzyoZiyuu) Then
                    Report.Text("KouzyoKoumokutiZiyuu2-" & z, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuSetteichiFree" & z - 20))))
                End If
            Next

            Report.Text("KouzyoGoukeigaku3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoGokei"))))
            Report.Text("Tyouseigaku3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Chosei"))))
            Report.Text("KouzyoSoukeigaku3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoSokei"))))

            Dim str_sonota1 As String = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuDisplayName1"))
            Report.Text("SonotaKoumokumei2-3", str_sonota1)
            Dim str_sonota2 As String = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuDisplayName2"))
            Report.Text("SonotaKoumokumei2-4", str_sonota2)

            If Not String.Empty.Equals(str_sonota1) Then
                Report.Text("SonotaKoumokuSetteiti2-3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuSetteichi1"))))
            End If
            If Not String.Empty.Equals(str_sonota2) Then
                Report.Text("SonotaKoumokuSetteiti2-4", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuSetteichi2"))))
            End If

            Report.Text("KazeiSougaku3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KazeiTaisho"))))
            Report.Text("HiKazeiSougaku3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("HikazeiTaisho"))))
            Report.Text("Tuukinhi3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TrafficChargePerMonth"))))
            Report.Text("SasihikiSikyuugaku3", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SAShihikiShikyu"))))

            If 0 < NullReplace.NInt(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiGaku")) Then
                Report.Text("GenzeigakuMeisyo3", "（" & NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "）")
                Report.Text("Genzeigaku3", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiGaku"))))
                Report.Text("GenzeizanMeisyo3", STR_KAKO_LEFT & NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "残" & STR_KAKO_RIGHT)
                Report.Text("Genzeizan3", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiZan"))))

            End If

            If "する".Equals(m_CustInfo.RuikeigakuInsatu) Then
                Report.Text("RuikeiSikyuugakuMeisyo3", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TotalShikyuName")))
                Report.Text("RuikeiSikyuugaku3", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("NenTotalShikyu"))))
            End If

            ' Kinshu values for the colour B area, shifted to fields 11 to 20 as in setAPart.
            If m_KinshuPrintFlg Then
                For k = 11 To 20
                    Report.Text("Kinsyu2-" & k, editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Kinshu" & k - 10))))
                Next

                For k = 11 To 20
                    Report.Text("Maisuu2-" & k, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Maisuu" & k - 10))))
                Next
            End If

        Else

            ' Monochrome B area, with suffix 2 fields and unshifted item numbers.
            Report.Text("Kaisyamei2", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("CompanyName")))
            Report.Text("SikyuuGetu2", editSikyuuGetu(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Tsuki"))))
            Report.Text("SikyuuBi2", NullReplace.NStr(editShikyuuYMD(m_PrintData.Tables(0).Rows(i)("Shikyubi"))))
            Report.Text("BukaID2", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaCode")))
            Report.Text("BukaMeisyou2", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("BukaName")))

            If m_CustInfo.BukaNameInsatu.Equals("する") Then
                Report.Visible("AtenaBox2", True)
                Report.Visible("AtenaTate2", True)
                Report.Visible("AtenaYoko2", True)

                Report.Visible("Atena2Box2", False)
                Report.Visible("Atena2Tate2", False)
            Else
                Report.Visible("AtenaBox2", False)
                Report.Visible("AtenaTate2", False)
                Report.Visible("AtenaYoko2", False)

                Report.Visible("Atena2Box2", True)
                Report.Visible("Atena2Tate2", True)
            End If
            Report.Visible("FuyosuChoseiKbn2A", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))

            '個人毎にコメント印字する設定の場合
            If m_CustInfo.KojinComment AndAlso Not NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")).Trim().Equals(String.Empty) Then
                Report.Visible("CommentBox2", True)
                Dim midb2result As Strings.MidB2Result = Strings.MidB2(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")), 1, 50)
                Report.Text("PersonalComment2-1", midb2result.Value)
                Report.Text("PersonalComment2-2", Strings.MidB2(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Comment")), midb2result.NextByte).Value)
            Else
                Report.Visible("CommentBox2", False)
            End If

            Report.Text("SyainID2", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainCode")))

            ' The lower-case name resolves to the ShainName column, as in setAPart.
            If LenB(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("shainname"))) <= 14 Then
                Report.Text("Yakushoku2", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
                Report.Text("SyainMeisyou2", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")))

            Else
                Report.Text("Yakushoku2-1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("YakushokuName")))
                Report.Text("SyainMeisyou2-1", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShainName")))
            End If

            Dim j As Integer
            '勤怠単価
            For j = 1 To 36
                Report.Text("KintaiTankaKoumokumei2-" & j, NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuDisplayName" & j)))

                If Not String.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuDisplayName" & j))) Then
                    Report.Text("KintaiTankaSetteiti2-" & j, editKintaiMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KintaiTankaKoumokuSetteichi" & j))))
                End If
            Next

            Dim s As Integer
            Dim shikyu_kotei As String
            '支給
            For s = 1 To 23
                shikyu_kotei = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShikyuKoumokuDisplayName" & s))
                Report.Text("SikyuuKoumokumei2-" & s, shikyu_kotei)

                If Not String.Empty.Equals(shikyu_kotei) Then
                    Report.Text("SikyuuSetteiti2-" & s, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShikyuKoumokuSetteichi" & s))))
                End If

            Next

            Report.Text("SouSikyuugaku2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TotalShikyu"))))

            Dim a As Integer
            Dim kouzyo As String
            '控除項目
            For a = 1 To 8
                kouzyo = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuDisplayName" & a))
                Report.Text("KouzyoKoumokumeiKotei2-" & a, kouzyo)

                If Not String.Empty.Equals(kouzyo) Then
                    Report.Text("KouzyoKoumokutiKotei2-" & a, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuSetteichi" & a))))
                End If

            Next

            Report.Text("HouteiKouzyoKei2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("ShahoKei"))))

            If string.Empty.Equals(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Fuyosu"))) Then
                Report.Text("HuyouNinzu2", EditMoneyWithouEn(NullReplace.NStr(STR_ZERO)) & "人")
            Else
                Report.Text("HuyouNinzu2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Fuyosu")) & "人"))
            End If

            If UserContext.Komonsaki.FromJigyoNendo.Year <= 2019 Then
                Report.Visible("FuyosuChoseiKbn2", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
                Report.Visible("Nky2020_FuyosuChoseiKbn2", False)
            Else
                Report.Visible("FuyosuChoseiKbn2", False)
                Report.Visible("Nky2020_FuyosuChoseiKbn2", NullReplace.NBool(m_PrintData.Tables(0).Rows(i)("FuyosuChoseiKbn")))
            End If

            Dim z As Integer
            Dim kouzyoZiyuu As String
            '控除項目（自由）
            For z = 1 To 20
                kouzyoZiyuu = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuDisplayNameFree" & z))
                Report.Text("KouzyoKoumokumeiZiyuu2-" & z, kouzyoZiyuu)

                If Not String.Empty.Equals(kouzyoZiyuu) Then
                    Report.Text("KouzyoKoumokutiZiyuu2-" & z, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoKoumokuSetteichiFree" & z))))
                End If
            Next

            Report.Text("KouzyoGoukeigaku2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoGokei"))))
            Report.Text("Tyouseigaku2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Chosei"))))
            Report.Text("KouzyoSoukeigaku2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KojoSokei"))))

            Dim str_sonota1 As String = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuDisplayName1"))
            Report.Text("SonotaKoumokumei2-1", str_sonota1)
            Dim str_sonota2 As String = NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuDisplayName2"))
            Report.Text("SonotaKoumokumei2-2", str_sonota2)

            If Not String.Empty.Equals(str_sonota1) Then
                Report.Text("SonotaKoumokuSetteiti2-1", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuSetteichi1"))))
            End If
            If Not String.Empty.Equals(str_sonota2) Then
                Report.Text("SonotaKoumokuSetteiti2-2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SonotaKoumokuSetteichi2"))))
            End If

            Report.Text("KazeiSougaku2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("KazeiTaisho"))))
            Report.Text("HiKazeiSougaku2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("HikazeiTaisho"))))
            Report.Text("Tuukinhi2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TrafficChargePerMonth"))))
            Report.Text("SasihikiSikyuugaku2", EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("SAShihikiShikyu"))))

            If 0 < NullReplace.NInt(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiGaku")) Then
                Report.Text("GenzeigakuMeisyo2", "（" & NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "）")
                Report.Text("Genzeigaku2", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiGaku"))))
                Report.Text("GenzeizanMeisyo2", STR_KAKO_LEFT & NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TeigakuGenzeiOutputName")) & "残" & STR_KAKO_RIGHT)
                Report.Text("Genzeizan2", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("GetsujiGenzeiZan"))))
            End If

            If "する".Equals(m_CustInfo.RuikeigakuInsatu) Then
                Report.Text("RuikeiSikyuugakuMeisyo2", NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("TotalShikyuName")))
                Report.Text("RuikeiSikyuugaku2", editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("NenTotalShikyu"))))
            End If

            ' Same Kinshu mapping as the monochrome A area, into the "2-" series.
            If m_KinshuPrintFlg Then
                For j = 1 To 10
                    Report.Text("Kinsyu2-" & j, editMoney(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Kinshu" & j))))
                Next

                For j = 1 To 10
                    Report.Text("Maisuu2-" & j, EditMoneyWithouEn(NullReplace.NStr(m_PrintData.Tables(0).Rows(i)("Maisuu" & j))))
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' 金額1行入力
    ''' </summary>
    ''' <param name="money">金額</param>
    ''' <returns>入力値</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function editMoney(ByVal money As String) As String
        ' Nothing, empty or all-whitespace input gives an empty string, so an unset amount prints
        ' nothing.
        If money Is Nothing OrElse Nullreplace.NStr(money).Trim.Length = 0 Then
            Return String.Empty
        Else
            ' Thousands separators plus 円: 50000 gives "50,000円", and 0 gives "0円" because the
            ' last placeholder is 0.
            Return Format(Nullreplace.NDec(money), "##,###,##0") & STR_EN
        End If
    End Function

    ''' <summary>
    ''' 金額1行入力(円なし)
    ''' </summary>
    ''' <param name="money">金額</param>
    ''' <returns>入力値</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function EditMoneyWithouEn(ByVal money As String) As String
        ' Nothing in gives Nothing out, unlike editMoney, which returns an empty string.
        If money Is Nothing Then
            Return Nothing
        Else
            ' Empty input, or input that is only trailing whitespace, gives an empty string.
            If 0 = money.TrimEnd().Length Then
                Return String.Empty
            Else
                ' Only the part before the first 人 is formatted before 人 is appended again, so
                ' "1500人" becomes "1,500人" and any text after the 人 is dropped.
                Dim index As Integer = money.IndexOf("人"c)
                If index <> -1 Then
                    money = money.Substring(0, index)
                    Return Format(Nullreplace.NDec(money), "##,###,##0") & "人"
                Else
                    ' Without 人 the result is a plain separated number, so 1234567 becomes
                    ' "1,234,567".
                    Return Format(Nullreplace.NDec(money), "##,###,##0")
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' 支給月編集
    ''' </summary>
    ''' <param name="month">支給月</param>
    ''' <returns>支給月出力編集値</returns>
    ''' <remarks>
    ''' 　支給月出力編集処理を行います。
    ''' </remarks>
    Private Function editSikyuuGetu(ByVal month As String) As String
        Dim sikyuu_gengou As String
        Dim output_gengou As String
        Dim sikyuu_nen As String
        Dim du As DateUtil = New DateUtil
        Dim sikyuu_ym As DateTime

        sikyuu_gengou = String.Empty
        ' The year comes from m_CustInfo.FromJigyoNendo rather than from the row, so every month
        ' is placed in that one year. A month outside 1 to 12 makes the DateTime constructor throw
        ' ArgumentOutOfRangeException.
        Dim sikyuu_tuki As DateTime = New DateTime(m_CustInfo.FromJigyoNendo.Year, NullReplace.NInt(month), 1)
        sikyuu_ym = sikyuu_tuki
        ' KyuyoShiharaiKbn "0" or empty keeps the month, and so does any other unlisted value.
        ' Only "1" moves it back one month, so with year 2021 and month "1" the label is built
        ' from December 2020.
        If "0".Equals(m_CustInfo.KyuyoShiharaiKbn) OrElse String.Empty.Equals(m_CustInfo.KyuyoShiharaiKbn) Then
            sikyuu_ym = sikyuu_tuki
        ElseIf "1".Equals(m_CustInfo.KyuyoShiharaiKbn) Then
            sikyuu_ym = sikyuu_tuki.AddMonths(-1)
        End If

        Dim wareki As JapaneseEra = du.ToJapaneseEra(sikyuu_ym)
        sikyuu_gengou = wareki.Era
        ' The first year of an era prints as 元 instead of 1. Other years are right-aligned in two
        ' characters, so year 5 becomes " 5".
        If 1 = wareki.Year Then
            sikyuu_nen = "元"
        Else
            sikyuu_nen = String.Format("{0, 2}", wareki.Year)
        End If
        ' The result is the era, the year, 年, a two-character month, then 月分. Year 3 and month 4
        ' give the era followed by " 3年 4月分".
        output_gengou = sikyuu_gengou & sikyuu_nen & STR_NEN & String.Format("{0, 2}", wareki.Month) & STR_GETUBUN
        Return output_gengou

    End Function

    ''' <summary>
    ''' 支給日編集
    ''' </summary>
    ''' <param name="shikyuuYMD">支給日</param>
    ''' <returns>支給日出力編集値</returns>
    ''' <remarks>
    ''' 　支給日出力編集処理を行います。
    ''' </remarks>
    Private Function editShikyuuYMD(ByVal shikyuuYMD As Object) As Object
        ' DBNull gives Nothing, which the callers pass through NullReplace.NStr before writing.
        If shikyuuYMD Is DBNull.Value Then
            Return Nothing
        End If
        Dim sikyuu_gengou As String
        Dim output_gengou As String
        Dim sikyuu_nen As String
        Dim du As DateUtil = New DateUtil

        ' The value is converted to DateTime with CType before the era conversion by DateUtil.
        Dim wareki As JapaneseEra = du.ToJapaneseEra(CType(shikyuuYMD, DateTime))
        sikyuu_gengou = wareki.Era
        output_gengou = String.Empty
        ' Year 1 of an era prints as 元, as in editSikyuuGetu.
        If 1 = wareki.Year Then
            sikyuu_nen = "元"
        Else
            sikyuu_nen = String.Format("{0, 2}", wareki.Year)
        End If
        ' The result is the era, the year, 年, the month, 月, the day, 日 and 支給, each number
        ' right-aligned in two characters. Year 5, month 4, day 25 give the era followed by " 5年
        ' 4月25日支給".
        output_gengou = sikyuu_gengou & sikyuu_nen & STR_NEN & String.Format("{0, 2}", wareki.Month) & STR_GETU & String.Format("{0, 2}", wareki.Day) & STR_BI & STR_SHIKYUU
        Return output_gengou

    End Function

    ''' <summary>
    ''' Shift_JISでのバイト数を返します。
    ''' </summary>
    ''' <param name="stTarget">対象の文字列</param>
    ''' <returns>バイト数</returns>
    Public Shared Function LenB(ByVal stTarget As String) As Integer
        ' This count drives the 14-byte name-length choice. "AB" counts 2, while two full-width
        ' characters count 4. The encoding is looked up on every call.
        Return System.Text.Encoding.GetEncoding("Shift_JIS").GetByteCount(stTarget)
    End Function

    ''' <summary>
    ''' 勤怠単価金額1行入力
    ''' </summary>
    ''' <param name="money">金額</param>
    ''' <returns>入力値</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function editKintaiMoney(ByVal money As String) As String
        ' Nothing or an exactly empty string prints "0.00"; a whitespace-only string is not caught
        ' here and goes on to NullReplace.NDec.
        If money Is Nothing OrElse String.Empty.Equals(money) Then
            Return STR_ZERO & "." & STR_ZERO & STR_ZERO
        Else
            ' The format "#,##0.00#" keeps at least two and at most three decimals: 1234.5 becomes
            ' "1,234.50", 12.345 stays "12.345", and a fourth decimal is rounded away.
            Return Format(Nullreplace.NDec(money), "#,##0.00#")
        End If
    End Function
#End Region

End Class
