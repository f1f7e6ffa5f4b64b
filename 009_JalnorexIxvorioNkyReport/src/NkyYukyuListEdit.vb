' Fills the NkyYukyuList Excel sheet with two sheet rows per employee. The header gets the client
' name, a one-year period built from the base date in M_NkyBasicInfo, and today's date. A two-row
' template block is copied once and pasted at each later employee's position before the codes,
' names, YuukyuKijunDate1 and 2, KoyouKbnName and NyushaYmd are written. Header dates go through
' SeirekiToWareki, which formats them in the Japanese era calendar.
Imports Jalnorex.Ixvorio.Nky.Data
Imports Jalnorex.Ixvorio.Framework
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Report.Engine
Imports Jalnorex.Ixvorio.Framework.Library.Attribute

<ClassVersion("1.0.0")> _
Public Class NkyYukyuListEdit
    Inherits EditBase

    Private Const FormDefault As String = "NkyYukyuList"
    Private Const OutputAll As String = "0"
    Private Const SheetNameDefault As String = "エクセルフォーマットと編集方法"
    ''' <summary>
    ''' The template block spans two rows, matching the two rows written per employee.
    ''' </summary>
    Private Const CopySouceCellStart As String = "B5"       'コピー元開始値
    Private Const CopySouceCellEnd As String = "AU6"        'コピー元終了値
    ''' <summary>
    ''' writeRow starts here and advances by WriteNextRow twice per employee: once to the pair's
    ''' second row, and once to the next pair.
    ''' </summary>
    Private Const WriteStartRow As Integer = 4              '書込開始行
    Private Const WriteNextRow As Integer = 1               '書込行増加数
    Private Const CopyAddRow As Integer = 2                 'コピー時増加Row数
    Private Const Col_Buka As Integer = 1
    Private Const Col_Shain As Integer = 2
    Private Const Col_Kijunbi As Integer = 3
    Private Const Col_Koyokbn As Integer = 4

    ''' <summary>
    ''' Holds info.Customize for one call and is cleared in Finally.
    ''' </summary>
    Private m_ResultData As NkyYukyuListOutputData


    ''' <summary>
    ''' <para>出力前編集処理</para>
    ''' </summary>
    ''' <param name="report">帳票コントロール</param>
    ''' <param name="info">出力情報</param>
    ''' <remarks></remarks>
    Public Overrides Sub OutputEdit(ByVal report As EngineBase, ByVal info As OutputInfoItem)
        '引数で渡される構造体が、呼出毎にインスタンスが分かれているかが不明のため、メンバに格納
        m_ResultData = info.Customize

        Dim FormName As String = FormDefault
        Dim SheetName As String = SheetNameDefault
        '帳票オープン
        Dim xls As ExcelCreator.XlsCreator
        Dim writeRow As Integer
        Dim dateYuukyuKijun As Date            '帳票対象の有給基準日（西暦）
        Dim LoopDataRow As DataRow

        'Exelファイル
        Try
            report.FormOpen(FormName, True)
            'シート名を予め指定したイメージ
            report.Sheet(SheetName)
            xls = CType(report, EngineExcel).xlsCreator

            '会社名
            xls.Cell("B1").Value = UserContext.Komonsaki.Name

            '有給基準日取得
            If CType(info.Data.Tables("M_NkyBasicInfo"), NkyBasicInfoData.M_NkyBasicInfoDataTable)(0).IsYuukyuKijunDateNull = False Then
                dateYuukyuKijun = CType(info.Data.Tables("M_NkyBasicInfo"), NkyBasicInfoData.M_NkyBasicInfoDataTable)(0).YuukyuKijunDate
                xls.Cell("D2").Value = SeirekiToWareki(dateYuukyuKijun) & "～" & SeirekiToWareki(dateYuukyuKijun.AddYears(1).AddDays(-1))
            End If

            '出力日時
            xls.Cell("K1").Value = SeirekiToWareki(Date.Today)
            xls.Cell("L1").Value = "現在"

            '開始行データセット
            writeRow = WriteStartRow

            'コピー元セット
            xls.Cell(CopySouceCellStart & ":" & CopySouceCellEnd).Copy()

            '発生データをMax件処理する
            For Each LoopDataRow In m_ResultData.YukyuListTbl.Tables(0).Rows
                ' The first employee is written without pasting; each later one pastes the copied
                ' template first so the layout repeats.
                If writeRow <> WriteStartRow Then
                    'コピー先に貼り付け
                    xls.Pos(Col_Buka, writeRow).Paste()
                End If

                ' DBNull values become empty strings through ToString.
                xls.Pos(Col_Buka, writeRow).Str = LoopDataRow.Item("BukaCode").ToString              '部課コード
                xls.Pos(Col_Shain, writeRow).Str = LoopDataRow.Item("ShainCode").ToString             '社員コード
                ' A null date leaves the cell as the template had it.
                If CBool(IsDBNull(LoopDataRow.Item("YuukyuKijunDate1"))) = False Then
                    xls.Pos(Col_Kijunbi, writeRow).Value = Convert.ToDateTime(LoopDataRow.Item("YuukyuKijunDate1"))          '有給基準日（一年目）
                End If


                xls.Pos(Col_Koyokbn, writeRow).Str = LoopDataRow.Item("KoyouKbnName").ToString       '雇用区分

                '項目名出力の為行数インクリメント（=項目名出力用行）
                writeRow = writeRow + WriteNextRow
                ' Names go on the second row of the pair, under the codes.
                xls.Pos(Col_Buka, writeRow).Str = LoopDataRow.Item("BukaName").ToString              '部課名称
                xls.Pos(Col_Shain, writeRow).Str = LoopDataRow.Item("ShainName").ToString              '社員名称

                '有給基準日（採用日から一年）出力
                If CBool(IsDBNull(LoopDataRow.Item("YuukyuKijunDate2"))) = False Then
                    xls.Pos(Col_Kijunbi, writeRow).Value = Convert.ToDateTime(LoopDataRow.Item("YuukyuKijunDate2"))
                End If

                If CBool(IsDBNull(LoopDataRow.Item("NyushaYmd"))) = False Then
                    xls.Pos(Col_Koyokbn, writeRow).Value = Convert.ToDateTime(LoopDataRow.Item("NyushaYmd"))                 '入社年月日
                End If
                ' Moves to the first row of the next employee's pair.
                writeRow = writeRow + WriteNextRow
            Next


        Finally
            ' The form is closed even when writing fails.
            report.FormClose()
            '参照を開放
            m_ResultData = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 西暦から和暦に編集（YYYY年M月D日）
    ''' </summary>
    ''' <param name="seireki">入力西暦</param>
    ''' <returns>和暦（YYYY年M月D日）</returns>
    ''' <remarks>名称validateの装飾は行わず、値をそのまま返す</remarks>
    Private Function SeirekiToWareki(ByVal seireki As Date) As String
        ' With ja-JP and JapaneseCalendar, "gg" gives the era name and "y" the era year without
        ' padding, followed by 年, the month, 月, the day and 日.
        Dim ci As New System.Globalization.CultureInfo("ja-JP", True)
        ci.DateTimeFormat.Calendar = New System.Globalization.JapaneseCalendar()
        Return seireki.ToString("ggy年M月d日", ci)
    End Function

End Class
