' Builds the empty DataTable that the print data is written into, and picks one of two column
' layouts by comparing the m_kinoKbn field with NKY_FUNC_KYUYO. The matching branch produces 374
' columns. It has groups the other layout lacks (KintaiTanka, the Free Kojo families,
' TrafficChargePerMonth, Tsuki, TsukinIkkatsuShikyu) and more numbered slots per group. The other
' branch produces 130 columns, with SubTitle and shorter groups. Both layouts reuse many column
' names at different ordinals and slot counts, so code that fills or reads rows must address cells
' by name and stay inside the slots of the layout actually built. The field is read once per call,
' so it must hold its final value before the table is created.
Option Strict On

Imports Jalnorex.Ixvorio.Nky.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.UI
Imports Jalnorex.Ixvorio.Framework.UI.ServiceGateway
Imports Jalnorex.Ixvorio.Framework.Library
Imports Jalnorex.Ixvorio.Framework.Library.Csv
Imports Jalnorex.Ixvorio.Framework.Library.Attribute
Imports Jalnorex.Ixvorio.Framework.Data

Partial Public Class NkyMeisaiInputCommon
    Implements NkyShainInfoInterface

#Region " 印刷関連 "

#Region "印刷用データテーブルの作成"

    ''' <summary>
    ''' 印刷用データテーブルを作成する
    ''' </summary>
    ''' <returns>印刷用データテーブル</returns>
    ''' <remarks></remarks>
    Private Function CreatePrintDataTable() As DataTable


        ' Only the schema is built. No rows, primary key, constraints, DefaultValue or Expression
        ' are set, so every column keeps AllowDBNull True and each cell of a new row starts as
        ' DBNull until the caller assigns it. PrintDataTbl becomes the TableName, which identifies
        ' the table when it is added to a DataSet, where it must not clash with another table of
        ' that name. WriteXml also refuses to serialize a table whose TableName is empty.
        Dim dt As New DataTable("PrintDataTbl")

        ' dc is reused as a scratch reference for every column. Each New DataColumn creates a
        ' separate object that Columns.Add keeps, so pointing dc at the next column does not touch
        ' the ones already added. A fresh instance is needed each time because a DataColumn can
        ' belong to only one table, and adding the same instance twice raises an exception.
        Dim dc As DataColumn


        '兼務の場合（受取分印刷用テーブルは兼務の分配カラムがないため）
        If NkyKyoutuConst.NKY_FUNC_KYUYO.Equals(m_kinoKbn) Then

            ' Only reached for the salary function (m_kinoKbn is NKY_FUNC_KYUYO). Type.GetType
            ' needs the full type name; a misspelt name returns Nothing and the DataColumn
            ' constructor then throws ArgumentNullException.
            dc = New DataColumn("CompanyName", Type.GetType("System.String"))
            ' In this layout CompanyName takes ordinal 0 and every later Add takes the next
            ' ordinal in call order, ending with GetsujiGenzeiZan at 373, 374 columns in all.
            ' Inserting or moving a line shifts the ordinal of every column after it. That matters
            ' to any code that reads cells by index or fills rows from a positional value array,
            ' but not to access by name.
            dt.Columns.Add(dc)

            '-----【P5display以外の月】-----
            dc = New DataColumn("Tsuki", Type.GetType("System.Int32"))
            ' Tsuki is an Int32 column that only this layout has; the other layout puts SubTitle
            ' at ordinal 1 instead. A DataRow converts an assigned value to the column type, so
            ' the string "4" is stored as the integer 4. Text that is not a number, such as
            ' "April", raises an ArgumentException at the moment of assignment.
            dt.Columns.Add(dc)

            '-----【P6支払日】-----
            dc = New DataColumn("Shikyubi", Type.GetType("System.DateTime"))
            ' Shikyubi is DateTime in both layouts and holds a full date-and-time value; how it
            ' looks on paper is decided wherever the column is rendered, not here. An unassigned
            ' cell is DBNull, and CDate or DirectCast on DBNull throws InvalidCastException, so a
            ' reader has to test for DBNull first.
            dt.Columns.Add(dc)

            '-----【P7部門】-----
            dc = New DataColumn("BukaCode", Type.GetType("System.String"))
            ' BukaCode is a String column, so a code made of digits keeps its exact text: "007"
            ' stays "007", whereas an Int32 column would have stored 7.
            dt.Columns.Add(dc)
            ' No relation or key ties BukaName to BukaCode inside the table. Each cell is filled
            ' on its own, so the table accepts a code and a name taken from different records
            ' without complaint.
            dc = New DataColumn("BukaName", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            '-----【P8社員】-----
            dc = New DataColumn("ShainCode", Type.GetType("System.String"))
            ' The table has no primary key or unique constraint, so several rows may carry the
            ' same ShainCode. Any one-row-per-code rule depends entirely on the code that fills
            ' the table.
            dt.Columns.Add(dc)
            dc = New DataColumn("ShainName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            dc = New DataColumn("ShiharaiKbn", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            '-----【P11計】-----
            dc = New DataColumn("TotalShikyu", Type.GetType("System.Decimal"))
            ' Amounts in this block are Decimal, which holds base-10 values exactly: adding 0.1
            ' and 0.2 gives exactly 0.3, where Double would not. In this layout the block runs
            ' from TotalShikyu at ordinal 8 to TsukinIkkatsuShikyu at 19.
            dt.Columns.Add(dc)
            dc = New DataColumn("ShahoKei", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            ' Fuyosu is Int32 while its neighbours are Decimal. A fractional value assigned to it
            ' is converted by IConvertible rules, which round to the nearest integer and send
            ' halves to the even neighbour. So 2.5 is stored as 2 and 3.5 as 4, rather than being
            ' truncated or rejected.
            dc = New DataColumn("Fuyosu", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoGokei", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            ' None of these totals carries an Expression, so the table computes nothing from other
            ' cells. KojoSokei, KazeiTaisho and the rest hold exactly what the filling code
            ' writes, and a figure that depends on another cell is not updated when that cell
            ' changes.
            dc = New DataColumn("Chosei", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoSokei", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("KazeiTaisho", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("HikazeiTaisho", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            ' This layout spells the column SAShihikiShikyu; the other spells it SashihikiShikyu.
            ' A lookup by name tries an exact match first and then a case-insensitive one. So
            ' either spelling in the filling code finds the column in both layouts, as long as no
            ' table holds two names differing only in case.
            dc = New DataColumn("SAShihikiShikyu", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            ' Here TotalShikyuName comes after SAShihikiShikyu, at ordinals 17 and 16, while the
            ' other layout adds these two in the opposite order. Only name-based access reaches
            ' the same cell in both layouts.
            dc = New DataColumn("TotalShikyuName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            ' NenTotalShikyu is at ordinal 18 in both layouts. It is the only column past ordinal
            ' 15 whose position is the same in each.
            dc = New DataColumn("NenTotalShikyu", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)

            ' TsukinIkkatsuShikyu exists only in this layout. Setting a DataRow cell by a name the
            ' table lacks raises an ArgumentException, so any write to this column has to sit
            ' behind the same m_kinoKbn test that chose this branch.
            dc = New DataColumn("TsukinIkkatsuShikyu", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            ' Comment is a plain String column whose MaxLength stays at its default of −1, so text
            ' of any length is accepted and nothing is cut off here. It sits at ordinal 20 in this
            ' layout and 19 in the other.
            dc = New DataColumn("Comment", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            ' OutputStyleValue, at ordinal 21, closes the single columns of this layout. From
            ' ordinal 22 to 347 every column belongs to a numbered family whose suffixes start at
            ' 1 and run without gaps.
            dc = New DataColumn("OutputStyleValue", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            '-----【P9精算時支給】⇒テーブルに作成
            dc = New DataColumn("KintaiTankaKoumokuDisplayName1", Type.GetType("System.String"))                 '表示名称
            ' The KintaiTanka group, present only in this layout, is built family by family rather
            ' than slot by slot. It adds 36 DisplayName columns at ordinals 22 to 57, then 36
            ' Setteichi at 58 to 93, 36 Kbn at 94 to 129 and 36 TitlePrintKbn at 130 to 165. Slot
            ' n of family k (DisplayName counting as 0) is at 22 + 36 × k + (n − 1), so Setteichi5
            ' is at 22 + 36 + 4 = 62. The four cells of one slot are tied together only by their
            ' shared suffix.
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName2", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName3", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName4", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName5", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName6", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName7", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName8", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName9", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName10", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName11", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName12", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName13", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName14", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName15", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName16", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName17", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName18", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName19", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName20", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName21", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName22", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName23", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName24", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName25", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName26", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName27", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName28", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName29", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName30", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName31", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName32", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName33", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName34", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuDisplayName35", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            ' Suffixes in this family stop at 36. A loop that builds names such as
            ' "KintaiTankaKoumokuDisplayName" & i has to stop at i = 36; at i = 37 the DataRow
            ' indexer finds no such column and throws an ArgumentException.
            dc = New DataColumn("KintaiTankaKoumokuDisplayName36", Type.GetType("System.String"))                 '表示名称
            dt.Columns.Add(dc)
            ' The 36 Setteichi cells are Decimal whatever kind of figure a slot carries. A slot
            ' never written stays DBNull rather than 0, so a reader can tell an empty slot from a
            ' zero one. DataTable.Compute with Sum skips DBNull cells instead of counting them.
            dc = New DataColumn("KintaiTankaKoumokuSetteichi1", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi2", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi3", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi4", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi5", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi6", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi7", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi8", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi9", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi10", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi11", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi12", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi13", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi14", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi15", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi16", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi17", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi18", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi19", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi20", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi21", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi22", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi23", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi24", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi25", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi26", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi27", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi28", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi29", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi30", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi31", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi32", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi33", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi34", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi35", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuSetteichi36", Type.GetType("System.Decimal"))                   '精算時金額または精算時単価または設定値
            dt.Columns.Add(dc)
            ' Kbn1 to 36 are Boolean, so each cell has three states: True, False, or DBNull if
            ' never set. CBool on DBNull throws InvalidCastException. On assignment, an Integer 1
            ' converts to True and 0 to False, and the strings "True" and "False" are accepted in
            ' any case. The string "1", however, fails to parse and raises an ArgumentException.
            dc = New DataColumn("KintaiTankaKoumokuKbn1", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn2", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn3", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn4", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn5", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn6", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn7", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn8", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn9", Type.GetType("System.Boolean"))                    '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn10", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn11", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn12", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn13", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn14", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn15", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn16", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn17", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn18", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn19", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn20", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn21", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn22", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn23", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn24", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn25", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn26", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn27", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn28", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn29", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn30", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn31", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn32", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn33", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn34", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn35", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaKoumokuKbn36", Type.GetType("System.Boolean"))                   '日次所定内固定
            dt.Columns.Add(dc)
            ' TitlePrintKbn is String, unlike the Boolean Kbn family before it. A number assigned
            ' here is stored as its text, so 1 becomes "1", and whatever reads the cell compares
            ' strings, not numbers.
            dc = New DataColumn("KintaiTankaTitlePrintKbn1", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn2", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn3", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn4", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn5", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn6", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn7", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn8", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn9", Type.GetType("System.String"))                  '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn10", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn11", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn12", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn13", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn14", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn15", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn16", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn17", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn18", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn19", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn20", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn21", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn22", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn23", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn24", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn25", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn26", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn27", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn28", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn29", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn30", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn31", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn32", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn33", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn34", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn35", Type.GetType("System.String"))                 '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KintaiTankaTitlePrintKbn36", Type.GetType("System.String"))                 '印刷区分
            ' After this Add the table holds 166 columns, ordinals 0 to 165, which ends the
            ' KintaiTanka group; the Shikyu group that follows starts at ordinal 166.
            dt.Columns.Add(dc)

            '-----【P10支給】⇒テーブルに作成
            dc = New DataColumn("ShikyuKoumokuDisplayName1", Type.GetType("System.String"))                       '表示名称
            ' The Shikyu group uses the same family-by-family order with 23 slots: DisplayName at
            ' 166 to 188, Setteichi at 189 to 211, TitlePrintKbn at 212 to 234 and ZokuseiCode at
            ' 235 to 257. The other layout builds the same four families with only 10 slots each.
            ' So the upper bound of any slot loop must come from the layout in use:
            ' ShikyuKoumokuDisplayName11 exists here but not there.
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName2", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName3", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName4", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName5", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName6", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName7", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName8", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName9", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName10", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName11", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName12", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName13", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName14", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName15", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName16", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName17", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName18", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName19", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName20", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName21", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName22", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName23", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            ' ShikyuKoumokuSetteichi n sits at ordinal 188 + n, so Setteichi23 is at 211. Unlike
            ' KintaiTanka, this group has no Boolean family.
            dc = New DataColumn("ShikyuKoumokuSetteichi1", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi2", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi3", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi4", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi5", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi6", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi7", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi8", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi9", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi10", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi11", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi12", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi13", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi14", Type.GetType("System.Decimal"))                     '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi15", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi16", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi17", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi18", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi19", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi20", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi21", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi22", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi23", Type.GetType("System.Decimal"))                      '設定値
            dt.Columns.Add(dc)
            ' ShikyuTitlePrintKbn n sits at 211 + n, so slot 23 lands at 234.
            dc = New DataColumn("ShikyuTitlePrintKbn1", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn2", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn3", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn4", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn5", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn6", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn7", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn8", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn9", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn10", Type.GetType("System.String"))                           '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn11", Type.GetType("System.String"))                           '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn12", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn13", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn14", Type.GetType("System.String"))                         '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn15", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn16", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn17", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn18", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn19", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn20", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn21", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn22", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn23", Type.GetType("System.String"))                          '印刷区分
            dt.Columns.Add(dc)
            ' ZokuseiCode is a fourth String family that neither KintaiTanka nor Kojo has. Slot n
            ' is at 234 + n, and ZokuseiCode23 at 257 is the last Shikyu column in this layout.
            dc = New DataColumn("ShikyuKoumokuZokuseiCode1", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode2", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode3", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode4", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode5", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode6", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode7", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode8", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode9", Type.GetType("System.String"))                      '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode10", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode11", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode12", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode13", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode14", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode15", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode16", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode17", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode18", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode19", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode20", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode21", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode22", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode23", Type.GetType("System.String"))                     '属性コード
            dt.Columns.Add(dc)

            '-----【P11控除】⇒テーブルに作成
            dc = New DataColumn("KojoKoumokuDisplayName1", Type.GetType("System.String"))                        '表示名称
            ' The fixed Kojo part has three families of 8 slots: DisplayName at 258 to 265,
            ' Setteichi at 266 to 273 and TitlePrintKbn at 274 to 281. A separate Free set with
            ' its own numbering follows it. So KojoKoumokuDisplayName1 and
            ' KojoKoumokuDisplayNameFree1 are two unrelated columns, not one slot under two names.
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName2", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName3", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName4", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName5", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName6", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName7", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName8", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            ' Setteichi slot n of the fixed Kojo part is at 265 + n, so the last one, Setteichi8,
            ' is at 273. Suffixes 9 and above exist only in the other layout, where this family
            ' runs to 13.
            dc = New DataColumn("KojoKoumokuSetteichi1", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi2", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi3", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi4", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi5", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi6", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi7", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi8", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            ' KojoTitlePrintKbn n is at 273 + n in this layout, so slot 8 is at 281, just before
            ' the Free families begin.
            dc = New DataColumn("KojoTitlePrintKbn1", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn2", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn3", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn4", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn5", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn6", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn7", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn8", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            ' The Free families, 20 slots each, appear only in this layout: DisplayNameFree at 282
            ' to 301, SetteichiFree at 302 to 321 and TitlePrintKbnFree at 322 to 341. Slot n of
            ' family k is at 282 + 20 × k + (n − 1), so TitlePrintKbnFree7 (k = 2) is at 282 + 40
            ' + 6 = 328.
            dc = New DataColumn("KojoKoumokuDisplayNameFree1", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree2", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree3", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree4", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree5", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree6", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree7", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree8", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree9", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree10", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree11", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree12", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree13", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree14", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree15", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree16", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree17", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree18", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree19", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayNameFree20", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            ' Counting fixed and Free slots, this layout has 28 Kojo value cells against 13 in the
            ' other layout. The two sets are numbered separately: fixed slots stop at 8 and Free
            ' slots start again at 1. A single counter therefore cannot run across both sets
            ' without switching column names after 8.
            dc = New DataColumn("KojoKoumokuSetteichiFree1", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree2", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree3", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree4", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree5", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree6", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree7", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree8", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree9", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree10", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree11", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree12", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree13", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree14", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree15", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree16", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree17", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree18", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree19", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichiFree20", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            ' With TitlePrintKbnFree20 at 341 the Kojo columns of this layout end: 24 in the fixed
            ' part and 60 in the Free part, 84 in all.
            dc = New DataColumn("KojoTitlePrintKbnFree1", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree2", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree3", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree4", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree5", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree6", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree7", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree8", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree9", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree10", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree11", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree12", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree13", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree14", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree15", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree16", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree17", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree18", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree19", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbnFree20", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)

            '-----【P12その他】⇒テーブルに作成
            dc = New DataColumn("SonotaKoumokuDisplayName1", Type.GetType("System.String"))                     '表示名称
            ' Like Kinshu and Maisuu further down, the Sonota group has the same slot count in
            ' both layouts, two per family. Here DisplayName is at 342 and 343, Setteichi at 344
            ' and 345 and TitlePrintKbn at 346 and 347, against 99 to 104 in the other layout.
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaKoumokuDisplayName2", Type.GetType("System.String"))                     '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaKoumokuSetteichi1", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaKoumokuSetteichi2", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaTitlePrintKbn1", Type.GetType("System.String"))                           '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaTitlePrintKbn2", Type.GetType("System.String"))                           '印刷区分
            dt.Columns.Add(dc)

            ' TrafficChargePerMonth is a single unnumbered Decimal column at ordinal 348, between
            ' the Sonota group and Kinshu. The other layout has no column of this name, so writes
            ' to it belong behind the same m_kinoKbn test.
            dc = New DataColumn("TrafficChargePerMonth", Type.GetType("System.Decimal"))                         '交通費通勤費月額
            dt.Columns.Add(dc)

            '-----【P15勤怠・残業】
            '勤怠項目１～１０金額
            dc = New DataColumn("Kinshu1", Type.GetType("System.Decimal"))
            ' Kinshu1 to 10 are Decimal, at ordinals 349 to 358 here and 105 to 114 in the other
            ' layout. Kinshu n and Maisuu n are linked only by their suffix, and the table holds
            ' no relation between them; Kinshu3 at 351 is ten ordinals away from Maisuu3 at 361.
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu2", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu3", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu4", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu5", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu6", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu7", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu8", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu9", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu10", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            '勤怠項目１～１０枚数
            dc = New DataColumn("Maisuu1", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu2", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu3", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu4", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu5", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu6", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu7", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu8", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu9", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu10", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("YakushokuName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            ' FuyosuChoseiKbn is a lone Boolean at ordinal 370 and follows the same rules as the
            ' KintaiTanka Kbn family: DBNull until set, and only Boolean-convertible values
            ' accepted. YakushokuName just before it is a String at 369.
            dc = New DataColumn("FuyosuChoseiKbn", Type.GetType("System.Boolean"))
            dt.Columns.Add(dc)


            ' TeigakuGenzeiOutputName, GetsujiGenzeiGaku and GetsujiGenzeiZan close both layouts
            ' in the same order and with the same types. They sit at 371 to 373 here and 127 to
            ' 129 in the other layout.
            dc = New DataColumn("TeigakuGenzeiOutputName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            '月次源泉徴収額
            dc = New DataColumn("GetsujiGenzeiGaku", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            '月次源泉徴収残余額
            dc = New DataColumn("GetsujiGenzeiZan", Type.GetType("System.Decimal"))
            ' After this Add the layout is complete at 374 columns, ordinals 0 to 373; no column
            ' is added to it after the If block.
            dt.Columns.Add(dc)
        Else

            ' Reached whenever m_kinoKbn does not equal NKY_FUNC_KYUYO, including when the field
            ' is Nothing. Because Equals is called on the constant, a Nothing field is passed as
            ' an argument instead of being dereferenced, and with the usual Equals behaviour it
            ' compares unequal. This layout starts with CompanyName at ordinal 0 and ends with
            ' GetsujiGenzeiZan at 129, 130 columns in all.
            dc = New DataColumn("CompanyName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            ' SubTitle, at ordinal 1, exists only in this layout, and this layout has no Tsuki.
            ' Writing either column to a table built by the other branch raises an
            ' ArgumentException.
            dc = New DataColumn("SubTitle", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            '-----【P6支払日】-----
            dc = New DataColumn("Shikyubi", Type.GetType("System.DateTime"))
            ' From Shikyubi through HikazeiTaisho, this branch repeats the other one column for
            ' column, with the same names, types and ordinals 2 to 15. Changing a type in one
            ' branch only would make the same filling code store or read values differently
            ' depending on m_kinoKbn.
            dt.Columns.Add(dc)

            '-----【P7部門】-----
            dc = New DataColumn("BukaCode", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            dc = New DataColumn("BukaName", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            '-----【P8社員】-----
            dc = New DataColumn("ShainCode", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            dc = New DataColumn("ShainName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            dc = New DataColumn("ShiharaiKbn", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            '-----【P11計】-----
            dc = New DataColumn("TotalShikyu", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("ShahoKei", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Fuyosu", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoGokei", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Chosei", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoSokei", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("KazeiTaisho", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("HikazeiTaisho", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            ' Here TotalShikyuName is at ordinal 16 and SashihikiShikyu at 17, the reverse of the
            ' other layout. A row filled through Rows.Add with a value array ordered for the other
            ' layout would try to store the name text in the Decimal cell and fail with an
            ' ArgumentException. Positional filling therefore cannot be shared between the two
            ' layouts.
            dc = New DataColumn("TotalShikyuName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            dc = New DataColumn("SashihikiShikyu", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            ' This layout has no TsukinIkkatsuShikyu, so Comment follows NenTotalShikyu directly
            ' and sits at ordinal 19, one lower than in the other layout.
            dc = New DataColumn("NenTotalShikyu", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Comment", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            ' OutputStyleValue at 20 closes the single columns here. No KintaiTanka group follows
            ' in this layout, so the numbered columns start directly with the Shikyu group at 21.
            dc = New DataColumn("OutputStyleValue", Type.GetType("System.String"))
            dt.Columns.Add(dc)

            '-----【P10支給】⇒テーブルに作成
            dc = New DataColumn("ShikyuKoumokuDisplayName1", Type.GetType("System.String"))                       '表示名称
            ' The Shikyu group here has 10 slots per family in the same order: DisplayName at 21
            ' to 30, Setteichi at 31 to 40, TitlePrintKbn at 41 to 50 and ZokuseiCode at 51 to 60.
            ' Slot n of family k is at 21 + 10 × k + (n − 1), so ZokuseiCode4 (k = 3) is at 21 +
            ' 30 + 3 = 54.
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName2", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName3", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName4", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName5", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName6", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName7", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName8", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName9", Type.GetType("System.String"))                       '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuDisplayName10", Type.GetType("System.String"))                      '表示名称
            dt.Columns.Add(dc)
            ' ShikyuKoumokuSetteichi10 at 40 is the highest value slot of this group here, against
            ' 23 in the other layout. A value meant for slot 11 or above has no column in this
            ' layout.
            dc = New DataColumn("ShikyuKoumokuSetteichi1", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi2", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi3", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi4", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi5", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi6", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi7", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi8", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi9", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuSetteichi10", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            ' ShikyuTitlePrintKbn n sits at 40 + n, so these ten String cells occupy 41 to 50.
            dc = New DataColumn("ShikyuTitlePrintKbn1", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn2", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn3", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn4", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn5", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn6", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn7", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn8", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn9", Type.GetType("System.String"))                            '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuTitlePrintKbn10", Type.GetType("System.String"))                           '印刷区分
            dt.Columns.Add(dc)
            ' ZokuseiCode n sits at 50 + n, and ZokuseiCode10 at 60 ends the Shikyu group of this
            ' layout.
            dc = New DataColumn("ShikyuKoumokuZokuseiCode1", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode2", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode3", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode4", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode5", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode6", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode7", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode8", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode9", Type.GetType("System.String"))                        '属性コード
            dt.Columns.Add(dc)
            dc = New DataColumn("ShikyuKoumokuZokuseiCode10", Type.GetType("System.String"))                       '属性コード
            dt.Columns.Add(dc)

            '-----【P11控除】⇒テーブルに作成
            dc = New DataColumn("KojoKoumokuDisplayName1", Type.GetType("System.String"))                        '表示名称
            ' The fixed Kojo families run to 13 slots here instead of 8, and this layout has no
            ' Free set. DisplayName is at 61 to 73, Setteichi at 74 to 86, and TitlePrintKbn
            ' starts at 87. A loop over Kojo slots therefore needs a bound of 13 for this layout,
            ' but 8 fixed plus 20 Free slots under different names for the other.
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName2", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName3", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName4", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName5", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName6", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName7", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName8", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            ' DisplayName9 to 13 have no counterpart in the other layout, whose fixed Kojo
            ' families stop at 8; there the next cells are the separately numbered Free columns.
            dc = New DataColumn("KojoKoumokuDisplayName9", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName10", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName11", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName12", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuDisplayName13", Type.GetType("System.String"))                        '表示名称
            dt.Columns.Add(dc)
            ' KojoKoumokuSetteichi n is at 73 + n, so Setteichi13 is at 86.
            dc = New DataColumn("KojoKoumokuSetteichi1", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi2", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi3", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi4", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi5", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi6", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi7", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi8", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi9", Type.GetType("System.Decimal"))                         '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi10", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi11", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi12", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoKoumokuSetteichi13", Type.GetType("System.Decimal"))                        '設定値
            dt.Columns.Add(dc)
            ' KojoTitlePrintKbn n is at 86 + n, starting with KojoTitlePrintKbn1 at 87.
            dc = New DataColumn("KojoTitlePrintKbn1", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn2", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn3", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn4", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn5", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn6", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn7", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn8", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn9", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn10", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("KojoTitlePrintKbn11", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)

            ' KojoTitlePrintKbn12, at ordinal 98, is the last Kojo column added in this layout;
            ' the Sonota group begins at 99.
            dc = New DataColumn("KojoTitlePrintKbn12", Type.GetType("System.String"))                             '印刷区分
            dt.Columns.Add(dc)

            '-----【P12その他】⇒テーブルに作成
            dc = New DataColumn("SonotaKoumokuDisplayName1", Type.GetType("System.String"))                     '表示名称
            ' The Sonota families match the other layout in names, types and slot count:
            ' DisplayName at 99 and 100, Setteichi at 101 and 102, TitlePrintKbn at 103 and 104.
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaKoumokuDisplayName2", Type.GetType("System.String"))                     '表示名称
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaKoumokuSetteichi1", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaKoumokuSetteichi2", Type.GetType("System.Decimal"))                       '設定値
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaTitlePrintKbn1", Type.GetType("System.String"))                           '印刷区分
            dt.Columns.Add(dc)
            dc = New DataColumn("SonotaTitlePrintKbn2", Type.GetType("System.String"))                           '印刷区分
            dt.Columns.Add(dc)

            '-----【P15勤怠・残業】
            '勤怠項目１～１０金額
            dc = New DataColumn("Kinshu1", Type.GetType("System.Decimal"))
            ' This layout has no TrafficChargePerMonth, so Kinshu1 follows the Sonota group
            ' directly at 105, and Kinshu n is at 104 + n.
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu2", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu3", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu4", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu5", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu6", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu7", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu8", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu9", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Kinshu10", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            '勤怠項目１～１０枚数
            dc = New DataColumn("Maisuu1", Type.GetType("System.Int32"))
            ' Maisuu n is at 114 + n, so the Int32 counts occupy 115 to 124, ten ordinals after
            ' the Kinshu cell with the same suffix, as in the other layout.
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu2", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu3", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu4", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu5", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu6", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu7", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu8", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu9", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("Maisuu10", Type.GetType("System.Int32"))
            dt.Columns.Add(dc)
            dc = New DataColumn("YakushokuName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            ' YakushokuName at 125 and the Boolean FuyosuChoseiKbn at 126 have the same types as
            ' in the other layout, only at lower ordinals.
            dc = New DataColumn("FuyosuChoseiKbn", Type.GetType("System.Boolean"))
            dt.Columns.Add(dc)

            dc = New DataColumn("TeigakuGenzeiOutputName", Type.GetType("System.String"))
            dt.Columns.Add(dc)
            '月次源泉徴収額
            dc = New DataColumn("GetsujiGenzeiGaku", Type.GetType("System.Decimal"))
            dt.Columns.Add(dc)
            '月次源泉徴収残余額
            dc = New DataColumn("GetsujiGenzeiZan", Type.GetType("System.Decimal"))
            ' With GetsujiGenzeiZan at 129 this layout is complete at 130 columns.
            dt.Columns.Add(dc)

        End If

        ' Each call creates a new, independent table with Rows.Count 0 and Columns.Count of 374 or
        ' 130, depending on the branch taken. Two calls never share columns or rows, and the
        ' caller owns the returned table and fills it.
        Return dt

    End Function

#End Region

#End Region


End Class
