Option Strict Off
Option Explicit On

Partial Public Class CNkyShotokuKakudaiOutputMeisaiData
    Inherits Global.System.Data.DataSet
    
    Partial Public Class C_NkyShotokuKakudaiOutputMeisaiDataTable
        Inherits Global.System.Data.TypedTableBase(Of C_NkyShotokuKakudaiOutputMeisaiRow)
        
        Private columnKanriID As Global.System.Data.DataColumn
        
        Private columnShainCode As Global.System.Data.DataColumn
        
        Private columnShainName As Global.System.Data.DataColumn
        
        Private columnShainNameFurigana As Global.System.Data.DataColumn
        
        Private columnBirthday As Global.System.Data.DataColumn
        
        Private columnRodoHokenYakushokuKbn As Global.System.Data.DataColumn
        
        Private columnNyushaYmd As Global.System.Data.DataColumn
        
        Private columnTaishokuYmd As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu1 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu2 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu3 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu4 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu5 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu6 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu7 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu8 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu9 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu10 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu11 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyu12 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu1 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu2 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu3 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu4 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu5 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu6 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu7 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu8 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu9 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu10 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu11 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyu12 As Global.System.Data.DataColumn
        
        Private columnZennenShainCode As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei1 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei2 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei3 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei4 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei5 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei6 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei7 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei8 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei9 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei10 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei11 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuHikazei12 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei1 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei2 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei3 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei4 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei5 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei6 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei7 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei8 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei9 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei10 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei11 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuHikazei12 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei1 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei2 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei3 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei4 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei5 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei6 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei7 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei8 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei9 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei10 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei11 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyuKazei12 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei1 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei2 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei3 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei4 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei5 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei6 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei7 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei8 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei9 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei10 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei11 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyuKazei12 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi1 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi2 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi3 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi4 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi5 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi6 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi7 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi8 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi9 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi10 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi11 As Global.System.Data.DataColumn
        
        Private columnKyuyoShikyubi12 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi1 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi2 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi3 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi4 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi5 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi6 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi7 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi8 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi9 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi10 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi11 As Global.System.Data.DataColumn
        
        Private columnShoyoShikyubi12 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddC_NkyShotokuKakudaiOutputMeisaiRow( _
                    ByVal KanriID As Integer,  _
                    ByVal ShainCode As String,  _
                    ByVal ShainName As String,  _
                    ByVal ShainNameFurigana As String,  _
                    ByVal Birthday As Date,  _
                    ByVal RodoHokenYakushokuKbn As String,  _
                    ByVal NyushaYmd As Date,  _
                    ByVal TaishokuYmd As Date,  _
                    ByVal KyuyoShikyu1 As Decimal,  _
                    ByVal KyuyoShikyu2 As Decimal,  _
                    ByVal KyuyoShikyu3 As Decimal,  _
                    ByVal KyuyoShikyu4 As Decimal,  _
                    ByVal KyuyoShikyu5 As Decimal,  _
                    ByVal KyuyoShikyu6 As Decimal,  _
                    ByVal KyuyoShikyu7 As Decimal,  _
                    ByVal KyuyoShikyu8 As Decimal,  _
                    ByVal KyuyoShikyu9 As Decimal,  _
                    ByVal KyuyoShikyu10 As Decimal,  _
                    ByVal KyuyoShikyu11 As Decimal,  _
                    ByVal KyuyoShikyu12 As Decimal,  _
                    ByVal ShoyoShikyu1 As Decimal,  _
                    ByVal ShoyoShikyu2 As Decimal,  _
                    ByVal ShoyoShikyu3 As Decimal,  _
                    ByVal ShoyoShikyu4 As Decimal,  _
                    ByVal ShoyoShikyu5 As Decimal,  _
                    ByVal ShoyoShikyu6 As Decimal,  _
                    ByVal ShoyoShikyu7 As Decimal,  _
                    ByVal ShoyoShikyu8 As Decimal,  _
                    ByVal ShoyoShikyu9 As Decimal,  _
                    ByVal ShoyoShikyu10 As Decimal,  _
                    ByVal ShoyoShikyu11 As Decimal,  _
                    ByVal ShoyoShikyu12 As Decimal,  _
                    ByVal ZennenShainCode As String,  _
                    ByVal KyuyoShikyuHikazei1 As Decimal,  _
                    ByVal KyuyoShikyuHikazei2 As Decimal,  _
                    ByVal KyuyoShikyuHikazei3 As Decimal,  _
                    ByVal KyuyoShikyuHikazei4 As Decimal,  _
                    ByVal KyuyoShikyuHikazei5 As Decimal,  _
                    ByVal KyuyoShikyuHikazei6 As Decimal,  _
                    ByVal KyuyoShikyuHikazei7 As Decimal,  _
                    ByVal KyuyoShikyuHikazei8 As Decimal,  _
                    ByVal KyuyoShikyuHikazei9 As Decimal,  _
                    ByVal KyuyoShikyuHikazei10 As Decimal,  _
                    ByVal KyuyoShikyuHikazei11 As Decimal,  _
                    ByVal KyuyoShikyuHikazei12 As Decimal,  _
                    ByVal ShoyoShikyuHikazei1 As Decimal,  _
                    ByVal ShoyoShikyuHikazei2 As Decimal,  _
                    ByVal ShoyoShikyuHikazei3 As Decimal,  _
                    ByVal ShoyoShikyuHikazei4 As Decimal,  _
                    ByVal ShoyoShikyuHikazei5 As Decimal,  _
                    ByVal ShoyoShikyuHikazei6 As Decimal,  _
                    ByVal ShoyoShikyuHikazei7 As Decimal,  _
                    ByVal ShoyoShikyuHikazei8 As Decimal,  _
                    ByVal ShoyoShikyuHikazei9 As Decimal,  _
                    ByVal ShoyoShikyuHikazei10 As Decimal,  _
                    ByVal ShoyoShikyuHikazei11 As Decimal,  _
                    ByVal ShoyoShikyuHikazei12 As Decimal,  _
                    ByVal KyuyoShikyuKazei1 As Decimal,  _
                    ByVal KyuyoShikyuKazei2 As Decimal,  _
                    ByVal KyuyoShikyuKazei3 As Decimal,  _
                    ByVal KyuyoShikyuKazei4 As Decimal,  _
                    ByVal KyuyoShikyuKazei5 As Decimal,  _
                    ByVal KyuyoShikyuKazei6 As Decimal,  _
                    ByVal KyuyoShikyuKazei7 As Decimal,  _
                    ByVal KyuyoShikyuKazei8 As Decimal,  _
                    ByVal KyuyoShikyuKazei9 As Decimal,  _
                    ByVal KyuyoShikyuKazei10 As Decimal,  _
                    ByVal KyuyoShikyuKazei11 As Decimal,  _
                    ByVal KyuyoShikyuKazei12 As Decimal,  _
                    ByVal ShoyoShikyuKazei1 As Decimal,  _
                    ByVal ShoyoShikyuKazei2 As Decimal,  _
                    ByVal ShoyoShikyuKazei3 As Decimal,  _
                    ByVal ShoyoShikyuKazei4 As Decimal,  _
                    ByVal ShoyoShikyuKazei5 As Decimal,  _
                    ByVal ShoyoShikyuKazei6 As Decimal,  _
                    ByVal ShoyoShikyuKazei7 As Decimal,  _
                    ByVal ShoyoShikyuKazei8 As Decimal,  _
                    ByVal ShoyoShikyuKazei9 As Decimal,  _
                    ByVal ShoyoShikyuKazei10 As Decimal,  _
                    ByVal ShoyoShikyuKazei11 As Decimal,  _
                    ByVal ShoyoShikyuKazei12 As Decimal,  _
                    ByVal KyuyoShikyubi1 As Date,  _
                    ByVal KyuyoShikyubi2 As Date,  _
                    ByVal KyuyoShikyubi3 As Date,  _
                    ByVal KyuyoShikyubi4 As Date,  _
                    ByVal KyuyoShikyubi5 As Date,  _
                    ByVal KyuyoShikyubi6 As Date,  _
                    ByVal KyuyoShikyubi7 As Date,  _
                    ByVal KyuyoShikyubi8 As Date,  _
                    ByVal KyuyoShikyubi9 As Date,  _
                    ByVal KyuyoShikyubi10 As Date,  _
                    ByVal KyuyoShikyubi11 As Date,  _
                    ByVal KyuyoShikyubi12 As Date,  _
                    ByVal ShoyoShikyubi1 As Date,  _
                    ByVal ShoyoShikyubi2 As Date,  _
                    ByVal ShoyoShikyubi3 As Date,  _
                    ByVal ShoyoShikyubi4 As Date,  _
                    ByVal ShoyoShikyubi5 As Date,  _
                    ByVal ShoyoShikyubi6 As Date,  _
                    ByVal ShoyoShikyubi7 As Date,  _
                    ByVal ShoyoShikyubi8 As Date,  _
                    ByVal ShoyoShikyubi9 As Date,  _
                    ByVal ShoyoShikyubi10 As Date,  _
                    ByVal ShoyoShikyubi11 As Date,  _
                    ByVal ShoyoShikyubi12 As Date) As C_NkyShotokuKakudaiOutputMeisaiRow
            Dim rowC_NkyShotokuKakudaiOutputMeisaiRow As C_NkyShotokuKakudaiOutputMeisaiRow = CType(Me.NewRow,C_NkyShotokuKakudaiOutputMeisaiRow)
            Dim columnValuesArray() As Object = New Object() {KanriID, ShainCode, ShainName, ShainNameFurigana, Birthday, RodoHokenYakushokuKbn, NyushaYmd, TaishokuYmd, KyuyoShikyu1, KyuyoShikyu2, KyuyoShikyu3, KyuyoShikyu4, KyuyoShikyu5, KyuyoShikyu6, KyuyoShikyu7, KyuyoShikyu8, KyuyoShikyu9, KyuyoShikyu10, KyuyoShikyu11, KyuyoShikyu12, ShoyoShikyu1, ShoyoShikyu2, ShoyoShikyu3, ShoyoShikyu4, ShoyoShikyu5, ShoyoShikyu6, ShoyoShikyu7, ShoyoShikyu8, ShoyoShikyu9, ShoyoShikyu10, ShoyoShikyu11, ShoyoShikyu12, ZennenShainCode, KyuyoShikyuHikazei1, KyuyoShikyuHikazei2, KyuyoShikyuHikazei3, KyuyoShikyuHikazei4, KyuyoShikyuHikazei5, KyuyoShikyuHikazei6, KyuyoShikyuHikazei7, KyuyoShikyuHikazei8, KyuyoShikyuHikazei9, KyuyoShikyuHikazei10, KyuyoShikyuHikazei11, KyuyoShikyuHikazei12, ShoyoShikyuHikazei1, ShoyoShikyuHikazei2, ShoyoShikyuHikazei3, ShoyoShikyuHikazei4, ShoyoShikyuHikazei5, ShoyoShikyuHikazei6, ShoyoShikyuHikazei7, ShoyoShikyuHikazei8, ShoyoShikyuHikazei9, ShoyoShikyuHikazei10, ShoyoShikyuHikazei11, ShoyoShikyuHikazei12, KyuyoShikyuKazei1, KyuyoShikyuKazei2, KyuyoShikyuKazei3, KyuyoShikyuKazei4, KyuyoShikyuKazei5, KyuyoShikyuKazei6, KyuyoShikyuKazei7, KyuyoShikyuKazei8, KyuyoShikyuKazei9, KyuyoShikyuKazei10, KyuyoShikyuKazei11, KyuyoShikyuKazei12, ShoyoShikyuKazei1, ShoyoShikyuKazei2, ShoyoShikyuKazei3, ShoyoShikyuKazei4, ShoyoShikyuKazei5, ShoyoShikyuKazei6, ShoyoShikyuKazei7, ShoyoShikyuKazei8, ShoyoShikyuKazei9, ShoyoShikyuKazei10, ShoyoShikyuKazei11, ShoyoShikyuKazei12, KyuyoShikyubi1, KyuyoShikyubi2, KyuyoShikyubi3, KyuyoShikyubi4, KyuyoShikyubi5, KyuyoShikyubi6, KyuyoShikyubi7, KyuyoShikyubi8, KyuyoShikyubi9, KyuyoShikyubi10, KyuyoShikyubi11, KyuyoShikyubi12, ShoyoShikyubi1, ShoyoShikyubi2, ShoyoShikyubi3, ShoyoShikyubi4, ShoyoShikyubi5, ShoyoShikyubi6, ShoyoShikyubi7, ShoyoShikyubi8, ShoyoShikyubi9, ShoyoShikyubi10, ShoyoShikyubi11, ShoyoShikyubi12}
            rowC_NkyShotokuKakudaiOutputMeisaiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowC_NkyShotokuKakudaiOutputMeisaiRow)
            Return rowC_NkyShotokuKakudaiOutputMeisaiRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByKanriID(ByVal KanriID As Integer) As C_NkyShotokuKakudaiOutputMeisaiRow
            Return CType(Me.Rows.Find(New Object() {KanriID}),C_NkyShotokuKakudaiOutputMeisaiRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As C_NkyShotokuKakudaiOutputMeisaiDataTable = CType(MyBase.Clone,C_NkyShotokuKakudaiOutputMeisaiDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New C_NkyShotokuKakudaiOutputMeisaiDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnKanriID = MyBase.Columns("KanriID")
            Me.columnShainCode = MyBase.Columns("ShainCode")
            Me.columnShainName = MyBase.Columns("ShainName")
            Me.columnShainNameFurigana = MyBase.Columns("ShainNameFurigana")
            Me.columnBirthday = MyBase.Columns("Birthday")
            Me.columnRodoHokenYakushokuKbn = MyBase.Columns("RodoHokenYakushokuKbn")
            Me.columnNyushaYmd = MyBase.Columns("NyushaYmd")
            Me.columnTaishokuYmd = MyBase.Columns("TaishokuYmd")
            Me.columnKyuyoShikyu1 = MyBase.Columns("KyuyoShikyu1")
            Me.columnKyuyoShikyu2 = MyBase.Columns("KyuyoShikyu2")
            Me.columnKyuyoShikyu3 = MyBase.Columns("KyuyoShikyu3")
            Me.columnKyuyoShikyu4 = MyBase.Columns("KyuyoShikyu4")
            Me.columnKyuyoShikyu5 = MyBase.Columns("KyuyoShikyu5")
            Me.columnKyuyoShikyu6 = MyBase.Columns("KyuyoShikyu6")
            Me.columnKyuyoShikyu7 = MyBase.Columns("KyuyoShikyu7")
            Me.columnKyuyoShikyu8 = MyBase.Columns("KyuyoShikyu8")
            Me.columnKyuyoShikyu9 = MyBase.Columns("KyuyoShikyu9")
            Me.columnKyuyoShikyu10 = MyBase.Columns("KyuyoShikyu10")
            Me.columnKyuyoShikyu11 = MyBase.Columns("KyuyoShikyu11")
            Me.columnKyuyoShikyu12 = MyBase.Columns("KyuyoShikyu12")
            Me.columnShoyoShikyu1 = MyBase.Columns("ShoyoShikyu1")
            Me.columnShoyoShikyu2 = MyBase.Columns("ShoyoShikyu2")
            Me.columnShoyoShikyu3 = MyBase.Columns("ShoyoShikyu3")
            Me.columnShoyoShikyu4 = MyBase.Columns("ShoyoShikyu4")
            Me.columnShoyoShikyu5 = MyBase.Columns("ShoyoShikyu5")
            Me.columnShoyoShikyu6 = MyBase.Columns("ShoyoShikyu6")
            Me.columnShoyoShikyu7 = MyBase.Columns("ShoyoShikyu7")
            Me.columnShoyoShikyu8 = MyBase.Columns("ShoyoShikyu8")
            Me.columnShoyoShikyu9 = MyBase.Columns("ShoyoShikyu9")
            Me.columnShoyoShikyu10 = MyBase.Columns("ShoyoShikyu10")
            Me.columnShoyoShikyu11 = MyBase.Columns("ShoyoShikyu11")
            Me.columnShoyoShikyu12 = MyBase.Columns("ShoyoShikyu12")
            Me.columnZennenShainCode = MyBase.Columns("ZennenShainCode")
            Me.columnKyuyoShikyuHikazei1 = MyBase.Columns("KyuyoShikyuHikazei1")
            Me.columnKyuyoShikyuHikazei2 = MyBase.Columns("KyuyoShikyuHikazei2")
            Me.columnKyuyoShikyuHikazei3 = MyBase.Columns("KyuyoShikyuHikazei3")
            Me.columnKyuyoShikyuHikazei4 = MyBase.Columns("KyuyoShikyuHikazei4")
            Me.columnKyuyoShikyuHikazei5 = MyBase.Columns("KyuyoShikyuHikazei5")
            Me.columnKyuyoShikyuHikazei6 = MyBase.Columns("KyuyoShikyuHikazei6")
            Me.columnKyuyoShikyuHikazei7 = MyBase.Columns("KyuyoShikyuHikazei7")
            Me.columnKyuyoShikyuHikazei8 = MyBase.Columns("KyuyoShikyuHikazei8")
            Me.columnKyuyoShikyuHikazei9 = MyBase.Columns("KyuyoShikyuHikazei9")
            Me.columnKyuyoShikyuHikazei10 = MyBase.Columns("KyuyoShikyuHikazei10")
            Me.columnKyuyoShikyuHikazei11 = MyBase.Columns("KyuyoShikyuHikazei11")
            Me.columnKyuyoShikyuHikazei12 = MyBase.Columns("KyuyoShikyuHikazei12")
            Me.columnShoyoShikyuHikazei1 = MyBase.Columns("ShoyoShikyuHikazei1")
            Me.columnShoyoShikyuHikazei2 = MyBase.Columns("ShoyoShikyuHikazei2")
            Me.columnShoyoShikyuHikazei3 = MyBase.Columns("ShoyoShikyuHikazei3")
            Me.columnShoyoShikyuHikazei4 = MyBase.Columns("ShoyoShikyuHikazei4")
            Me.columnShoyoShikyuHikazei5 = MyBase.Columns("ShoyoShikyuHikazei5")
            Me.columnShoyoShikyuHikazei6 = MyBase.Columns("ShoyoShikyuHikazei6")
            Me.columnShoyoShikyuHikazei7 = MyBase.Columns("ShoyoShikyuHikazei7")
            Me.columnShoyoShikyuHikazei8 = MyBase.Columns("ShoyoShikyuHikazei8")
            Me.columnShoyoShikyuHikazei9 = MyBase.Columns("ShoyoShikyuHikazei9")
            Me.columnShoyoShikyuHikazei10 = MyBase.Columns("ShoyoShikyuHikazei10")
            Me.columnShoyoShikyuHikazei11 = MyBase.Columns("ShoyoShikyuHikazei11")
            Me.columnShoyoShikyuHikazei12 = MyBase.Columns("ShoyoShikyuHikazei12")
            Me.columnKyuyoShikyuKazei1 = MyBase.Columns("KyuyoShikyuKazei1")
            Me.columnKyuyoShikyuKazei2 = MyBase.Columns("KyuyoShikyuKazei2")
            Me.columnKyuyoShikyuKazei3 = MyBase.Columns("KyuyoShikyuKazei3")
            Me.columnKyuyoShikyuKazei4 = MyBase.Columns("KyuyoShikyuKazei4")
            Me.columnKyuyoShikyuKazei5 = MyBase.Columns("KyuyoShikyuKazei5")
            Me.columnKyuyoShikyuKazei6 = MyBase.Columns("KyuyoShikyuKazei6")
            Me.columnKyuyoShikyuKazei7 = MyBase.Columns("KyuyoShikyuKazei7")
            Me.columnKyuyoShikyuKazei8 = MyBase.Columns("KyuyoShikyuKazei8")
            Me.columnKyuyoShikyuKazei9 = MyBase.Columns("KyuyoShikyuKazei9")
            Me.columnKyuyoShikyuKazei10 = MyBase.Columns("KyuyoShikyuKazei10")
            Me.columnKyuyoShikyuKazei11 = MyBase.Columns("KyuyoShikyuKazei11")
            Me.columnKyuyoShikyuKazei12 = MyBase.Columns("KyuyoShikyuKazei12")
            Me.columnShoyoShikyuKazei1 = MyBase.Columns("ShoyoShikyuKazei1")
            Me.columnShoyoShikyuKazei2 = MyBase.Columns("ShoyoShikyuKazei2")
            Me.columnShoyoShikyuKazei3 = MyBase.Columns("ShoyoShikyuKazei3")
            Me.columnShoyoShikyuKazei4 = MyBase.Columns("ShoyoShikyuKazei4")
            Me.columnShoyoShikyuKazei5 = MyBase.Columns("ShoyoShikyuKazei5")
            Me.columnShoyoShikyuKazei6 = MyBase.Columns("ShoyoShikyuKazei6")
            Me.columnShoyoShikyuKazei7 = MyBase.Columns("ShoyoShikyuKazei7")
            Me.columnShoyoShikyuKazei8 = MyBase.Columns("ShoyoShikyuKazei8")
            Me.columnShoyoShikyuKazei9 = MyBase.Columns("ShoyoShikyuKazei9")
            Me.columnShoyoShikyuKazei10 = MyBase.Columns("ShoyoShikyuKazei10")
            Me.columnShoyoShikyuKazei11 = MyBase.Columns("ShoyoShikyuKazei11")
            Me.columnShoyoShikyuKazei12 = MyBase.Columns("ShoyoShikyuKazei12")
            Me.columnKyuyoShikyubi1 = MyBase.Columns("KyuyoShikyubi1")
            Me.columnKyuyoShikyubi2 = MyBase.Columns("KyuyoShikyubi2")
            Me.columnKyuyoShikyubi3 = MyBase.Columns("KyuyoShikyubi3")
            Me.columnKyuyoShikyubi4 = MyBase.Columns("KyuyoShikyubi4")
            Me.columnKyuyoShikyubi5 = MyBase.Columns("KyuyoShikyubi5")
            Me.columnKyuyoShikyubi6 = MyBase.Columns("KyuyoShikyubi6")
            Me.columnKyuyoShikyubi7 = MyBase.Columns("KyuyoShikyubi7")
            Me.columnKyuyoShikyubi8 = MyBase.Columns("KyuyoShikyubi8")
            Me.columnKyuyoShikyubi9 = MyBase.Columns("KyuyoShikyubi9")
            Me.columnKyuyoShikyubi10 = MyBase.Columns("KyuyoShikyubi10")
            Me.columnKyuyoShikyubi11 = MyBase.Columns("KyuyoShikyubi11")
            Me.columnKyuyoShikyubi12 = MyBase.Columns("KyuyoShikyubi12")
            Me.columnShoyoShikyubi1 = MyBase.Columns("ShoyoShikyubi1")
            Me.columnShoyoShikyubi2 = MyBase.Columns("ShoyoShikyubi2")
            Me.columnShoyoShikyubi3 = MyBase.Columns("ShoyoShikyubi3")
            Me.columnShoyoShikyubi4 = MyBase.Columns("ShoyoShikyubi4")
            Me.columnShoyoShikyubi5 = MyBase.Columns("ShoyoShikyubi5")
            Me.columnShoyoShikyubi6 = MyBase.Columns("ShoyoShikyubi6")
            Me.columnShoyoShikyubi7 = MyBase.Columns("ShoyoShikyubi7")
            Me.columnShoyoShikyubi8 = MyBase.Columns("ShoyoShikyubi8")
            Me.columnShoyoShikyubi9 = MyBase.Columns("ShoyoShikyubi9")
            Me.columnShoyoShikyubi10 = MyBase.Columns("ShoyoShikyubi10")
            Me.columnShoyoShikyubi11 = MyBase.Columns("ShoyoShikyubi11")
            Me.columnShoyoShikyubi12 = MyBase.Columns("ShoyoShikyubi12")
        End Sub
        
    End Class
    
End Class
