Partial Public Class NkyDataIkoESKTITBL2Data
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ESKTITBL2DataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnJimushoID As Global.System.Data.DataColumn
        
        Private columnNaibuID As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI1 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN1 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO1 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU1 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI2 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN2 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO2 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU2 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI3 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN3 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO3 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU3 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI4 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN4 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO4 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU4 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI5 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN5 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO5 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU5 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI6 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN6 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO6 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU6 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI7 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN7 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO7 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU7 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI8 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN8 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO8 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU8 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI9 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN9 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO9 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU9 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI10 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN10 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO10 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU10 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI11 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN11 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO11 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU11 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI12 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN12 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO12 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU12 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI13 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN13 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO13 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU13 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI14 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN14 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO14 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU14 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI15 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN15 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO15 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU15 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI16 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN16 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO16 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU16 As Global.System.Data.DataColumn
        
        Private columnTEATE_MIDASHI17 As Global.System.Data.DataColumn
        
        Private columnTEATE_KOHEN17 As Global.System.Data.DataColumn
        
        Private columnTEATE_HUGO17 As Global.System.Data.DataColumn
        
        Private columnTEATE_KAKU17 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI1 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN1 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO1 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU1 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI2 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN2 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO2 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU2 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI3 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN3 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO3 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU3 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI4 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN4 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO4 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU4 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI5 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN5 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO5 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU5 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI6 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN6 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO6 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU6 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI7 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN7 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO7 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU7 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI8 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN8 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO8 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU8 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI9 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN9 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO9 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU9 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI10 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN10 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO10 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU10 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI11 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN11 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO11 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU11 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI12 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN12 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO12 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU12 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI13 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN13 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO13 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU13 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI14 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN14 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO14 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU14 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI15 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN15 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO15 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU15 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI16 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN16 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO16 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU16 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI17 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN17 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO17 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU17 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI18 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN18 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO18 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU18 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI19 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN19 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO19 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU19 As Global.System.Data.DataColumn
        
        Private columnKOJO_MIDASHI20 As Global.System.Data.DataColumn
        
        Private columnKOJO_KOHEN20 As Global.System.Data.DataColumn
        
        Private columnKOJO_HUGO20 As Global.System.Data.DataColumn
        
        Private columnKOJO_KAKU20 As Global.System.Data.DataColumn
        
        Private columnDAMY1 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN1 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN2 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN3 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN4 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN5 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN6 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN7 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN8 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN9 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN10 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN11 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN12 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN13 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN14 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN15 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN16 As Global.System.Data.DataColumn
        
        Private columnTEATE_ZANGYOKBN17 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN1 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN2 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN3 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN4 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN5 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN6 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN7 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN8 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN9 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN10 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN11 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN12 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN13 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN14 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN15 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN16 As Global.System.Data.DataColumn
        
        Private columnKOYOKBN17 As Global.System.Data.DataColumn
        
        Private columnDAMY2 As Global.System.Data.DataColumn
        
        Private columnDAMY3 As Global.System.Data.DataColumn
        
        Private columnRowVersion As Global.System.Data.DataColumn
        
        Private columnLastUpdateUserID As Global.System.Data.DataColumn
        
        Private columnLastUpdateTime As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnJimushoID = MyBase.Columns("JimushoID")
            Me.columnNaibuID = MyBase.Columns("NaibuID")
            Me.columnTEATE_MIDASHI1 = MyBase.Columns("TEATE_MIDASHI1")
            Me.columnTEATE_KOHEN1 = MyBase.Columns("TEATE_KOHEN1")
            Me.columnTEATE_HUGO1 = MyBase.Columns("TEATE_HUGO1")
            Me.columnTEATE_KAKU1 = MyBase.Columns("TEATE_KAKU1")
            Me.columnTEATE_MIDASHI2 = MyBase.Columns("TEATE_MIDASHI2")
            Me.columnTEATE_KOHEN2 = MyBase.Columns("TEATE_KOHEN2")
            Me.columnTEATE_HUGO2 = MyBase.Columns("TEATE_HUGO2")
            Me.columnTEATE_KAKU2 = MyBase.Columns("TEATE_KAKU2")
            Me.columnTEATE_MIDASHI3 = MyBase.Columns("TEATE_MIDASHI3")
            Me.columnTEATE_KOHEN3 = MyBase.Columns("TEATE_KOHEN3")
            Me.columnTEATE_HUGO3 = MyBase.Columns("TEATE_HUGO3")
            Me.columnTEATE_KAKU3 = MyBase.Columns("TEATE_KAKU3")
            Me.columnTEATE_MIDASHI4 = MyBase.Columns("TEATE_MIDASHI4")
            Me.columnTEATE_KOHEN4 = MyBase.Columns("TEATE_KOHEN4")
            Me.columnTEATE_HUGO4 = MyBase.Columns("TEATE_HUGO4")
            Me.columnTEATE_KAKU4 = MyBase.Columns("TEATE_KAKU4")
            Me.columnTEATE_MIDASHI5 = MyBase.Columns("TEATE_MIDASHI5")
            Me.columnTEATE_KOHEN5 = MyBase.Columns("TEATE_KOHEN5")
            Me.columnTEATE_HUGO5 = MyBase.Columns("TEATE_HUGO5")
            Me.columnTEATE_KAKU5 = MyBase.Columns("TEATE_KAKU5")
            Me.columnTEATE_MIDASHI6 = MyBase.Columns("TEATE_MIDASHI6")
            Me.columnTEATE_KOHEN6 = MyBase.Columns("TEATE_KOHEN6")
            Me.columnTEATE_HUGO6 = MyBase.Columns("TEATE_HUGO6")
            Me.columnTEATE_KAKU6 = MyBase.Columns("TEATE_KAKU6")
            Me.columnTEATE_MIDASHI7 = MyBase.Columns("TEATE_MIDASHI7")
            Me.columnTEATE_KOHEN7 = MyBase.Columns("TEATE_KOHEN7")
            Me.columnTEATE_HUGO7 = MyBase.Columns("TEATE_HUGO7")
            Me.columnTEATE_KAKU7 = MyBase.Columns("TEATE_KAKU7")
            Me.columnTEATE_MIDASHI8 = MyBase.Columns("TEATE_MIDASHI8")
            Me.columnTEATE_KOHEN8 = MyBase.Columns("TEATE_KOHEN8")
            Me.columnTEATE_HUGO8 = MyBase.Columns("TEATE_HUGO8")
            Me.columnTEATE_KAKU8 = MyBase.Columns("TEATE_KAKU8")
            Me.columnTEATE_MIDASHI9 = MyBase.Columns("TEATE_MIDASHI9")
            Me.columnTEATE_KOHEN9 = MyBase.Columns("TEATE_KOHEN9")
            Me.columnTEATE_HUGO9 = MyBase.Columns("TEATE_HUGO9")
            Me.columnTEATE_KAKU9 = MyBase.Columns("TEATE_KAKU9")
            Me.columnTEATE_MIDASHI10 = MyBase.Columns("TEATE_MIDASHI10")
            Me.columnTEATE_KOHEN10 = MyBase.Columns("TEATE_KOHEN10")
            Me.columnTEATE_HUGO10 = MyBase.Columns("TEATE_HUGO10")
            Me.columnTEATE_KAKU10 = MyBase.Columns("TEATE_KAKU10")
            Me.columnTEATE_MIDASHI11 = MyBase.Columns("TEATE_MIDASHI11")
            Me.columnTEATE_KOHEN11 = MyBase.Columns("TEATE_KOHEN11")
            Me.columnTEATE_HUGO11 = MyBase.Columns("TEATE_HUGO11")
            Me.columnTEATE_KAKU11 = MyBase.Columns("TEATE_KAKU11")
            Me.columnTEATE_MIDASHI12 = MyBase.Columns("TEATE_MIDASHI12")
            Me.columnTEATE_KOHEN12 = MyBase.Columns("TEATE_KOHEN12")
            Me.columnTEATE_HUGO12 = MyBase.Columns("TEATE_HUGO12")
            Me.columnTEATE_KAKU12 = MyBase.Columns("TEATE_KAKU12")
            Me.columnTEATE_MIDASHI13 = MyBase.Columns("TEATE_MIDASHI13")
            Me.columnTEATE_KOHEN13 = MyBase.Columns("TEATE_KOHEN13")
            Me.columnTEATE_HUGO13 = MyBase.Columns("TEATE_HUGO13")
            Me.columnTEATE_KAKU13 = MyBase.Columns("TEATE_KAKU13")
            Me.columnTEATE_MIDASHI14 = MyBase.Columns("TEATE_MIDASHI14")
            Me.columnTEATE_KOHEN14 = MyBase.Columns("TEATE_KOHEN14")
            Me.columnTEATE_HUGO14 = MyBase.Columns("TEATE_HUGO14")
            Me.columnTEATE_KAKU14 = MyBase.Columns("TEATE_KAKU14")
            Me.columnTEATE_MIDASHI15 = MyBase.Columns("TEATE_MIDASHI15")
            Me.columnTEATE_KOHEN15 = MyBase.Columns("TEATE_KOHEN15")
            Me.columnTEATE_HUGO15 = MyBase.Columns("TEATE_HUGO15")
            Me.columnTEATE_KAKU15 = MyBase.Columns("TEATE_KAKU15")
            Me.columnTEATE_MIDASHI16 = MyBase.Columns("TEATE_MIDASHI16")
            Me.columnTEATE_KOHEN16 = MyBase.Columns("TEATE_KOHEN16")
            Me.columnTEATE_HUGO16 = MyBase.Columns("TEATE_HUGO16")
            Me.columnTEATE_KAKU16 = MyBase.Columns("TEATE_KAKU16")
            Me.columnTEATE_MIDASHI17 = MyBase.Columns("TEATE_MIDASHI17")
            Me.columnTEATE_KOHEN17 = MyBase.Columns("TEATE_KOHEN17")
            Me.columnTEATE_HUGO17 = MyBase.Columns("TEATE_HUGO17")
            Me.columnTEATE_KAKU17 = MyBase.Columns("TEATE_KAKU17")
            Me.columnKOJO_MIDASHI1 = MyBase.Columns("KOJO_MIDASHI1")
            Me.columnKOJO_KOHEN1 = MyBase.Columns("KOJO_KOHEN1")
            Me.columnKOJO_HUGO1 = MyBase.Columns("KOJO_HUGO1")
            Me.columnKOJO_KAKU1 = MyBase.Columns("KOJO_KAKU1")
            Me.columnKOJO_MIDASHI2 = MyBase.Columns("KOJO_MIDASHI2")
            Me.columnKOJO_KOHEN2 = MyBase.Columns("KOJO_KOHEN2")
            Me.columnKOJO_HUGO2 = MyBase.Columns("KOJO_HUGO2")
            Me.columnKOJO_KAKU2 = MyBase.Columns("KOJO_KAKU2")
            Me.columnKOJO_MIDASHI3 = MyBase.Columns("KOJO_MIDASHI3")
            Me.columnKOJO_KOHEN3 = MyBase.Columns("KOJO_KOHEN3")
            Me.columnKOJO_HUGO3 = MyBase.Columns("KOJO_HUGO3")
            Me.columnKOJO_KAKU3 = MyBase.Columns("KOJO_KAKU3")
            Me.columnKOJO_MIDASHI4 = MyBase.Columns("KOJO_MIDASHI4")
            Me.columnKOJO_KOHEN4 = MyBase.Columns("KOJO_KOHEN4")
            Me.columnKOJO_HUGO4 = MyBase.Columns("KOJO_HUGO4")
            Me.columnKOJO_KAKU4 = MyBase.Columns("KOJO_KAKU4")
            Me.columnKOJO_MIDASHI5 = MyBase.Columns("KOJO_MIDASHI5")
            Me.columnKOJO_KOHEN5 = MyBase.Columns("KOJO_KOHEN5")
            Me.columnKOJO_HUGO5 = MyBase.Columns("KOJO_HUGO5")
            Me.columnKOJO_KAKU5 = MyBase.Columns("KOJO_KAKU5")
            Me.columnKOJO_MIDASHI6 = MyBase.Columns("KOJO_MIDASHI6")
            Me.columnKOJO_KOHEN6 = MyBase.Columns("KOJO_KOHEN6")
            Me.columnKOJO_HUGO6 = MyBase.Columns("KOJO_HUGO6")
            Me.columnKOJO_KAKU6 = MyBase.Columns("KOJO_KAKU6")
            Me.columnKOJO_MIDASHI7 = MyBase.Columns("KOJO_MIDASHI7")
            Me.columnKOJO_KOHEN7 = MyBase.Columns("KOJO_KOHEN7")
            Me.columnKOJO_HUGO7 = MyBase.Columns("KOJO_HUGO7")
            Me.columnKOJO_KAKU7 = MyBase.Columns("KOJO_KAKU7")
            Me.columnKOJO_MIDASHI8 = MyBase.Columns("KOJO_MIDASHI8")
            Me.columnKOJO_KOHEN8 = MyBase.Columns("KOJO_KOHEN8")
            Me.columnKOJO_HUGO8 = MyBase.Columns("KOJO_HUGO8")
            Me.columnKOJO_KAKU8 = MyBase.Columns("KOJO_KAKU8")
            Me.columnKOJO_MIDASHI9 = MyBase.Columns("KOJO_MIDASHI9")
            Me.columnKOJO_KOHEN9 = MyBase.Columns("KOJO_KOHEN9")
            Me.columnKOJO_HUGO9 = MyBase.Columns("KOJO_HUGO9")
            Me.columnKOJO_KAKU9 = MyBase.Columns("KOJO_KAKU9")
            Me.columnKOJO_MIDASHI10 = MyBase.Columns("KOJO_MIDASHI10")
            Me.columnKOJO_KOHEN10 = MyBase.Columns("KOJO_KOHEN10")
            Me.columnKOJO_HUGO10 = MyBase.Columns("KOJO_HUGO10")
            Me.columnKOJO_KAKU10 = MyBase.Columns("KOJO_KAKU10")
            Me.columnKOJO_MIDASHI11 = MyBase.Columns("KOJO_MIDASHI11")
            Me.columnKOJO_KOHEN11 = MyBase.Columns("KOJO_KOHEN11")
            Me.columnKOJO_HUGO11 = MyBase.Columns("KOJO_HUGO11")
            Me.columnKOJO_KAKU11 = MyBase.Columns("KOJO_KAKU11")
            Me.columnKOJO_MIDASHI12 = MyBase.Columns("KOJO_MIDASHI12")
            Me.columnKOJO_KOHEN12 = MyBase.Columns("KOJO_KOHEN12")
            Me.columnKOJO_HUGO12 = MyBase.Columns("KOJO_HUGO12")
            Me.columnKOJO_KAKU12 = MyBase.Columns("KOJO_KAKU12")
            Me.columnKOJO_MIDASHI13 = MyBase.Columns("KOJO_MIDASHI13")
            Me.columnKOJO_KOHEN13 = MyBase.Columns("KOJO_KOHEN13")
            Me.columnKOJO_HUGO13 = MyBase.Columns("KOJO_HUGO13")
            Me.columnKOJO_KAKU13 = MyBase.Columns("KOJO_KAKU13")
            Me.columnKOJO_MIDASHI14 = MyBase.Columns("KOJO_MIDASHI14")
            Me.columnKOJO_KOHEN14 = MyBase.Columns("KOJO_KOHEN14")
            Me.columnKOJO_HUGO14 = MyBase.Columns("KOJO_HUGO14")
            Me.columnKOJO_KAKU14 = MyBase.Columns("KOJO_KAKU14")
            Me.columnKOJO_MIDASHI15 = MyBase.Columns("KOJO_MIDASHI15")
            Me.columnKOJO_KOHEN15 = MyBase.Columns("KOJO_KOHEN15")
            Me.columnKOJO_HUGO15 = MyBase.Columns("KOJO_HUGO15")
            Me.columnKOJO_KAKU15 = MyBase.Columns("KOJO_KAKU15")
            Me.columnKOJO_MIDASHI16 = MyBase.Columns("KOJO_MIDASHI16")
            Me.columnKOJO_KOHEN16 = MyBase.Columns("KOJO_KOHEN16")
            Me.columnKOJO_HUGO16 = MyBase.Columns("KOJO_HUGO16")
            Me.columnKOJO_KAKU16 = MyBase.Columns("KOJO_KAKU16")
            Me.columnKOJO_MIDASHI17 = MyBase.Columns("KOJO_MIDASHI17")
            Me.columnKOJO_KOHEN17 = MyBase.Columns("KOJO_KOHEN17")
            Me.columnKOJO_HUGO17 = MyBase.Columns("KOJO_HUGO17")
            Me.columnKOJO_KAKU17 = MyBase.Columns("KOJO_KAKU17")
            Me.columnKOJO_MIDASHI18 = MyBase.Columns("KOJO_MIDASHI18")
            Me.columnKOJO_KOHEN18 = MyBase.Columns("KOJO_KOHEN18")
            Me.columnKOJO_HUGO18 = MyBase.Columns("KOJO_HUGO18")
            Me.columnKOJO_KAKU18 = MyBase.Columns("KOJO_KAKU18")
            Me.columnKOJO_MIDASHI19 = MyBase.Columns("KOJO_MIDASHI19")
            Me.columnKOJO_KOHEN19 = MyBase.Columns("KOJO_KOHEN19")
            Me.columnKOJO_HUGO19 = MyBase.Columns("KOJO_HUGO19")
            Me.columnKOJO_KAKU19 = MyBase.Columns("KOJO_KAKU19")
            Me.columnKOJO_MIDASHI20 = MyBase.Columns("KOJO_MIDASHI20")
            Me.columnKOJO_KOHEN20 = MyBase.Columns("KOJO_KOHEN20")
            Me.columnKOJO_HUGO20 = MyBase.Columns("KOJO_HUGO20")
            Me.columnKOJO_KAKU20 = MyBase.Columns("KOJO_KAKU20")
            Me.columnDAMY1 = MyBase.Columns("DAMY1")
            Me.columnTEATE_ZANGYOKBN1 = MyBase.Columns("TEATE_ZANGYOKBN1")
            Me.columnTEATE_ZANGYOKBN2 = MyBase.Columns("TEATE_ZANGYOKBN2")
            Me.columnTEATE_ZANGYOKBN3 = MyBase.Columns("TEATE_ZANGYOKBN3")
            Me.columnTEATE_ZANGYOKBN4 = MyBase.Columns("TEATE_ZANGYOKBN4")
            Me.columnTEATE_ZANGYOKBN5 = MyBase.Columns("TEATE_ZANGYOKBN5")
            Me.columnTEATE_ZANGYOKBN6 = MyBase.Columns("TEATE_ZANGYOKBN6")
            Me.columnTEATE_ZANGYOKBN7 = MyBase.Columns("TEATE_ZANGYOKBN7")
            Me.columnTEATE_ZANGYOKBN8 = MyBase.Columns("TEATE_ZANGYOKBN8")
            Me.columnTEATE_ZANGYOKBN9 = MyBase.Columns("TEATE_ZANGYOKBN9")
            Me.columnTEATE_ZANGYOKBN10 = MyBase.Columns("TEATE_ZANGYOKBN10")
            Me.columnTEATE_ZANGYOKBN11 = MyBase.Columns("TEATE_ZANGYOKBN11")
            Me.columnTEATE_ZANGYOKBN12 = MyBase.Columns("TEATE_ZANGYOKBN12")
            Me.columnTEATE_ZANGYOKBN13 = MyBase.Columns("TEATE_ZANGYOKBN13")
            Me.columnTEATE_ZANGYOKBN14 = MyBase.Columns("TEATE_ZANGYOKBN14")
            Me.columnTEATE_ZANGYOKBN15 = MyBase.Columns("TEATE_ZANGYOKBN15")
            Me.columnTEATE_ZANGYOKBN16 = MyBase.Columns("TEATE_ZANGYOKBN16")
            Me.columnTEATE_ZANGYOKBN17 = MyBase.Columns("TEATE_ZANGYOKBN17")
            Me.columnKOYOKBN1 = MyBase.Columns("KOYOKBN1")
            Me.columnKOYOKBN2 = MyBase.Columns("KOYOKBN2")
            Me.columnKOYOKBN3 = MyBase.Columns("KOYOKBN3")
            Me.columnKOYOKBN4 = MyBase.Columns("KOYOKBN4")
            Me.columnKOYOKBN5 = MyBase.Columns("KOYOKBN5")
            Me.columnKOYOKBN6 = MyBase.Columns("KOYOKBN6")
            Me.columnKOYOKBN7 = MyBase.Columns("KOYOKBN7")
            Me.columnKOYOKBN8 = MyBase.Columns("KOYOKBN8")
            Me.columnKOYOKBN9 = MyBase.Columns("KOYOKBN9")
            Me.columnKOYOKBN10 = MyBase.Columns("KOYOKBN10")
            Me.columnKOYOKBN11 = MyBase.Columns("KOYOKBN11")
            Me.columnKOYOKBN12 = MyBase.Columns("KOYOKBN12")
            Me.columnKOYOKBN13 = MyBase.Columns("KOYOKBN13")
            Me.columnKOYOKBN14 = MyBase.Columns("KOYOKBN14")
            Me.columnKOYOKBN15 = MyBase.Columns("KOYOKBN15")
            Me.columnKOYOKBN16 = MyBase.Columns("KOYOKBN16")
            Me.columnKOYOKBN17 = MyBase.Columns("KOYOKBN17")
            Me.columnDAMY2 = MyBase.Columns("DAMY2")
            Me.columnDAMY3 = MyBase.Columns("DAMY3")
            Me.columnRowVersion = MyBase.Columns("RowVersion")
            Me.columnLastUpdateUserID = MyBase.Columns("LastUpdateUserID")
            Me.columnLastUpdateTime = MyBase.Columns("LastUpdateTime")
        End Sub
        
    End Class
    
End Class
