' Declares a typed DataSet with a nested DataTable whose private fields hold direct references to
' the table's named columns, so that code can reach a column through a field instead of a string
' lookup on each access. InitVars fills those fields by looking each name up in the table's
' inherited Columns collection. It must run after the columns are present in that collection;
' before that, each lookup yields Nothing, and later use of a field fails with a null reference.
' Both classes are Partial, so other partial pieces of the same classes share these fields. Option
' Strict Off permits late binding and implicit narrowing conversions throughout the file.
Option Strict Off
Option Explicit On

Partial Public Class NkyDataIkoESSYMAST2Data
    Inherits Global.System.Data.DataSet

    Partial Public Class ESSYMAST2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        ''' <summary>
        ''' Each column field starts as Nothing and gets a value only when InitVars assigns it, so a
        ''' field added here also needs a matching assignment in InitVars that uses the exact column
        ''' name.
        ''' </summary>
        Private columnJimushoID As Global.System.Data.DataColumn

        Private columnNaibuID As Global.System.Data.DataColumn

        Private columnSCODE As Global.System.Data.DataColumn

        Private columnSNO As Global.System.Data.DataColumn

        Private columnSNAME As Global.System.Data.DataColumn

        Private columnFURIGANE As Global.System.Data.DataColumn

        ''' <summary>
        ''' The YUKYU_ fields are split across the list: two are declared and assigned here, and
        ''' YUKYU_KOSINYM through YUKYU_KASAN are assigned near the end of InitVars, so a search for
        ''' every YUKYU_ column must cover both places.
        ''' </summary>
        Private columnYUKYU_SYUTOKU As Global.System.Data.DataColumn

        Private columnYUKYU_CNV_FST_F As Global.System.Data.DataColumn

        ''' <summary>
        ''' DAMY1, DAMY3 to DAMY6 and DUMMY7 are spelled differently from one another. The string
        ''' passed to Columns must match the column's schema name as written, so renaming a field
        ''' does not change the lookup string.
        ''' </summary>
        Private columnDAMY1 As Global.System.Data.DataColumn

        Private columnKAIGO_JIKKO_F As Global.System.Data.DataColumn

        Private columnSYAHO_JIKKO_F As Global.System.Data.DataColumn

        Private columnSYAHO_KENKOKU As Global.System.Data.DataColumn

        Private columnSYAHO_KOUSEIKU As Global.System.Data.DataColumn

        Private columnSYOKUI As Global.System.Data.DataColumn

        Private columnADRESS1 As Global.System.Data.DataColumn

        Private columnADRESS2 As Global.System.Data.DataColumn

        Private columnTEL1 As Global.System.Data.DataColumn

        Private columnTEL2 As Global.System.Data.DataColumn

        Private columnTEL3 As Global.System.Data.DataColumn

        Private columnYOKINKUBUN As Global.System.Data.DataColumn

        Private columnSEIKU As Global.System.Data.DataColumn

        ''' <summary>
        ''' BURTH is held alongside separate BURTHYEAR, BURTHMONTH and BURTHDAY columns. The same
        ''' whole-plus-parts pattern repeats for NYUSYA, TAISYA, the six NENCHO_BURTH slots and
        ''' HAIGU_NENCHO_BURTH, and nothing in this file keeps the whole value and its parts
        ''' consistent.
        ''' </summary>
        Private columnBURTH As Global.System.Data.DataColumn

        Private columnBURTHYEAR As Global.System.Data.DataColumn

        Private columnBURTHMONTH As Global.System.Data.DataColumn

        Private columnBURTHDAY As Global.System.Data.DataColumn

        ''' <summary>
        ''' NYUSYA follows the same four-column layout as BURTH, with one field for the whole value
        ''' and three for its parts.
        ''' </summary>
        Private columnNYUSYA As Global.System.Data.DataColumn

        Private columnNYUSYAYEAR As Global.System.Data.DataColumn

        Private columnNYUSYAMONTH As Global.System.Data.DataColumn

        Private columnNYUSYADAY As Global.System.Data.DataColumn

        ''' <summary>
        ''' TAISYA repeats the layout of BURTH and NYUSYA, so any code that converts between the
        ''' whole value and its parts has to handle three separate column sets.
        ''' </summary>
        Private columnTAISYA As Global.System.Data.DataColumn

        Private columnTAISYAYEAR As Global.System.Data.DataColumn

        Private columnTAISYAMONTH As Global.System.Data.DataColumn

        Private columnTAISYADAY As Global.System.Data.DataColumn

        Private columnT1 As Global.System.Data.DataColumn

        Private columnT2 As Global.System.Data.DataColumn

        Private columnBIKOU As Global.System.Data.DataColumn

        Private columnDAMY3 As Global.System.Data.DataColumn

        Private columnIRAIBUNKC As Global.System.Data.DataColumn

        Private columnFURIKOMIBUNKC As Global.System.Data.DataColumn

        ''' <summary>
        ''' FREECODE1 to FREECODE5 each get their own field rather than an indexed collection, so
        ''' code that walks all five must name each field in turn.
        ''' </summary>
        Private columnFREECODE1 As Global.System.Data.DataColumn

        Private columnFREECODE2 As Global.System.Data.DataColumn

        Private columnFREECODE3 As Global.System.Data.DataColumn

        Private columnFREECODE4 As Global.System.Data.DataColumn

        Private columnFREECODE5 As Global.System.Data.DataColumn

        Private columnDAMY4 As Global.System.Data.DataColumn

        Private columnKOUZANO As Global.System.Data.DataColumn

        Private columnDAMY5 As Global.System.Data.DataColumn

        Private columnHOKENC As Global.System.Data.DataColumn

        Private columnDAMY6 As Global.System.Data.DataColumn

        Private columnYAKSHC As Global.System.Data.DataColumn

        Private columnTEKIYO1 As Global.System.Data.DataColumn

        Private columnTEKIYO2 As Global.System.Data.DataColumn

        ''' <summary>
        ''' The NENCHO_ fields form parallel sets numbered 1 to 6, and the shared numeric suffix is
        ''' the only thing linking the fields of one slot. For example, slot 3 is read through
        ''' columnNENCHO_NAME3, columnNENCHO_ZOKUGARA3, columnNENCHO_BURTH3 and so on, and no
        ''' structure here groups them.
        ''' </summary>
        Private columnNENCHO_NAME1 As Global.System.Data.DataColumn

        Private columnNENCHO_NAME2 As Global.System.Data.DataColumn

        Private columnNENCHO_NAME3 As Global.System.Data.DataColumn

        Private columnNENCHO_NAME4 As Global.System.Data.DataColumn

        Private columnNENCHO_NAME5 As Global.System.Data.DataColumn

        Private columnNENCHO_NAME6 As Global.System.Data.DataColumn

        ''' <summary>
        ''' The ZOKUGARA fields use the same 1 to 6 numbering as NENCHO_NAME, so adding a seventh
        ''' slot means adding one field to every NENCHO_ group, not just this one.
        ''' </summary>
        Private columnNENCHO_ZOKUGARA1 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUGARA2 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUGARA3 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUGARA4 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUGARA5 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUGARA6 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUNAME1 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUNAME2 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUNAME3 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUNAME4 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUNAME5 As Global.System.Data.DataColumn

        Private columnNENCHO_ZOKUNAME6 As Global.System.Data.DataColumn

        ''' <summary>
        ''' DUMMY7 is declared between the ZOKUNAME and BURTH groups. The order in which fields are
        ''' declared has no effect on the DataTable's column order or column ordinals.
        ''' </summary>
        Private columnDUMMY7 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTH1 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTH2 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTH3 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTH4 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTH5 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTH6 As Global.System.Data.DataColumn

        ''' <summary>
        ''' The year, month and day parts of each NENCHO_BURTH slot are separate columns, one field
        ''' per part per slot, giving eighteen fields for the six slots.
        ''' </summary>
        Private columnNENCHO_BURTHYEAR1 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHYEAR2 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHYEAR3 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHYEAR4 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHYEAR5 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHYEAR6 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHMONTH1 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHMONTH2 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHMONTH3 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHMONTH4 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHMONTH5 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHMONTH6 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHDAY1 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHDAY2 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHDAY3 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHDAY4 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHDAY5 As Global.System.Data.DataColumn

        Private columnNENCHO_BURTHDAY6 As Global.System.Data.DataColumn

        ''' <summary>
        ''' NENREI is held as its own column per slot beside the birth parts. No code in this file
        ''' derives it from NENCHO_BURTH, so the two can disagree.
        ''' </summary>
        Private columnNENCHO_NENREI1 As Global.System.Data.DataColumn

        Private columnNENCHO_NENREI2 As Global.System.Data.DataColumn

        Private columnNENCHO_NENREI3 As Global.System.Data.DataColumn

        Private columnNENCHO_NENREI4 As Global.System.Data.DataColumn

        Private columnNENCHO_NENREI5 As Global.System.Data.DataColumn

        Private columnNENCHO_NENREI6 As Global.System.Data.DataColumn

        ''' <summary>
        ''' FUYO and DOKYO, numbered 1 to 6, continue the per-slot pattern. Each suffix pairs with
        ''' the NENCHO_NAME field that has the same number.
        ''' </summary>
        Private columnNENCHO_FUYO1 As Global.System.Data.DataColumn

        Private columnNENCHO_FUYO2 As Global.System.Data.DataColumn

        Private columnNENCHO_FUYO3 As Global.System.Data.DataColumn

        Private columnNENCHO_FUYO4 As Global.System.Data.DataColumn

        Private columnNENCHO_FUYO5 As Global.System.Data.DataColumn

        Private columnNENCHO_FUYO6 As Global.System.Data.DataColumn

        Private columnNENCHO_DOKYO1 As Global.System.Data.DataColumn

        Private columnNENCHO_DOKYO2 As Global.System.Data.DataColumn

        Private columnNENCHO_DOKYO3 As Global.System.Data.DataColumn

        Private columnNENCHO_DOKYO4 As Global.System.Data.DataColumn

        Private columnNENCHO_DOKYO5 As Global.System.Data.DataColumn

        Private columnNENCHO_DOKYO6 As Global.System.Data.DataColumn

        ''' <summary>
        ''' Binds every cached column field by name against the table's current Columns collection.
        ''' An unknown name gives Nothing from the DataColumnCollection indexer rather than an
        ''' exception, so a misspelled name shows up only when that field is first used. Because the
        ''' method is Friend, other code in the assembly can call it again after the columns are
        ''' replaced; doing so points each field at the live DataColumn instead of one removed from
        ''' the table.
        ''' </summary>
        Friend Sub InitVars()
            ' Each assignment is an independent name lookup, so these lines can be reordered
            ' freely, and a column absent from the schema affects only its own field.
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnSCODE = MyBase.Columns("SCODE")
            Me.columnSNO = MyBase.Columns("SNO")
            Me.columnSNAME = MyBase.Columns("SNAME")
            Me.columnFURIGANE = MyBase.Columns("FURIGANE")
            Me.columnYUKYU_SYUTOKU = MyBase.Columns("YUKYU_SYUTOKU")
            Me.columnYUKYU_CNV_FST_F = MyBase.Columns("YUKYU_CNV_FST_F")
            ' This lookup string must match the DAMY spelling used in the schema, not the DUMMY
            ' spelling used further down.
            Me.columnDAMY1 = MyBase.Columns("DAMY1")
            Me.columnKAIGO_JIKKO_F = MyBase.Columns("KAIGO_JIKKO_F")
            Me.columnSYAHO_JIKKO_F = MyBase.Columns("SYAHO_JIKKO_F")
            Me.columnSYAHO_KENKOKU = MyBase.Columns("SYAHO_KENKOKU")
            Me.columnSYAHO_KOUSEIKU = MyBase.Columns("SYAHO_KOUSEIKU")
            Me.columnSYOKUI = MyBase.Columns("SYOKUI")
            Me.columnADRESS1 = MyBase.Columns("ADRESS1")
            Me.columnADRESS2 = MyBase.Columns("ADRESS2")
            Me.columnTEL1 = MyBase.Columns("TEL1")
            Me.columnTEL2 = MyBase.Columns("TEL2")
            Me.columnTEL3 = MyBase.Columns("TEL3")
            Me.columnYOKINKUBUN = MyBase.Columns("YOKINKUBUN")
            Me.columnSEIKU = MyBase.Columns("SEIKU")
            ' BURTH and its three parts are looked up separately. If the schema lacks one part,
            ' only that one field becomes Nothing and the other three still bind.
            Me.columnBURTH = MyBase.Columns("BURTH")
            Me.columnBURTHYEAR = MyBase.Columns("BURTHYEAR")
            Me.columnBURTHMONTH = MyBase.Columns("BURTHMONTH")
            Me.columnBURTHDAY = MyBase.Columns("BURTHDAY")
            Me.columnNYUSYA = MyBase.Columns("NYUSYA")
            Me.columnNYUSYAYEAR = MyBase.Columns("NYUSYAYEAR")
            Me.columnNYUSYAMONTH = MyBase.Columns("NYUSYAMONTH")
            Me.columnNYUSYADAY = MyBase.Columns("NYUSYADAY")
            Me.columnTAISYA = MyBase.Columns("TAISYA")
            Me.columnTAISYAYEAR = MyBase.Columns("TAISYAYEAR")
            Me.columnTAISYAMONTH = MyBase.Columns("TAISYAMONTH")
            Me.columnTAISYADAY = MyBase.Columns("TAISYADAY")
            Me.columnT1 = MyBase.Columns("T1")
            Me.columnT2 = MyBase.Columns("T2")
            Me.columnBIKOU = MyBase.Columns("BIKOU")
            Me.columnDAMY3 = MyBase.Columns("DAMY3")
            Me.columnIRAIBUNKC = MyBase.Columns("IRAIBUNKC")
            Me.columnFURIKOMIBUNKC = MyBase.Columns("FURIKOMIBUNKC")
            Me.columnFREECODE1 = MyBase.Columns("FREECODE1")
            Me.columnFREECODE2 = MyBase.Columns("FREECODE2")
            Me.columnFREECODE3 = MyBase.Columns("FREECODE3")
            Me.columnFREECODE4 = MyBase.Columns("FREECODE4")
            Me.columnFREECODE5 = MyBase.Columns("FREECODE5")
            Me.columnDAMY4 = MyBase.Columns("DAMY4")
            Me.columnKOUZANO = MyBase.Columns("KOUZANO")
            Me.columnDAMY5 = MyBase.Columns("DAMY5")
            Me.columnHOKENC = MyBase.Columns("HOKENC")
            Me.columnDAMY6 = MyBase.Columns("DAMY6")
            Me.columnYAKSHC = MyBase.Columns("YAKSHC")
            Me.columnTEKIYO1 = MyBase.Columns("TEKIYO1")
            Me.columnTEKIYO2 = MyBase.Columns("TEKIYO2")
            ' The NENCHO_ lookups run in blocks of six, one block per attribute, so the nth line
            ' of every block shares suffix n. For example, NENCHO_NAME3, NENCHO_FUYO3 and
            ' NENCHO_DOKYO3 are each the third line of their block.
            Me.columnNENCHO_NAME1 = MyBase.Columns("NENCHO_NAME1")
            Me.columnNENCHO_NAME2 = MyBase.Columns("NENCHO_NAME2")
            Me.columnNENCHO_NAME3 = MyBase.Columns("NENCHO_NAME3")
            Me.columnNENCHO_NAME4 = MyBase.Columns("NENCHO_NAME4")
            Me.columnNENCHO_NAME5 = MyBase.Columns("NENCHO_NAME5")
            Me.columnNENCHO_NAME6 = MyBase.Columns("NENCHO_NAME6")
            Me.columnNENCHO_ZOKUGARA1 = MyBase.Columns("NENCHO_ZOKUGARA1")
            Me.columnNENCHO_ZOKUGARA2 = MyBase.Columns("NENCHO_ZOKUGARA2")
            Me.columnNENCHO_ZOKUGARA3 = MyBase.Columns("NENCHO_ZOKUGARA3")
            Me.columnNENCHO_ZOKUGARA4 = MyBase.Columns("NENCHO_ZOKUGARA4")
            Me.columnNENCHO_ZOKUGARA5 = MyBase.Columns("NENCHO_ZOKUGARA5")
            Me.columnNENCHO_ZOKUGARA6 = MyBase.Columns("NENCHO_ZOKUGARA6")
            Me.columnNENCHO_ZOKUNAME1 = MyBase.Columns("NENCHO_ZOKUNAME1")
            Me.columnNENCHO_ZOKUNAME2 = MyBase.Columns("NENCHO_ZOKUNAME2")
            Me.columnNENCHO_ZOKUNAME3 = MyBase.Columns("NENCHO_ZOKUNAME3")
            Me.columnNENCHO_ZOKUNAME4 = MyBase.Columns("NENCHO_ZOKUNAME4")
            Me.columnNENCHO_ZOKUNAME5 = MyBase.Columns("NENCHO_ZOKUNAME5")
            Me.columnNENCHO_ZOKUNAME6 = MyBase.Columns("NENCHO_ZOKUNAME6")
            ' DUMMY7 is looked up between the ZOKUNAME and BURTH blocks, in the same place as its
            ' declaration. Its position has no bearing on the blocks around it.
            Me.columnDUMMY7 = MyBase.Columns("DUMMY7")
            Me.columnNENCHO_BURTH1 = MyBase.Columns("NENCHO_BURTH1")
            Me.columnNENCHO_BURTH2 = MyBase.Columns("NENCHO_BURTH2")
            Me.columnNENCHO_BURTH3 = MyBase.Columns("NENCHO_BURTH3")
            Me.columnNENCHO_BURTH4 = MyBase.Columns("NENCHO_BURTH4")
            Me.columnNENCHO_BURTH5 = MyBase.Columns("NENCHO_BURTH5")
            Me.columnNENCHO_BURTH6 = MyBase.Columns("NENCHO_BURTH6")
            Me.columnNENCHO_BURTHYEAR1 = MyBase.Columns("NENCHO_BURTHYEAR1")
            Me.columnNENCHO_BURTHYEAR2 = MyBase.Columns("NENCHO_BURTHYEAR2")
            Me.columnNENCHO_BURTHYEAR3 = MyBase.Columns("NENCHO_BURTHYEAR3")
            Me.columnNENCHO_BURTHYEAR4 = MyBase.Columns("NENCHO_BURTHYEAR4")
            Me.columnNENCHO_BURTHYEAR5 = MyBase.Columns("NENCHO_BURTHYEAR5")
            Me.columnNENCHO_BURTHYEAR6 = MyBase.Columns("NENCHO_BURTHYEAR6")
            Me.columnNENCHO_BURTHMONTH1 = MyBase.Columns("NENCHO_BURTHMONTH1")
            Me.columnNENCHO_BURTHMONTH2 = MyBase.Columns("NENCHO_BURTHMONTH2")
            Me.columnNENCHO_BURTHMONTH3 = MyBase.Columns("NENCHO_BURTHMONTH3")
            Me.columnNENCHO_BURTHMONTH4 = MyBase.Columns("NENCHO_BURTHMONTH4")
            Me.columnNENCHO_BURTHMONTH5 = MyBase.Columns("NENCHO_BURTHMONTH5")
            Me.columnNENCHO_BURTHMONTH6 = MyBase.Columns("NENCHO_BURTHMONTH6")
            Me.columnNENCHO_BURTHDAY1 = MyBase.Columns("NENCHO_BURTHDAY1")
            Me.columnNENCHO_BURTHDAY2 = MyBase.Columns("NENCHO_BURTHDAY2")
            Me.columnNENCHO_BURTHDAY3 = MyBase.Columns("NENCHO_BURTHDAY3")
            Me.columnNENCHO_BURTHDAY4 = MyBase.Columns("NENCHO_BURTHDAY4")
            Me.columnNENCHO_BURTHDAY5 = MyBase.Columns("NENCHO_BURTHDAY5")
            Me.columnNENCHO_BURTHDAY6 = MyBase.Columns("NENCHO_BURTHDAY6")
            ' The NENREI block binds each slot's age column independently of the birth-part blocks
            ' just above it.
            Me.columnNENCHO_NENREI1 = MyBase.Columns("NENCHO_NENREI1")
            Me.columnNENCHO_NENREI2 = MyBase.Columns("NENCHO_NENREI2")
            Me.columnNENCHO_NENREI3 = MyBase.Columns("NENCHO_NENREI3")
            Me.columnNENCHO_NENREI4 = MyBase.Columns("NENCHO_NENREI4")
            Me.columnNENCHO_NENREI5 = MyBase.Columns("NENCHO_NENREI5")
            Me.columnNENCHO_NENREI6 = MyBase.Columns("NENCHO_NENREI6")
            Me.columnNENCHO_FUYO1 = MyBase.Columns("NENCHO_FUYO1")
            Me.columnNENCHO_FUYO2 = MyBase.Columns("NENCHO_FUYO2")
            Me.columnNENCHO_FUYO3 = MyBase.Columns("NENCHO_FUYO3")
            Me.columnNENCHO_FUYO4 = MyBase.Columns("NENCHO_FUYO4")
            Me.columnNENCHO_FUYO5 = MyBase.Columns("NENCHO_FUYO5")
            Me.columnNENCHO_FUYO6 = MyBase.Columns("NENCHO_FUYO6")
            Me.columnNENCHO_DOKYO1 = MyBase.Columns("NENCHO_DOKYO1")
            Me.columnNENCHO_DOKYO2 = MyBase.Columns("NENCHO_DOKYO2")
            Me.columnNENCHO_DOKYO3 = MyBase.Columns("NENCHO_DOKYO3")
            Me.columnNENCHO_DOKYO4 = MyBase.Columns("NENCHO_DOKYO4")
            Me.columnNENCHO_DOKYO5 = MyBase.Columns("NENCHO_DOKYO5")
            Me.columnNENCHO_DOKYO6 = MyBase.Columns("NENCHO_DOKYO6")
            ' The SYOGAI, TENKIYO and BIKOU blocks continue the same six-slot numbering, which
            ' brings the per-slot NENCHO_ attributes to thirteen blocks of six lookups each.
            Me.columnNENCHO_SYOGAI1 = MyBase.Columns("NENCHO_SYOGAI1")
            Me.columnNENCHO_SYOGAI2 = MyBase.Columns("NENCHO_SYOGAI2")
            Me.columnNENCHO_SYOGAI3 = MyBase.Columns("NENCHO_SYOGAI3")
            Me.columnNENCHO_SYOGAI4 = MyBase.Columns("NENCHO_SYOGAI4")
            Me.columnNENCHO_SYOGAI5 = MyBase.Columns("NENCHO_SYOGAI5")
            Me.columnNENCHO_SYOGAI6 = MyBase.Columns("NENCHO_SYOGAI6")
            Me.columnNENCHO_TENKIYO1 = MyBase.Columns("NENCHO_TENKIYO1")
            Me.columnNENCHO_TENKIYO2 = MyBase.Columns("NENCHO_TENKIYO2")
            Me.columnNENCHO_TENKIYO3 = MyBase.Columns("NENCHO_TENKIYO3")
            Me.columnNENCHO_TENKIYO4 = MyBase.Columns("NENCHO_TENKIYO4")
            Me.columnNENCHO_TENKIYO5 = MyBase.Columns("NENCHO_TENKIYO5")
            Me.columnNENCHO_TENKIYO6 = MyBase.Columns("NENCHO_TENKIYO6")
            ' NENCHO_BIKOU1 to 6 are distinct from the table-level BIKOU column and from
            ' TUKIN_BIKOU1 to 3. Each name is looked up on its own, so a change to one leaves the
            ' others bound.
            Me.columnNENCHO_BIKOU1 = MyBase.Columns("NENCHO_BIKOU1")
            Me.columnNENCHO_BIKOU2 = MyBase.Columns("NENCHO_BIKOU2")
            Me.columnNENCHO_BIKOU3 = MyBase.Columns("NENCHO_BIKOU3")
            Me.columnNENCHO_BIKOU4 = MyBase.Columns("NENCHO_BIKOU4")
            Me.columnNENCHO_BIKOU5 = MyBase.Columns("NENCHO_BIKOU5")
            Me.columnNENCHO_BIKOU6 = MyBase.Columns("NENCHO_BIKOU6")
            ' The HAIGU_NENCHO_ columns carry no slot number and form a single set apart from the
            ' six numbered slots. Each one reuses an attribute name from the slots: NAME,
            ' ZOKUGARA, ZOKUNAME, BURTH with its year, month and day, and NENREI.
            Me.columnHAIGU_NENCHO_NAME = MyBase.Columns("HAIGU_NENCHO_NAME")
            Me.columnHAIGU_NENCHO_ZOKUGARA = MyBase.Columns("HAIGU_NENCHO_ZOKUGARA")
            Me.columnHAIGU_NENCHO_ZOKUNAME = MyBase.Columns("HAIGU_NENCHO_ZOKUNAME")
            Me.columnHAIGU_NENCHO_BURTH = MyBase.Columns("HAIGU_NENCHO_BURTH")
            Me.columnHAIGU_NENCHO_BURTHYEAR = MyBase.Columns("HAIGU_NENCHO_BURTHYEAR")
            Me.columnHAIGU_NENCHO_BURTHMONTH = MyBase.Columns("HAIGU_NENCHO_BURTHMONTH")
            Me.columnHAIGU_NENCHO_BURTHDAY = MyBase.Columns("HAIGU_NENCHO_BURTHDAY")
            Me.columnHAIGU_NENCHO_NENREI = MyBase.Columns("HAIGU_NENCHO_NENREI")
            ' These YUKYU_ lookups complete the group whose first two members were bound near the
            ' top of the method.
            Me.columnYUKYU_KOSINYM = MyBase.Columns("YUKYU_KOSINYM")
            Me.columnYUKYU_GENDO = MyBase.Columns("YUKYU_GENDO")
            Me.columnYUKYU_KOSINMM = MyBase.Columns("YUKYU_KOSINMM")
            Me.columnYUKYU_MINUSKU = MyBase.Columns("YUKYU_MINUSKU")
            Me.columnYUKYU_FUYOKU = MyBase.Columns("YUKYU_FUYOKU")
            Me.columnYUKYU_KASAN = MyBase.Columns("YUKYU_KASAN")
            ' The TUKIN_ columns come in three numbered slots rather than six, across TUKISU,
            ' SIKYUTUKI, KINGAKU and BIKOU. For example, slot 2 is read through the four fields
            ' ending in 2.
            Me.columnTUKIN_TUKISU1 = MyBase.Columns("TUKIN_TUKISU1")
            Me.columnTUKIN_TUKISU2 = MyBase.Columns("TUKIN_TUKISU2")
            Me.columnTUKIN_TUKISU3 = MyBase.Columns("TUKIN_TUKISU3")
            Me.columnTUKIN_SIKYUTUKI1 = MyBase.Columns("TUKIN_SIKYUTUKI1")
            Me.columnTUKIN_SIKYUTUKI2 = MyBase.Columns("TUKIN_SIKYUTUKI2")
            Me.columnTUKIN_SIKYUTUKI3 = MyBase.Columns("TUKIN_SIKYUTUKI3")
            ' TUKIN_KINGAKU1 to 3 line up by suffix with TUKIN_TUKISU and TUKIN_SIKYUTUKI, so a
            ' change to one slot's numbering has to be made in all four TUKIN_ groups.
            Me.columnTUKIN_KINGAKU1 = MyBase.Columns("TUKIN_KINGAKU1")
            Me.columnTUKIN_KINGAKU2 = MyBase.Columns("TUKIN_KINGAKU2")
            Me.columnTUKIN_KINGAKU3 = MyBase.Columns("TUKIN_KINGAKU3")
            Me.columnTUKIN_BIKOU1 = MyBase.Columns("TUKIN_BIKOU1")
            Me.columnTUKIN_BIKOU2 = MyBase.Columns("TUKIN_BIKOU2")
            Me.columnTUKIN_BIKOU3 = MyBase.Columns("TUKIN_BIKOU3")
            ' RowVersion, LastUpdateUserID and LastUpdateTime are cached like any other column.
            ' This method only binds their fields and neither sets nor compares their values.
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            ' This is the last lookup, so once the method returns, every field it assigns refers
            ' to whatever the Columns collection held under that name at the time of the call.
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub

    End Class

End Class
